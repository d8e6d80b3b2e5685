Imports DemoCSLA.Libreria

Public Class frmLstFactura

#Region " Ordenar La Lista por Columnas "

  ''' <summary>
  ''' Al pulsar la cabecera de una columna, ordena la lista
  ''' </summary>
  ''' <remarks>No es necesario usar el BindingSource para obtener la colección ordenada</remarks>
  ''' <param name="List">La lista sobre la que se ordena</param>
  Private Sub OrdenarLista(ByVal List As SoloLectura.FacturaCabeceraInfoList)

    Dim l As Csla.SortedBindingList(Of SoloLectura.FacturaCabeceraInfo)
    l = New Csla.SortedBindingList(Of SoloLectura.FacturaCabeceraInfo)(List)
    ' The detail binding source reads its FacturaDetalleInfoList member through this one, so
    ' swapping DataSource refreshes both grids. The sorted wrapper lets column-header clicks
    ' reorder rows without changing the fetched list.
    ' Mono reads the old position against the new list while it swaps them (-1 after a search that
    ' found nothing): the detail source leaves its member until the new list is in.
    FacturaDetalleInfoListBindingSource.DataMember = ""
    FacturaCabeceraInfoListBindingSource.DataSource = l
    ' Mono drops the designer's DataMember while the header source holds only a type: set it again.
    FacturaDetalleInfoListBindingSource.DataMember = "FacturaDetalleInfoList"
  End Sub

#End Region

#Region " Cambio de filtro "
  ''' <summary>
  ''' Both radio buttons share this handler, so one switch runs it once for each button whose state
  ''' changes.
  ''' </summary>
  Private Sub rbPrimerFiltro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbClientes.CheckedChanged, rbNumero.CheckedChanged
    If rbClientes.Checked = True Then
      SeleccionaCriterios(0)
    Else
      SeleccionaCriterios(1)
    End If
  End Sub

#End Region

#Region " Botones "

  Public Overrides Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs)
    MyBase.Nuevo(sender, e)

    Try
      Using pantalla As New frmMntFacturaCabecera(Libreria.Editables.FacturaCabecera.NewFacturaCabecera)
        pantalla.ShowDialog()
      End Using
    Catch ex As Csla.DataPortalException
      ' The data portal wraps server errors, so the inner business exception's message and source
      ' are shown.
      MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
    Catch ex2 As Exception
      MsgBox(ex2.Message, MsgBoxStyle.Critical, "Nuevo")
    End Try
    ' Refreshes the list even when the dialog failed or was cancelled.
    Me.Buscar(sender, e)
  End Sub

  Public Overrides Sub Editar(ByVal sender As Object, ByVal e As System.EventArgs)
    MyBase.Editar(sender, e)

    Me.CargaDatosActuales()

    Try
      Using pantalla As New frmMntFacturaCabecera(Libreria.Editables.FacturaCabecera.GetFacturaCabecera(Me.Clave))
        pantalla.ShowDialog(Me)
      End Using
    Catch ex As Csla.DataPortalException
      MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
    Catch ex2 As Exception
      MsgBox(ex2.Message, MsgBoxStyle.Critical, "Editar")
    End Try

    Me.Buscar(sender, e)
  End Sub

  Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
    Me.CargaDatosActuales()

    ' Deletes only on Yes; the list is refreshed either way.
    If MsgBox(My.Resources.msgEliminar, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirme") = MsgBoxResult.Yes Then
      Try
        Libreria.Editables.FacturaCabecera.DeleteFacturaCabecera(Me.Clave)
      Catch ex As Csla.DataPortalException
        MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
      Catch ex2 As Exception
        MsgBox(ex2.Message, MsgBoxStyle.Critical, "Eliminar")
      End Try
    End If
    Me.Buscar(sender, e)
  End Sub

  Public Overrides Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)
    Try
      MyBase.Buscar(sender, e)

      Dim Criterio As New Libreria.SoloLectura.FacturaCabeceraInfoList.FiltroCriteria
      Criterio.Campo = Me.CriterioBusqueda
      Criterio.Valor = txtFiltro.Text

      Me.OrdenarLista(Libreria.SoloLectura.FacturaCabeceraInfoList.GetFacturaCabeceraInfoList(Criterio))
    Catch ex As Csla.DataPortalException
      MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
    Catch ex2 As Exception
      MsgBox(ex2.Message, MsgBoxStyle.Information, "Editar")
    End Try
  End Sub


#End Region

#Region " Funciones Auxiliares "

  Private Sub FacturaDetalleInfoListDataGridView_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles FacturaDetalleInfoListDataGridView.DataBindingComplete
    ' AllowUserToAddRows is False, so RowCount equals the number of line items, with no blank new
    ' row. This runs on every rebind, including each change of selected invoice.
    grpDetalles.ValuesSecondary.Description = String.Format("Número de Filas: {0}", FacturaDetalleInfoListDataGridView.RowCount.ToString)
  End Sub
#End Region
End Class
