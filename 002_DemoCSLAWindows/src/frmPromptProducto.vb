' Product lookup dialog: Buscar filters products by the chosen field and typed text and binds them
' sortably, while Aceptar returns values from the selected grid row through ListaResultados.
Imports DemoCSLA.Libreria.SoloLectura
Public Class frmPromptProducto
    Inherits Csla.Tools._PlantillaPrompt

    Private Sub OrdenarLista(ByVal Lista As ProductoInfoList)
        ' The sorted wrapper lets the grid sort its columns without changing the loaded list.
        ProductoInfoListBindingSource.DataSource = New Csla.SortedBindingList(Of ProductoInfo)(Lista)
    End Sub

    Public Overrides Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            MyBase.Buscar(sender, e)
            Dim Filtro As New ProductoInfoList.FiltroCriteria
            Filtro.Campo = CriterioBusqueda
            Filtro.Valor = txtFiltro.Text

            OrdenarLista(ProductoInfoList.GetProductoInfoList(Filtro))
        Catch ex As Exception
            ' On any failure the grid keeps its previous data.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Buscar")
        End Try
    End Sub

    Public Overrides Sub Aceptar(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Aceptar(sender, e)
        If Me.InfoListDataGridView.CurrentRow IsNot Nothing Then
            ' Cell indexes are zero-based, so the third then fourth columns are added.
            ListaResultados.Add(Me.InfoListDataGridView.CurrentRow.Cells(2).Value.ToString)
            ListaResultados.Add(Me.InfoListDataGridView.CurrentRow.Cells(3).Value.ToString)
        End If
    End Sub

End Class
