' Edits one invoice header and its detail lines in a maintenance form built on a shared template
' base class. The constructor binds the given FacturaCabecera and calls Actualizar, which loads
' the details into the grid sorted by Producto. The add, edit and delete buttons work directly on
' the header's FacturaDetalles collection, either through a detail dialog or by removing a line.
' Client fields are filled from a prompt dialog. Grabar commits pending edits and keeps the object
' that Save returns, while Cancelar discards uncommitted changes.
Imports DemoCSLA.Libreria.Editables
Imports System.ComponentModel
Public Class frmMntFacturaCabecera
    Inherits Csla.Tools._PlantillaMntDeGestor

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New(ByVal mFacturaCabecera As FacturaCabecera)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        m_FacturaCabecera = mFacturaCabecera
        ' The header is bound here, and the detail grid is filled separately by Actualizar, which
        ' is called with no sender or event data.
        Me.FacturaCabeceraBindingSource.DataSource = m_FacturaCabecera
        Me.Actualizar(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Held for the form's lifetime, and Grabar replaces it with the object returned by Save.
    ''' </summary>
    Private m_FacturaCabecera As FacturaCabecera

#End Region

    Public Overrides Sub Formulario(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Actualizar(sender, e)
    End Sub

    Public Overrides Sub Actualizar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The sorted view sits over FacturaDetalles, so the grid shows lines ordered by
            ' Producto without reordering the collection itself.
            Dim list As New Csla.SortedBindingList(Of FacturaDetalle)(m_FacturaCabecera.FacturaDetalles)

            list.ApplySort("Producto", ListSortDirection.Ascending)
            Me.CargaControl(Me.FacturaDetallesBindingSource, list)

            If Not m_FacturaCabecera.IsNew Then
                'No se pueden volver a modificar los datos
                Me.InfoListDataGridView.Columns(0).Visible = False
            End If

        Catch exDp As Csla.DataPortalException
            ' DataPortalException wraps the underlying error, so its BusinessException supplies
            ' the message and title shown to the user.
            MsgBox(exDp.BusinessException.Message, MsgBoxStyle.Critical, exDp.BusinessException.Source)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Actualizar")
        End Try
        ' The base refresh still runs when loading fails, because errors are only reported here.
        MyBase.Actualizar(sender, e)
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Using dlg As New frmPromptCliente
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                m_FacturaCabecera.IdCliente = dlg.ListaResultados.Item(dlg.CampoId)
                m_FacturaCabecera.Nombres = dlg.ListaResultados.Item(dlg.CampoDescripcion)
                ' Column 2 of the selected result row is taken as the surname, while the other two
                ' fields use the dialog's named id and description columns.
                m_FacturaCabecera.Apellidos = dlg.ListaResultados.Item(2)
            End If
        End Using
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' AddNew appends a fresh detail to the collection before the dialog opens, and the dialog
        ' also receives the collection itself.
        Using dlgDetalle As New frmFacturaDetalle(m_FacturaCabecera.FacturaDetalles.AddNew, m_FacturaCabecera.FacturaDetalles)
            dlgDetalle.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If Me.InfoListDataGridView.CurrentRow IsNot Nothing Then
            ' Clave, read after CargaDatosActuales, becomes the product id of a probe detail used
            ' only to locate the real line.
            Me.CargaDatosActuales()
            Dim lDetalle As New FacturaDetalle
            lDetalle.IdProducto = Me.Clave
            ' Finding the line relies on FacturaDetalle equality matching on IdProducto alone. With
            ' no match, pos is -1 and no dialog opens.
            Dim pos As Integer = m_FacturaCabecera.FacturaDetalles.IndexOf(lDetalle)
            If pos > -1 Then
                Using dlgDetalle As New frmFacturaDetalle(m_FacturaCabecera.FacturaDetalles.Item(pos), m_FacturaCabecera.FacturaDetalles)
                    dlgDetalle.ShowDialog(Me)
                End Using
            End If

        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If Me.InfoListDataGridView.CurrentRow IsNot Nothing Then
            Me.CargaDatosActuales()
            Dim lDetalle As New FacturaDetalle
            lDetalle.IdProducto = Me.Clave
            ' Same IdProducto-only match as in btnEdit_Click. With no match, nothing is removed.
            m_FacturaCabecera.FacturaDetalles.Remove(lDetalle)
        End If
    End Sub

    Public Overrides Sub Grabar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' List-changed events stay off during EndEdit and Save so bound controls don't refresh
        ' mid-save, and they are switched back on whether saving succeeds or fails.
        Me.FacturaCabeceraBindingSource.RaiseListChangedEvents = False
        Try
            Me.FacturaCabeceraBindingSource.EndEdit()
            ' Save returns the saved object, which replaces the field so that later edits and
            ' saves work on it.
            Me.m_FacturaCabecera = Me.m_FacturaCabecera.Save()
            MyBase.Grabar(sender, e)
        Catch exDp As Csla.DataPortalException
            MsgBox(exDp.BusinessException.Message, MsgBoxStyle.Critical, exDp.BusinessException.Source)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Grabar")
        End Try
        Me.FacturaCabeceraBindingSource.RaiseListChangedEvents = True
    End Sub

    Public Overrides Sub Cancelar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CancelEdit reverts uncommitted changes on the bound header before the base class handles
        ' the rest.
        FacturaCabeceraBindingSource.CancelEdit()
        MyBase.Cancelar(sender, e)
    End Sub
End Class
