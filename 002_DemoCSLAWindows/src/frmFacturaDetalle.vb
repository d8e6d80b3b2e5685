' Edits one invoice detail line in a form built on a maintenance template, binding the detail
' object it receives to a BindingSource. The product search dialog fills the detail's product
' fields, but only after the owning collection checks the chosen id for duplicates. Grabar commits
' pending edits before the base save, and Cancelar discards them before the base cancel.
Imports DemoCSLA.Libreria

Public Class frmFacturaDetalle
    Inherits Csla.Tools._PlantillaMntDeGestor

    Private m_FacturaDetalle As Libreria.Editables.FacturaDetalle
    Private m_Coleccion As Libreria.Editables.FacturaDetalles
    Public Sub New(ByVal mFacturaDetalle As Libreria.Editables.FacturaDetalle, ByVal Coleccion As Libreria.Editables.FacturaDetalles)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        m_FacturaDetalle = mFacturaDetalle
        m_Coleccion = Coleccion

        'Asigna objeto al BindingSource
        FacturaDetallesBindingSource.DataSource = m_FacturaDetalle

    End Sub

    ''' <summary>
    ''' Routes the template's form hook to Actualizar, which only calls the base behaviour.
    ''' </summary>
    Overrides Sub Formulario(ByVal sender As Object, ByVal e As System.EventArgs)
        Actualizar(sender, e)
    End Sub

    Public Overrides Sub Actualizar(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Actualizar(sender, e)
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Using frm As New frmPromptProducto
            If frm.ShowDialog = DialogResult.OK Then
                Try
                    ' The duplicate check runs before any assignment, so if it throws, the detail
                    ' keeps its previous product and a warning is shown.
                    m_Coleccion.CompruebaDuplicados(frm.ListaResultados(frm.CampoId))

                    m_FacturaDetalle.IdProducto = frm.ListaResultados(frm.CampoId)
                    m_FacturaDetalle.Codigo = frm.ListaResultados(frm.CampoDescripcion)
                    ' Columns 2 and 3 are read by position; if the CDec conversion fails, the
                    ' fields already assigned keep their new values.
                    m_FacturaDetalle.Descripcion = frm.ListaResultados(2) 'Experimental
                    m_FacturaDetalle.PrecioUnitario = CDec(frm.ListaResultados(3)) 'Experimental
                Catch ex As Exception
                    MessageBox.Show(ex.Message, frm.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
        End Using

    End Sub

    '----------------------- Botones de Aplicación -----------------------
    Overrides Sub Grabar(ByVal sender As Object, ByVal e As EventArgs)

        'Evita el ErrorProvider

        FacturaDetallesBindingSource.RaiseListChangedEvents = False

        ' Both Catch blocks handle every exception, so list-change events are always switched back
        ' on after the Try.
        Try

            ' EndEdit pushes pending control values into the object so the base save sees them.
            FacturaDetallesBindingSource.EndEdit()

            MyBase.Grabar(sender, e)

        Catch ex As Csla.DataPortalException

            ' A DataPortalException wraps the business error, so its message and source are shown.
            MsgBox(ex.BusinessException.Message, MsgBoxStyle.Critical, ex.BusinessException.Source)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Grabar")
        End Try

        'Evita el ErrorProvider
        FacturaDetallesBindingSource.RaiseListChangedEvents = True

    End Sub

    Overrides Sub Cancelar(ByVal sender As Object, ByVal e As EventArgs)

        ' CancelEdit discards uncommitted binding edits before the base cancel runs.
        FacturaDetallesBindingSource.CancelEdit()
        MyBase.Cancelar(sender, e)

    End Sub

End Class
