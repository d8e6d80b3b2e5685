Imports System.ComponentModel

''' <summary>
''' Search dialog template; subclasses supply the criteria, the grid and the search, and read
''' ListaResultados after an OK result.
''' </summary>
Public Class _PlantillaPrompt

#Region "Constructor"
    'Variables a Nivel de Clase
    Private m_CriterioBusqueda As String
    ''' <summary>
    ''' The designer fills this existing list, so the property stays read-only.
    ''' </summary>
    Private m_ListaCriterios As New List(Of Criterios)
    Private m_CampoId As Integer
    Private m_CampoDescripcion As Integer
    Private m_ListaResultados As New List(Of String)
#End Region
#Region "Propiedades"
    ''' <summary>Criterio de Búsqueda Predeterminado</summary>
    <DescriptionAttribute("Criterio de Búsqueda Predeterminado"), _
    CategoryAttribute("Plantilla")> _
    Public Property CriterioBusqueda() As String
        Set(ByVal value As String)
            m_CriterioBusqueda = value
        End Set

        Get
            Return m_CriterioBusqueda
        End Get
    End Property
    ''' <summary>Lista Genérica de los Criterios que se usarán en el Prompt</summary>
    <DescriptionAttribute("Lista Genérica de los Criterios que se usarán en el Prompt"), _
     CategoryAttribute("Plantilla"), _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ListaCriterios() As List(Of Criterios)
        Get
            Return m_ListaCriterios
        End Get
    End Property
    ''' <summary>Numero de Columna del DataGridView que se usará como Campo ID</summary>
    <Category("Plantilla"), Description("Numero de Columna del DataGridView que se usará como Campo ID")> _
    Public Property CampoId() As Integer
        Set(ByVal value As Integer)
            m_CampoId = value
        End Set
        Get
            Return m_CampoId
        End Get
    End Property
    ''' <summary>Numero de Columna del DataGridView que se usará como Campo Descripción</summary>
    <DescriptionAttribute("Numero de Columna del DataGridView que se usará como Campo Descripción"), _
     CategoryAttribute("Plantilla")> _
    Public Property CampoDescripcion() As Integer
        Set(ByVal value As Integer)
            m_CampoDescripcion = value
        End Set
        Get
            Return m_CampoDescripcion
        End Get
    End Property
    ''' <summary>Lista de Resultados que devolverá el Prompt</summary>
    <Category("Plantilla"), Description("Lista de Resultados que devolverá el Prompt")> _
   Public ReadOnly Property ListaResultados() As List(Of String)
        Get
            Return m_ListaResultados
        End Get
    End Property
#End Region
#Region "Métodos y Funciones de Formulario"
    ''' <summary>Recupera los valores seleccionados por el usuario del Prompt, y los almacena en la Lista de Resultados para uso posterior</summary>
    Public Overridable Sub Aceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAceptar.Click

        ''Se verifica que exista un registro seleccionado 
        If Not Me.InfoListDataGridView.CurrentRow Is Nothing Then
            'Agregar los campos a la Lista de Resultados
            m_ListaResultados.Add(Me.InfoListDataGridView.CurrentRow.Cells(CampoId).Value.ToString)
            ' The Id is added before the description, so callers read index 0 as Id and index 1 as
            ' description. CampoId and CampoDescripcion must be valid column indexes.
            m_ListaResultados.Add(Me.InfoListDataGridView.CurrentRow.Cells(CampoDescripcion).Value.ToString)
            'Aceptar el Diálogo, esto cerrará el Prompt
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            ' With no current row the dialog closes as cancelled and ListaResultados is left
            ' unchanged.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub
    Public Overridable Sub Cancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolCancelar.Click
        'Cancelar el Diálogo, esto cerrará el Prompt
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' This restores the wait cursor set by Buscar and Actualizar.
    ''' </summary>
    Private Sub _PlantillaPrompt_DataGridCompleto() Handles Me.DataGridCompleto
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Overrides Sub Formulario(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The base load runs first; double-click acceptance is wired only if the grid exists at
        ' this point.
        MyBase.Formulario(sender, e)
        'Cargar la función de Aceptar al dar doble click en un resultado del Prompt
        If Not Me.InfoListDataGridView Is Nothing Then AddHandler Me.InfoListDataGridView.DoubleClick, AddressOf Aceptar
    End Sub
    Public Overridable Sub Actualizar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolActualizar.Click
        Me.Cursor = Cursors.WaitCursor
    End Sub
    Public Overridable Sub PrimerFiltro(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPrimerFiltro.CheckedChanged
        If Not m_ListaCriterios Is Nothing Then
            ' The first filter needs at least one criterion and the second needs two, so missing
            ' criteria are ignored.
            If m_ListaCriterios.Count > 0 Then SeleccionaCriterios(0)
        End If
    End Sub
    Public Overridable Sub SegundoFiltro(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSegundoFiltro.CheckedChanged
        If Not m_ListaCriterios Is Nothing Then
            If m_ListaCriterios.Count > 1 Then SeleccionaCriterios(1)

        End If
    End Sub
    ''' <summary>Al Seleccionar un Criterio de los existentes en la colección ListaCriterios, se coloca el Campo Clave en la propiedad CriterioBusqueda</summary>
    Public Overridable Sub SeleccionaCriterios(ByVal Indice As Integer)
        Try
            ' The designer checks rbPrimerFiltro during InitializeComponent, which fires this
            ' handler; exiting while hidden keeps the designer-set CriterioBusqueda.
            If Not Me.Visible Then Exit Sub
            Me.txtFiltro.Clear()
            Me.txtFiltro.Focus()
            If Indice < Me.ListaCriterios.Count Then m_CriterioBusqueda = Me.ListaCriterios(Indice).Valor
        Catch ex As Exception
            ' Any failure is rethrown with the resource message, and the original exception is not
            ' attached.
            Throw New CslaToolsException(My.Resources.Resources.SeleccionaCriteriosValue)
        End Try
    End Sub
    Public Overridable Sub Buscar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Me.Cursor = Cursors.WaitCursor
        ' Only an exact empty string is rejected, so spaces pass. Subclasses that hide txtFiltro
        ' may search with no value.
        If Me.txtFiltro.Text = String.Empty AndAlso Me.txtFiltro.Visible Then
            Me.Cursor = Cursors.Arrow
            Throw New CslaToolsException(My.Resources.Resources.IngresaCriterios)
        End If
    End Sub
    Private Sub Filtro(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFiltro.KeyPress
        ' Enter runs the search; marking it handled stops the key from reaching the text box.
        If Asc(e.KeyChar) = Keys.Enter Then
            btnBuscar.PerformClick()
            e.Handled = True
        End If
    End Sub
#End Region

End Class
