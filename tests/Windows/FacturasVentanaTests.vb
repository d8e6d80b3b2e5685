Imports DemoCSLA.Windows

Public Class FacturasVentanaTests

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so this empties the database before
    ''' every test, and the codes and numbers start again from 1.
    ''' </summary>
    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub Facturas_ListaConLineasYBusquedaPorClienteYNumero()
        ' Creating two invoices gives Tornillo, Tuerca and Clavo the product codes 1, 2 and 3,
        ' which the grid later shows as "1 - Tornillo" and so on.
        NuevaFactura(NuevoCliente("Ana"), NuevoProducto("Tornillo", 1D), NuevoProducto("Tuerca", 2D))
        NuevaFactura(NuevoCliente("Beatriz"), NuevoProducto("Clavo", 3D))
        ' Mensajes is created first, so Using disposes MainForm before it, and any message box
        ' raised while the windows close still gets an answer.
        Using m As New Mensajes, principal As MainForm = Muestra(New MainForm)
            Dim f As frmLstFactura = Abre(Of frmLstFactura)(principal, principal.ToolFacturas)
            ' Buscar is called as its event handler with no sender; with an empty filter it lists
            ' both invoices.
            f.Buscar(Nothing, EventArgs.Empty)
            ' DoEvents lets the grid finish binding and selecting before the row count is read.
            Application.DoEvents()
            Assert.Equal(2, f.FacturaCabeceraInfoListKryptonDataGridView.RowCount)
            ' The order of the invoices is not assumed, so Ana's row is found by the text of
            ' column 1.
            Dim fila As Integer = Columna(f.FacturaCabeceraInfoListKryptonDataGridView, 1).FindIndex(Function(c) c.StartsWith("Ana"))
            ' Moving the current cell to Ana's invoice is what fills the detail grid with that
            ' invoice's lines.
            f.FacturaCabeceraInfoListKryptonDataGridView.CurrentCell = f.FacturaCabeceraInfoListKryptonDataGridView.Rows(fila).Cells(1)
            Application.DoEvents()
            Assert.Empty(m.Textos)
            ' The lines are sorted first, so the check does not depend on the order the detail
            ' query returns them in.
            Assert.Equal({"1 - Tornillo", "2 - Tuerca"}, Columna(f.FacturaDetalleInfoListDataGridView, 0).OrderBy(Function(c) c))
            Assert.Equal("Número de Filas: 2", f.grpDetalles.ValuesSecondary.Description)

            ' A search that finds nothing, then one that finds an invoice.
            Escribe(Miembro(Of TextBox)(f, "txtFiltro"), "Zz")
            ' The filter starts on the customer criterion, so "Zz" matches no customer and the
            ' grid is left empty.
            f.Buscar(Nothing, EventArgs.Empty)
            Assert.Equal(0, f.FacturaCabeceraInfoListKryptonDataGridView.RowCount)
            ' "Bea" matches only Beatriz, and the detail grid follows that single row without a
            ' cell being set.
            Escribe(Miembro(Of TextBox)(f, "txtFiltro"), "Bea")
            f.Buscar(Nothing, EventArgs.Empty)
            Assert.Empty(m.Textos)
            Assert.Equal(1, f.FacturaCabeceraInfoListKryptonDataGridView.RowCount)
            Assert.Equal({"3 - Clavo"}, Columna(f.FacturaDetalleInfoListDataGridView, 0))

            ' Switched to the number criterion, "1" matches only the first invoice created, which
            ' is Ana's.
            f.rbNumero.Checked = True
            Escribe(Miembro(Of TextBox)(f, "txtFiltro"), "1")
            f.Buscar(Nothing, EventArgs.Empty)
            Assert.Equal(1, f.FacturaCabeceraInfoListKryptonDataGridView.RowCount)
            Assert.StartsWith("Ana", Columna(f.FacturaCabeceraInfoListKryptonDataGridView, 1)(0))
            Assert.Empty(m.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Facturas_NuevaConClienteYLineas()
        ' The customer box shows the first and last names joined, "Ana García".
        NuevoCliente("Ana", "García")
        NuevoProducto("Tornillo", 2.5D)
        NuevoProducto("Tuerca", 10D)
        Using m As New Mensajes, principal As MainForm = Muestra(New MainForm)
            Dim f As frmLstFactura = Abre(Of frmLstFactura)(principal, principal.ToolFacturas)
            ' The handler is registered before f.Nuevo opens the header window, because a modal
            ' window would hold the test until it closes; the handler's own assertions fail inside
            ' a timer tick and reach the test only through SinFallos.
            AlAbrir(Of frmMntFacturaCabecera)(
                Sub(cab)
                    ' Grabar with no customer fails first.
                    cab.Grabar(Nothing, EventArgs.Empty)
                    ' Textos is cleared after each expected message, so the checks that follow see
                    ' only new messages.
                    Assert.Single(m.Textos)
                    m.Textos.Clear()
                    ' The prompt handler must exist before btnBuscar opens the prompt.
                    AlAbrir(Of frmPromptCliente)(Sub(p)
                                                     ' A search with no value is refused with a message.
                                                     p.Buscar(Nothing, EventArgs.Empty)
                                                     ' After the refused search, the cursor is expected
                                                     ' back as an arrow.
                                                     Assert.Equal(Cursors.Arrow, p.Cursor)
                                                     BuscaYAcepta(p, "An", 0)
                                                 End Sub)
                    cab.btnBuscar.PerformClick()
                    Assert.Equal("Ana García", cab.ClienteTextBox.Text)
                    Assert.Equal({"Ingrese un valor para la búsqueda."}, m.Textos)
                    m.Textos.Clear()

                    ' The quantities give 4 × 2.5 = 10 and 1 × 10 = 10, a subtotal of 20; tax 3.8
                    ' is 19% of it, and the total is 23.8.
                    AgregaLinea(cab, "Tornillo", 4)
                    AgregaLinea(cab, "Tuerca", 1)
                    Assert.Equal({"1 - Tornillo", "2 - Tuerca"}, Columna(cab.FacturaDetallesKryptonDataGridView, 1))
                    Assert.Equal(20D, CDec(cab.SubTotalTextBox.Text))
                    Assert.Equal(3.8D, CDec(cab.ImpuestoTextBox.Text))
                    Assert.Equal(23.8D, CDec(cab.TotalTextBox.Text))

                    ' The same product again is refused with a warning, and the new line keeps no product.
                    AlAbrir(Of frmFacturaDetalle)(Sub(d)
                                                      ' The prompt searches by its first criterion, code
                                                      ' "1", which is Tornillo, already a line of this
                                                      ' invoice.
                                                      AlAbrir(Of frmPromptProducto)(Sub(p) BuscaYAcepta(p, "1", 0))
                                                      d.btnBuscar.PerformClick()
                                                      Assert.Equal("", d.ProductoTextBox.Text)
                                                      d.Cancelar(Nothing, EventArgs.Empty)
                                                  End Sub)
                    ' btnAdd opens frmFacturaDetalle, where the handler above runs.
                    cab.btnAdd.PerformClick()
                    Assert.Equal("Este producto ya está en la lista", m.Textos.Last)
                    Assert.Equal(2, cab.FacturaDetallesKryptonDataGridView.RowCount)

                    ' Edit the selected line, then remove the other one.
                    cab.FacturaDetallesKryptonDataGridView.CurrentCell = cab.FacturaDetallesKryptonDataGridView.Rows(1).Cells(1)
                    ' Row 1 is Tuerca; its quantity goes from 1 to 3.
                    AlAbrir(Of frmFacturaDetalle)(Sub(d)
                                                      Escribe(d.CantidadKryptonNumericUpDown, "3")
                                                      d.Grabar(Nothing, EventArgs.Empty)
                                                  End Sub)
                    cab.btnEdit.PerformClick()
                    cab.FacturaDetallesKryptonDataGridView.CurrentCell = cab.FacturaDetallesKryptonDataGridView.Rows(0).Cells(1)
                    ' Removing row 0 (Tornillo) leaves 3 × 10 = 30, tax 5.7 (19%) and total 35.7.
                    cab.btnDel.PerformClick()
                    Assert.Equal({"2 - Tuerca"}, Columna(cab.FacturaDetallesKryptonDataGridView, 1))
                    Assert.Equal(30D, CDec(cab.SubTotalTextBox.Text))
                    Assert.Equal(5.7D, CDec(cab.ImpuestoTextBox.Text))
                    Assert.Equal(35.7D, CDec(cab.TotalTextBox.Text))
                    cab.Grabar(Nothing, EventArgs.Empty)
                End Sub)
            f.Nuevo(Nothing, EventArgs.Empty)
            ' Rethrows the first exception caught inside the handlers, so a failed assertion in
            ' the header window fails this test.
            SinFallos()

            Assert.Equal(1, f.FacturaCabeceraInfoListKryptonDataGridView.RowCount)
            ' CONCAT_WS joins the three stored amounts, which are kept with two decimals.
            Assert.Equal("30.00 5.70 35.70", Ejecuta("SELECT CONCAT_WS(' ', SubTotal, Impuestos, Total) FROM FacturaCabecera"))
            Assert.Equal(3, CInt(Ejecuta("SELECT Cantidad FROM FacturaDetalle")))
            ' Only the duplicate warning is left, because the earlier messages were cleared.
            Assert.Equal({"Este producto ya está en la lista"}, m.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Facturas_EditarYEliminar()
        NuevaFactura(NuevoCliente("Ana"), NuevoProducto("Tornillo", 1D), NuevoProducto("Tuerca", 2D))
        ' Every message box is answered Yes, so the delete confirmation goes through.
        Using m As New Mensajes(DialogResult.Yes), principal As MainForm = Muestra(New MainForm)
            ' This time the window opens from the menu item instead of the toolbar button.
            Dim f As frmLstFactura = Abre(Of frmLstFactura)(principal, principal.FacturasToolStripMenuItem)
            f.Buscar(Nothing, EventArgs.Empty)
            ' The lines are captured in the handler and checked only after SinFallos, outside the
            ' timer tick.
            Dim lineas As List(Of String) = Nothing
            AlAbrir(Of frmMntFacturaCabecera)(Sub(cab)
                                                  lineas = Columna(cab.FacturaDetallesKryptonDataGridView, 1)
                                                  ' Cancelar closes the header window without saving,
                                                  ' so the invoice stays unchanged for the delete.
                                                  cab.Cancelar(Nothing, EventArgs.Empty)
                                              End Sub)
            f.Editar(Nothing, EventArgs.Empty)
            SinFallos()
            Assert.Equal({"1 - Tornillo", "2 - Tuerca"}, lineas)

            f.Eliminar(Nothing, EventArgs.Empty)
            Assert.Equal(0, f.FacturaCabeceraInfoListKryptonDataGridView.RowCount)
            ' Deleting the invoice also removes its detail rows.
            Assert.Equal(0L, CLng(Ejecuta("SELECT COUNT(*) FROM FacturaDetalle")))
            Assert.Equal({"¿Está seguro de que desea eliminar el registro seleccionado?"}, m.Textos)
        End Using
    End Sub

    ''' <summary>Searches the prompt by its first criterion and accepts the given row.</summary>
    Private Sub BuscaYAcepta(ByVal prompt As Csla.Tools._PlantillaPrompt, ByVal valor As String, ByVal fila As Integer)
        ' txtFiltro is not public on the prompt template, so it is reached by reflection.
        Escribe(Miembro(Of TextBox)(prompt, "txtFiltro"), valor)
        prompt.Buscar(Nothing, EventArgs.Empty)
        ' The current cell selects which row Aceptar returns.
        prompt.InfoListDataGridView.CurrentCell = prompt.InfoListDataGridView.Rows(fila).Cells(1)
        prompt.Aceptar(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>Add: picks the product by description in frmPromptProducto, sets the quantity, saves the line.</summary>
    Private Sub AgregaLinea(ByVal cab As frmMntFacturaCabecera, ByVal descripcion As String, ByVal cantidad As Integer)
        AlAbrir(Of frmFacturaDetalle)(Sub(d)
                                          AlAbrir(Of frmPromptProducto)(Sub(p)
                                                                            ' The second criterion searches by description
                                                                            ' instead of code.
                                                                            Miembro(Of RadioButton)(p, "rbSegundoFiltro").Checked = True
                                                                            BuscaYAcepta(p, descripcion, 0)
                                                                        End Sub)
                                          d.btnBuscar.PerformClick()
                                          Escribe(d.CantidadKryptonNumericUpDown, cantidad.ToString)
                                          d.Grabar(Nothing, EventArgs.Empty)
                                      End Sub)
        ' The detail handler is registered before this click because btnAdd is what opens the
        ' detail window.
        cab.btnAdd.PerformClick()
    End Sub

End Class
