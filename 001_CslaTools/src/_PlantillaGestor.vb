' A base Windows Forms template for manager screens. Overridable toolbar handlers show a wait
' cursor, and the cursor goes back to an arrow when the form is activated or the base raises
' DataGridCompleto. Pressing Enter in txtFiltro runs the search, and Escape closes the form.
' SeleccionaCriterios clears the filter and sets the search criterion from the chosen entry of
' ListaCriterios.
Imports System.ComponentModel

Public Class _PlantillaGestor

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Private m_CriterioBusqueda As String
    Private m_ListaCriterios As New List(Of Criterios)

    <Category("Plantilla")> _
        <Description("Criterio de Búsqueda Predeterminado")> _
        Public Property CriterioBusqueda() As String
        Get
            Return m_CriterioBusqueda
        End Get
        Set(ByVal value As String)
            m_CriterioBusqueda = value
        End Set
    End Property

    ''' <summary>
    ''' Content serialization makes the designer save the items in the list rather than replace the
    ''' list, which is why the property can stay read-only.
    ''' </summary>
    <Category("Plantilla")> _
         <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
        <Description("Lista Genérica de los Criterios que se usarán en el Gestor")> _
        Public ReadOnly Property ListaCriterios() As List(Of Criterios)
        Get
            Return m_ListaCriterios
        End Get
    End Property

    ''' <summary>
    ''' The base version only switches to the wait cursor, so derived forms override it to do the
    ''' real work; Activated or DataGridCompleto later restores the arrow.
    ''' </summary>
    Public Overridable Sub Nuevo(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolNuevo.Click
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Public Overridable Sub Editar(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolEditar.Click
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Public Overridable Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolEliminar.Click
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Public Overridable Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click, ToolBuscar.Click
        If txtFiltro.Text.Trim = String.Empty AndAlso txtFiltro.Visible Then
            Me.txtFiltro.Focus()
            Me.Cursor = Cursors.WaitCursor
        End If
    End Sub

    Public Overridable Sub Actualizar(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolActualizar.Click

    End Sub

    Private Sub Filtro(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFiltro.KeyPress
        ' Enter arrives as character 13, which matches the value of Keys.Enter. Going through
        ' btnBuscar runs any overridden Buscar, and Handled keeps the TextBox from processing the
        ' key.
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.btnBuscar.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub _PlantillaGestor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub _PlantillaGestor_DataGridCompleto() Handles MyBase.DataGridCompleto
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub _PlantillaGestor_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Forwards Load to the base Formulario so its initialization still runs.
    ''' </summary>
    Public Overrides Sub Formulario(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyBase.Formulario(sender, e)
    End Sub

    Private Sub _Plantilla_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then Me.Close()
    End Sub

    Public Overridable Sub SeleccionaCriterios(ByVal Indice As Integer)
        Try
            If Not Me.Visible Then
                'Si no esta visible no hacemos nada
                Exit Sub
            End If
            txtFiltro.Clear()
            'Colocamos el foco en txtFiltro
            txtFiltro.Focus()
            'Comprobamos que el indice esta en el rango de los criterios.
            If Indice < ListaCriterios.Count Then m_CriterioBusqueda = ListaCriterios.Item(Indice).Valor
        Catch ex As Exception
            Throw New CslaToolsException(My.Resources.Resources.SeleccionaCriteriosValue)
        End Try
    End Sub
End Class
