''' <summary>
''' Plantilla Básica para formularios de Mantenimiento de datos
''' </summary>
''' <remarks></remarks>
Partial Public Class _PlantillaMantenimiento
    ''' <summary>
    ''' Tipos de acciones posibles en los que se puede encontrar el
    ''' formulario
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum TipoAccion
        ''' <summary>
        ''' Inicio, Grabar and Cancelar share one button state in ManipulaBotones.
        ''' </summary>
        Inicio = 0
        Nuevo = 1
        Grabar = 2
        Editar = 3
        Eliminar = 4
        Cancelar = 5
    End Enum

    Private m_ObjetoBindingSourceEditable As BindingSource
    Private m_ObjetoBindingSourceLista As BindingSource
    Private m_InfoList As Csla.Core.IReadOnlyCollection

    ''' <summary>
    ''' Control BindingSource que contiene el Objeto Editable del Formulario
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("Plantilla"), System.ComponentModel.Description("Control BindingSource que contiene el Objeto Editable del Formulario")> _
    Public Property ObjetoBindingSourceEditable() As BindingSource
        Get
            ObjetoBindingSourceEditable = m_ObjetoBindingSourceEditable
        End Get
        Set(ByVal value As BindingSource)
            m_ObjetoBindingSourceEditable = value
        End Set
    End Property

    ''' <summary>
    ''' Control BindingSource que contiene el Objeto InfoList del Formulario
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("Plantilla"), System.ComponentModel.Description("Control BindingSource que contiene el Objeto InfoList del Formulario")> _
    Public Property ObjetoBindingSourceLista() As BindingSource
        Get
            ObjetoBindingSourceLista = m_ObjetoBindingSourceLista
        End Get
        Set(ByVal value As BindingSource)
            m_ObjetoBindingSourceLista = value
        End Set
    End Property

    ''' <summary>
    ''' Información de la Lista asociada al formulario
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property InfoList() As Csla.Core.IReadOnlyCollection
        Get
            InfoList = m_InfoList
        End Get
        Set(ByVal value As Csla.Core.IReadOnlyCollection)
            m_InfoList = value
        End Set
    End Property

#Region "Acciones"

    ''' <summary>
    ''' Activa los controles para que el usuario introduzca datos 
    ''' y manipula las acciones de los botones de la barra. La barra queda a la
    ''' espera de que el usuario defina la siguiente acción.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                 ToolNuevo.Click

        ' Only buttons and inputs change here; no new object is created or bound by this template.
        Call ManipulaBotones(TipoAccion.Nuevo)
        Call ManipulaControles(True)

    End Sub

    ''' <summary>
    ''' Actualiza la instancia del objeto que contiene la información
    ''' Deberá estar sobrecargado para cargar los datos reales.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Grabar(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                 ToolGrabar.Click

        Cursor = Cursors.WaitCursor
        Call ManipulaBotones(TipoAccion.Grabar)
        Call ManipulaControles(False)
        ' The list is reloaded after the buttons and controls are reset. An override that persists
        ' the object should do so before calling this, so the reload shows the change.
        CargaDatos()
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Elimina la instancia del objeto en la fuente de datos
    ''' Deberá estar sobrecargado para cargar los datos reales.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                 ToolEliminar.Click

        Cursor = Cursors.WaitCursor
        Call ManipulaBotones(TipoAccion.Eliminar)
        Call ManipulaControles(False)
        ' The list is reloaded after the buttons and controls are reset. An override should remove
        ' the object before calling this, so the reload no longer shows it.
        CargaDatos()
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Manipula las acciones de los botones en la barra cuando
    ''' el usuario desea editar la información
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Editar(ByVal sender As Object, ByVal e As System.EventArgs)

        Call ManipulaBotones(TipoAccion.Editar)
        Call ManipulaControles(True)

    End Sub

    ''' <summary>
    ''' Deshace los cambios sobre la instancia del objeto.
    ''' Deberá estar sobrecargado para cargar los datos reales.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Cancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                 ToolCancelar.Click

        ' In this template only buttons and inputs are reset; the bound object is not changed
        ' here.
        Call ManipulaBotones(TipoAccion.Cancelar)
        Call ManipulaControles(False)

    End Sub

    ''' <summary>
    ''' Recarga los datos de la fuente de datos.
    ''' Deberá estar sobrecargado para cargar los datos reales.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Actualizar(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                 ToolActualizar.Click

        Cursor = Cursors.WaitCursor
        ' Refresh resets the buttons to Inicio but leaves the enabled state of the inputs as it
        ' was.
        Call ManipulaBotones(TipoAccion.Inicio)
        CargaDatos()
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The arrow cursor is also restored when the base form raises DataGridCompleto.
    ''' </summary>
    Private Sub _PlantillaMantenimiento_DataGridCompleto() Handles MyBase.DataGridCompleto
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Metodo usado para cargar el contenido del formulario
    ''' al ser llamado al MDI
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub FormularioMe(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' On load, buttons are set first, then inputs are disabled, then the list is filled,
        ' matching the Inicio state.
        Cursor = Cursors.WaitCursor
        Call ManipulaBotones(TipoAccion.Inicio)
        Call ManipulaControles(False)
        CargaDatos()
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Evita la pulsación del botón Esc
    ''' Al pulsarlo se cierra el formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub _Plantilla_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' This compares against character 27. It fires only when the form receives the key press,
        ' either with focus on the form or with KeyPreview on.
        If e.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Activa o desactiva el control de los controles para la introducción
    ''' de datos
    ''' Se le puede enviar el control contenedor. Si no se le pasa nada, se usa Me
    ''' El control contenerdor forzosamente hay que redefinirlo cuando 
    ''' se usan GroupPanels para meter controles que se van a manipular
    ''' </summary>
    ''' <param name="Contenedor"></param>
    ''' <param name="Valor"></param>
    ''' <remarks></remarks>
    Public Overridable Sub ManipulaControles(ByVal Valor As Boolean, Optional ByVal Contenedor As Control.ControlCollection = Nothing)

        ' Se debe sobrecargar si no nos vale el código genérico
        Dim Ctrl As Control

        ' With no editable BindingSource set, no control is touched, whatever Valor is.
        If ObjetoBindingSourceEditable Is Nothing Then
            Return
        End If

        If Contenedor IsNot Nothing Then
            For Each Ctrl In Contenedor
                If Ctrl.DataBindings.Count > 0 Then
                    ' Only the first binding of each control is checked. A control is enabled or
                    ' disabled only when that binding's DataSource is the editable BindingSource
                    ' itself, so controls bound to the list or to another source keep their state.
                    If Ctrl.DataBindings(0).DataSource Is ObjetoBindingSourceEditable Then
                        Ctrl.Enabled = Valor
                    End If

                End If
            Next
        Else
            For Each Ctrl In Controls
                If Ctrl.DataBindings.Count > 0 Then
                    If Ctrl.DataBindings(0).DataSource Is ObjetoBindingSourceEditable Then
                        Ctrl.Enabled = Valor
                    End If
                End If
                ' Only this top-level pass descends into KryptonPanels. When a collection is
                ' passed in, its controls are set but no panel inside it is visited, so deeper
                ' panels need their own call.
                If TypeOf Ctrl Is ComponentFactory.Krypton.Toolkit.KryptonPanel Then
                    ManipulaControles(Valor, Ctrl.Controls)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Carga los datos en el control DataBinding
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargaDatos()

        ' Caso de ser un formulario hijo de clasesDatos
        If ObjetoBindingSourceLista Is Nothing OrElse InfoList Is Nothing Then
            ' Without both the list BindingSource and InfoList, save, delete, refresh and load
            ' only change button and control states. Nothing is reloaded.
            Return
        End If
        ' The list BindingSource is filled from InfoList. Replace InfoList before refresh to show
        ' other data.
        Call CargaControl(ObjetoBindingSourceLista, InfoList)

    End Sub

    ''' <summary>
    ''' Activa o desactiva los botones para la navegación por el formulario.
    ''' </summary>
    ''' <param name="Accion"></param>
    ''' <remarks></remarks>
    Public Overridable Sub ManipulaBotones(ByVal Accion As TipoAccion)

        Select Case Accion
            ' After start-up, a save or a cancel, only Nuevo and Actualizar stay enabled.
            Case TipoAccion.Inicio, TipoAccion.Grabar, TipoAccion.Cancelar
                ToolNuevo.Enabled = True
                ToolGrabar.Enabled = False
                ToolCancelar.Enabled = False
                ToolEliminar.Enabled = False
                ToolActualizar.Enabled = True
                Exit Sub
            Case TipoAccion.Nuevo
                ToolGrabar.Enabled = True
                ToolCancelar.Enabled = True
                ToolEliminar.Enabled = False
                ToolNuevo.Enabled = False
                ToolActualizar.Enabled = False
                Exit Sub
            Case TipoAccion.Editar
                ToolNuevo.Enabled = False
                ToolGrabar.Enabled = True
                ToolCancelar.Enabled = True
                ToolEliminar.Enabled = True
                ToolActualizar.Enabled = False
                Exit Sub
            ' This gives the same button state as Inicio, Grabar and Cancelar: only Nuevo and
            ' Actualizar are enabled.
            Case TipoAccion.Eliminar
                ToolNuevo.Enabled = True
                ToolGrabar.Enabled = False
                ToolCancelar.Enabled = False
                ToolEliminar.Enabled = False
                ToolActualizar.Enabled = True
                Exit Sub
        End Select

    End Sub

#End Region

End Class
