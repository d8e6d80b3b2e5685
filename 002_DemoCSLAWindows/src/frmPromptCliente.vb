' Client search prompt: Buscar filters the read-only client list by the inherited search field and
' the typed text and shows it sorted, and Aceptar adds the current row's third-column value to
' ListaResultados.
Imports DemoCSLA.Libreria

Public Class frmPromptCliente

    Private Sub OrdenarLista(ByVal Lista As SoloLectura.ClientesInfoList)
        ' Wrapping the list in a sorted binding view lets the grid sort it.
        Me.ClientesInfoListBindingSource.DataSource = _
                              New Csla.SortedBindingList(Of SoloLectura.ClientesInfo)(Lista)
    End Sub

#Region " Interface "

    Public Overrides Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            MyBase.Buscar(sender, e)

            Dim Criteria As New SoloLectura.ClientesInfoList.FiltroCriteria

            Criteria.Campo = CriterioBusqueda
            Criteria.Valor = txtFiltro.Text

            Me.OrdenarLista(SoloLectura.ClientesInfoList.GetClientesInfoList(Criteria))
        Catch ex As Exception
            ' Any load failure is shown to the user.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Buscar")
        End Try
    End Sub

    Public Overrides Sub Aceptar(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Aceptar(sender, e)

        ' With no current row, nothing is added.
        If Me.InfoListDataGridView.CurrentRow IsNot Nothing Then
            Me.ListaResultados.Add(Me.InfoListDataGridView.CurrentRow.Cells(2).Value.ToString)
        End If
    End Sub
#End Region

End Class
