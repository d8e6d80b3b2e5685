' Windows form that maintains client records through CSLA business objects by overriding the base
' form's new, delete, save, cancel, refresh and show handlers. A read-only client list fills the
' grid. Double-clicking a row fetches the editable Clientes for Clave into m_Clientes, which
' ClientesBindingSource edits, while Nuevo binds a newly created Clientes instead. Save and delete
' both refresh the grid before calling the base handler. Data portal errors are reported with the
' business exception's message and source.
Imports DemoCSLA.Libreria.Editables
Imports Csla
Imports DemoCSLA.Libreria.SoloLectura

Public Class frmMntClientes
    ''' <summary>
    ''' Editable object bound to ClientesBindingSource; it is replaced on new, on load from the grid
    ''' and on save.
    ''' </summary>
    Private m_Clientes As Clientes

#Region "Metodos Heredados"
    Public Overrides Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Nuevo(sender, e)

        m_Clientes = Clientes.NewClientes()
        ClientesBindingSource.DataSource = m_Clientes

    End Sub

    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        CargaDatosActuales()

        'Preguntar para borrar
        If MsgBox(My.Resources.msgEliminar, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirme") = MsgBoxResult.Yes Then
            ' Delete, refresh and the base handler run in that order, so the base handler is
            ' skipped if the delete or the refresh throws.
            Try
                'Borrar
                Clientes.DeleteClientes(Clave)

                'Actualiza
                Actualizar(sender, e)

                'Deshabilita controles
                MyBase.Eliminar(sender, e)

            Catch ex As DataPortalException
                ' DataPortalException wraps the error raised behind the data portal; its
                ' BusinessException carries the message shown to the user.
                MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Eliminar")
            End Try
        End If

    End Sub

    Public Overrides Sub Grabar(ByVal sender As Object, ByVal e As System.EventArgs)
        'Graba objeto desde formulario
        ClientesBindingSource.RaiseListChangedEvents = False

        ' List change events stay off while EndEdit commits pending edits and Save runs. They are
        ' turned back on below after either outcome, since both catches handle the exception.
        Try
            ClientesBindingSource.EndEdit()
            ' Save returns a new object, so its result must replace m_Clientes.
            m_Clientes = m_Clientes.Save()

            'Actualiza
            Actualizar(sender, e)

            'Deshabilita controles
            MyBase.Grabar(sender, e)

        Catch ex As DataPortalException
            MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
        Catch ex As Exception
            'Muestra mensaje de error al intentar grabar
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Grabar")
        End Try

        ClientesBindingSource.RaiseListChangedEvents = True
    End Sub


    Public Overrides Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs)
        ClientesBindingSource.CancelEdit()
        MyBase.Cancelar(sender, e)
    End Sub

    Public Overrides Sub Actualizar(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim oParam As New ClientesInfoList.FiltroCriteria

        ' The default FiltroCriteria is passed unchanged, and the result is wrapped in a
        ' SortedBindingList so it can be sorted by Nombres ascending before binding.
        Dim oCltInfoList = New Csla.SortedBindingList(Of ClientesInfo)(ClientesInfoList.GetClientesInfoList(oParam))
        oCltInfoList.ApplySort("Nombres", System.ComponentModel.ListSortDirection.Ascending)


        Me.CargaControl(ClientesInfoListBindingSource, oCltInfoList)

        MyBase.Actualizar(sender, e)
    End Sub

    Public Overrides Sub Formulario(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'Muestra la lista de datos
            Actualizar(sender, e)

            'Muestra el formulario
            MyBase.Formulario(sender, e)

        Catch ex As DataPortalException
            MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cargar")
        End Try
    End Sub
#End Region

#Region "Metodos Propios"
    Private Sub ClientesInfoListDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ClientesInfoListKryptonDataGridView.CellDoubleClick

        CargaDatosActuales()

        Try
            'Carga el objeto
            m_Clientes = Clientes.GetClientes(Clave)

            'Indica origen del Binding
            ClientesBindingSource.DataSource = m_Clientes

            'Llama clase base
            MyBase.Editar(sender, e)

        Catch ex As Csla.DataPortalException
            MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Editar")
        End Try

    End Sub
#End Region

End Class
