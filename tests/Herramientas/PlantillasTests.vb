Imports Csla.Tools

''' <summary>
''' Checks the form templates: each can be shown, the maintenance template enables its toolbar
''' buttons according to the last action, and the base and prompt templates read the current grid
''' row. They throw CslaToolsException when there is no grid, no row or no search value.
''' </summary>
Public Class PlantillasTests

    <Fact>
    Public Sub CadaPlantilla_SeAbreConSusRecursos()
        For Each plantilla As Form In New Form() {New _Plantilla, New _PlantillaMantenimiento, New _PlantillaGestor, New _PlantillaPrompt, New _PlantillaMntDeGestor, New _PlantillaPrincipal}
            Using Muestra(plantilla)
                Assert.True(plantilla.Visible)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Mantenimiento_EstadoDeLosBotonesPorAccion()
        Using f As _PlantillaMantenimiento = Muestra(New _PlantillaMantenimiento)
            ' Builds one digit per button in the fixed order Nuevo, Grabar, Cancelar, Eliminar,
            ' Actualizar, with 1 for enabled, so "10001" means only Nuevo and Actualizar are
            ' enabled.
            Dim estado = Function() String.Join("", {"ToolNuevo", "ToolGrabar", "ToolCancelar", "ToolEliminar", "ToolActualizar"}.Select(Function(b) If(Miembro(Of ToolStripButton)(f, b).Enabled, "1", "0")))
            Assert.Equal("10001", estado())
            f.Nuevo(Nothing, EventArgs.Empty)
            ' In new mode only Grabar and Cancelar are enabled, so a second Nuevo or Actualizar
            ' cannot be started.
            Assert.Equal("01100", estado())
            f.Cancelar(Nothing, EventArgs.Empty)
            Assert.Equal("10001", estado())
            f.Editar(Nothing, EventArgs.Empty)
            ' Editing also enables Eliminar, which new mode leaves off.
            Assert.Equal("01110", estado())
            f.Grabar(Nothing, EventArgs.Empty)
            Assert.Equal("10001", estado())
            f.Eliminar(Nothing, EventArgs.Empty)
            ' Eliminar with nothing loaded leaves the buttons in the idle state.
            Assert.Equal("10001", estado())
        End Using
    End Sub

    <Fact>
    Public Sub Plantilla_ClaveDeLaFilaActualYErroresSinGrillaOSinFila()
        Using f As _Plantilla = Muestra(New _Plantilla)
            Dim sinGrilla As CslaToolsException = Assert.Throws(Of CslaToolsException)(Sub() f.CargaDatosActuales())
            Assert.Equal("Plantillas", sinGrilla.Source)

            Dim grilla As New DataGridView With {.AllowUserToAddRows = False}
            grilla.Columns.Add("Id", "Id")
            grilla.Columns.Add("Nombre", "Nombre")
            f.Controls.Add(grilla)
            f.InfoListDataGridView = grilla
            ' A grid with columns but no rows still gives no current row, so the call throws
            ' again.
            Assert.Throws(Of CslaToolsException)(Sub() f.CargaDatosActuales())

            grilla.Rows.Add("c1", "Ana")
            grilla.Rows.Add("c2", "Luis")
            grilla.CurrentCell = grilla.Rows(1).Cells(1)
            f.CargaDatosActuales()
            ' Clave takes the first column of the current row, which is row 1 here, so it is c2.
            Assert.Equal("c2", f.Clave)
        End Using
    End Sub

    <Fact>
    Public Sub Prompt_DevuelveIdYDescripcionYRechazaBuscarSinValor()
        Using f As _PlantillaPrompt = Muestra(New _PlantillaPrompt)
            Assert.Throws(Of CslaToolsException)(Sub() f.Buscar(Nothing, EventArgs.Empty))

            Dim grilla As New DataGridView With {.AllowUserToAddRows = False}
            grilla.Columns.Add("Id", "Id")
            grilla.Columns.Add("Nombre", "Nombre")
            grilla.Rows.Add("p7", "Tuerca")
            f.Controls.Add(grilla)
            f.InfoListDataGridView = grilla
            f.CampoDescripcion = 1
            grilla.CurrentCell = grilla.Rows(0).Cells(0)
            f.Aceptar(Nothing, EventArgs.Empty)
            ' The result is the Id from column 0 and the text from the column set in
            ' CampoDescripcion.
            Assert.Equal({"p7", "Tuerca"}, f.ListaResultados)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

End Class
