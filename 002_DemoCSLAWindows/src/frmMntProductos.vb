' Windows form for maintaining products. It overrides the base form's actions to work on an
' editable product held in m_Producto and bound through ProductoBindingSource, while a sorted
' read-only product list fills the grid. New, double-click and save each replace m_Producto and
' rebind it. Delete, save and form load call Actualizar before the base action, so the grid is
' refreshed first. Data-portal failures are reported with their inner business exception.
Imports Csla
Imports Csla.Tools

Public Class frmMntProductos

    ''' <summary>
    ''' Shared by Nuevo, Grabar and the grid double-click, and replaced wholesale by each of them.
    ''' </summary>
    Private m_Producto As Libreria.Editables.Producto

    Public Overrides Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Nuevo(sender, e)
        'Cargando Datos nuevos
        m_Producto = Libreria.Editables.Producto.NewProducto

        ' Rebinding is required so that edits go to the new object rather than the previously
        ' loaded one.
        ProductoBindingSource.DataSource = m_Producto
    End Sub
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CargaDatosActuales runs before Clave is read, both here and in the double-click handler.
        CargaDatosActuales()
        If MsgBox(My.Resources.msgEliminar, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirme") = MsgBoxResult.Yes Then
            Try
                Libreria.Editables.Producto.DeleteProducto(Clave)
                Me.Actualizar(sender, e)
                ' Reached only if the delete and the refresh both succeed; otherwise a catch shows
                ' the error and the base action is skipped.
                MyBase.Eliminar(sender, e)
            Catch ex As Csla.DataPortalException
                MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Eliminar")
            End Try
        End If
    End Sub
    Public Overrides Sub Grabar(ByVal sender As Object, ByVal e As System.EventArgs)

        'Ciclo de Grabar datos 
        ProductoBindingSource.RaiseListChangedEvents = False
        ' Save returns the saved object, so m_Producto must be reassigned; the binding keeps
        ' whatever it held until then.
        Try
            ' cerrando el edicion del bindingsource 
            ProductoBindingSource.EndEdit()

            ' Grabando la informacion 
            m_Producto = m_Producto.Save()

            Me.Actualizar(sender, e)
            MyBase.Grabar(sender, e)
        Catch ex As Csla.DataPortalException
            MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Grabar")
        End Try
        ' Runs even after a failure, because both catches swallow the exception.
        ProductoBindingSource.RaiseListChangedEvents = True
    End Sub

    Public Overrides Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        ProductoBindingSource.CancelEdit()
        MyBase.Cancelar(sender, e)
    End Sub

    Public Overrides Sub Actualizar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Default criteria with no filter values set.
        Dim cb As New Libreria.SoloLectura.ProductoInfoList.FiltroCriteria()

        'Generando la lista ordenada 
        Dim lst As New SortedBindingList(Of Libreria.SoloLectura.ProductoInfo)(Libreria.SoloLectura.ProductoInfoList.GetProductoInfoList(cb))

        ' Sorts only the wrapping view; the fetched list keeps its order.
        lst.ApplySort("Codigo", System.ComponentModel.ListSortDirection.Ascending)
        CargaControl(ProductoInfoListBindingSource, lst)
        MyBase.Actualizar(sender, e)
    End Sub


    Public Overrides Sub Formulario(ByVal sender As Object, ByVal e As System.EventArgs)
        'Refrescando la lista de data
        Try
            Me.Actualizar(sender, e)
            MyBase.Formulario(sender, e)
        Catch ex As Csla.DataPortalException
            MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cargar")
        End Try

    End Sub

    Private Sub ProductoInfoListDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProductoInfoListKryptonDataGridView.CellDoubleClick
        CargaDatosActuales()
        Try

            'Obteniendo informacion del Objeto Actual
            m_Producto = Libreria.Editables.Producto.GetProducto(Clave)

            ProductoBindingSource.DataSource = m_Producto

            ' Switches to edit mode only when the fetch succeeded.
            MyBase.Editar(sender, e)
        Catch ex As Csla.DataPortalException
            MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Editar")
        End Try

    End Sub

End Class
