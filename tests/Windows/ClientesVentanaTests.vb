Imports DemoCSLA.Windows
Imports DemoCSLA.Libreria.Editables

''' <summary>
''' Drives the customer maintenance window opened from MainForm: the sorted list, new records with
''' the Nombres error, failed saves, edit, cancel, delete with confirmation and refresh. The test
''' expects m.Textos to collect every message text shown, so an empty collection means no message
''' appeared.
''' </summary>
Public Class ClientesVentanaTests

    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub Clientes_ListaOrdenadaNuevoYErrorDeNombres()
        NuevoCliente("Zoe")
        NuevoCliente("Ana")
        Using m As New Mensajes, principal As MainForm = Muestra(New MainForm)
            Dim f As frmMntClientes = Abre(Of frmMntClientes)(principal, principal.ToolClientes)
            ' Column 1 holds Nombres and the list is sorted by it, so Ana comes before Zoe
            ' although Zoe was saved first.
            Assert.Equal({"Ana", "Zoe"}, Columna(f.ClientesInfoListKryptonDataGridView, 1))

            f.Nuevo(Nothing, EventArgs.Empty)
            Application.DoEvents()
            ' A new record has an empty Nombres, so the error provider shows the required-field
            ' error right away.
            Assert.NotEqual("", f.ErrorProvider1.GetError(f.NombresTextBox))
            Escribe(f.NombresTextBox, "Marta")
            Escribe(f.ApellidosTextBox, "Ruiz")
            Assert.Equal("", f.ErrorProvider1.GetError(f.NombresTextBox))
            f.Grabar(Nothing, EventArgs.Empty)
            Assert.Equal({"Ana", "Marta", "Zoe"}, Columna(f.ClientesInfoListKryptonDataGridView, 1))
            ' Saving writes every field typed in and adds the name to the list in sorted position.
            Assert.Equal("Ruiz", Ejecuta("SELECT Apellidos FROM Clientes WHERE Nombres = 'Marta'"))
            Assert.Empty(m.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_TrasUnGrabarFallido_EditarCancelarYGrabar()
        Dim ana As Clientes = NuevoCliente("Ana")
        Using m As New Mensajes, principal As MainForm = Muestra(New MainForm)
            Dim f As frmMntClientes = Abre(Of frmMntClientes)(principal, principal.ToolClientes)
            f.Nuevo(Nothing, EventArgs.Empty)
            f.Grabar(Nothing, EventArgs.Empty)
            ' Saving the empty new record fails with exactly one message, which is cleared before
            ' the rest of the test.
            Assert.Single(m.Textos)
            m.Textos.Clear()
            f.Cancelar(Nothing, EventArgs.Empty)

            ' Double-clicking row 0 loads Ana into the edit fields.
            DobleClic(f.ClientesInfoListKryptonDataGridView, 0)
            Assert.Equal("Ana", f.NombresTextBox.Text)
            Escribe(f.NombresTextBox, "Anabel")
            f.Cancelar(Nothing, EventArgs.Empty)
            ' Cancel restores the value that was loaded, dropping the typed change.
            Assert.Equal("Ana", f.NombresTextBox.Text)

            DobleClic(f.ClientesInfoListKryptonDataGridView, 0)
            Escribe(f.NombresTextBox, "Anabel")
            f.Grabar(Nothing, EventArgs.Empty)
            Assert.Equal("Anabel", Clientes.GetClientes(ana.IdCliente).Nombres)
            Assert.Equal({"Anabel"}, Columna(f.ClientesInfoListKryptonDataGridView, 1))

            DobleClic(f.ClientesInfoListKryptonDataGridView, 0)
            Escribe(f.NombresTextBox, "Anita")
            f.Cancelar(Nothing, EventArgs.Empty)
            ' After a successful save, Cancel restores the saved value, Anabel, and not the
            ' original Ana.
            Assert.Equal("Anabel", f.NombresTextBox.Text)
            Assert.Empty(m.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_EliminarYActualizar()
        NuevoCliente("Ana")
        ' The test expects the confirmation question to be answered Yes, so the delete goes ahead.
        Using m As New Mensajes(DialogResult.Yes), principal As MainForm = Muestra(New MainForm)
            Dim f As frmMntClientes = Abre(Of frmMntClientes)(principal, principal.ClientesToolStripMenuItem)
            Ejecuta("INSERT INTO Clientes (IdCliente, Nombres) VALUES ('c2', 'Beatriz')")
            ' Beatriz is inserted behind the window's back, so she appears only after Actualizar
            ' reloads the list.
            f.Actualizar(Nothing, EventArgs.Empty)
            Assert.Equal({"Ana", "Beatriz"}, Columna(f.ClientesInfoListKryptonDataGridView, 1))

            f.ClientesInfoListKryptonDataGridView.CurrentCell = f.ClientesInfoListKryptonDataGridView.Rows(1).Cells(1)
            f.Eliminar(Nothing, EventArgs.Empty)
            ' Exactly one message is shown before the delete, the confirmation question.
            Assert.Equal({"¿Está seguro de que desea eliminar el registro seleccionado?"}, m.Textos)
            Assert.Equal({"Ana"}, Columna(f.ClientesInfoListKryptonDataGridView, 1))
            ' The selected row, Beatriz, is removed from both the grid and the table.
            Assert.Equal(1L, CLng(Ejecuta("SELECT COUNT(*) FROM Clientes")))
        End Using
    End Sub

End Class
