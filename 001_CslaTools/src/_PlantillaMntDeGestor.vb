' Base maintenance form whose toolbar handlers are overridable: save and cancel only close the
' form, and refresh does nothing.
Imports Csla
Imports System.Windows.Forms


Public Class _PlantillaMntDeGestor

#Region "Declaración de eventos, controles"

    Public Overridable Sub Grabar _
        (ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolGrabar.Click
        ' An override replaces this Close, so it must close the form itself or call MyBase.Grabar.
        Me.Close()
    End Sub

    Public Overridable Sub Cancelar _
        (ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolCancelar.Click
        Me.Close()
    End Sub

    Public Overridable Sub Actualizar _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolActualizar.Click
    End Sub

    ''' <summary>
    ''' Resets the cursor to the arrow when DataGridCompleto is raised.
    ''' </summary>
    Private Sub _PlantillaMntDeGestor_DataGridCompleto() Handles Me.DataGridCompleto
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Declaración de Métodos"
    ''' <summary>
    ''' Runs the base class's Formulario setup when the form loads.
    ''' </summary>
    Public Overrides Sub Formulario(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MyBase.Formulario(sender, e)
    End Sub
#End Region
End Class
