' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no registry serves: each
' Krypton control is its Windows Forms twin with the members that the program's designers set.
' Nothing is drawn in Krypton's styles.
Imports System.ComponentModel

Public Class KryptonForm : Inherits Form

    ''' <summary>
    ''' Mono's ErrorProvider ignores its DataSource; on Mono the form shows the IDataErrorInfo
    ''' errors of that source's current object beside each control bound to it. Mono's
    ''' BindingSource.EndEdit does not take the values still pending in the controls either, so
    ''' there the controls write their values as they change. Bindings and edits that Mono leaves
    ''' undone are mended in EnlazaDeNuevo and SigueAlObjeto.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then EnlazaDeNuevo(Controls)
        MyBase.OnLoad(e)
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        EscribeAlCambiar(Controls)
        Dim tipo As Type = Me.GetType
        Do While tipo IsNot GetType(KryptonForm)
            For Each campo As Reflection.FieldInfo In tipo.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
                Dim proveedor As ErrorProvider = TryCast(campo.GetValue(Me), ErrorProvider)
                Dim origen As BindingSource = If(proveedor Is Nothing, Nothing, TryCast(proveedor.DataSource, BindingSource))
                If origen Is Nothing Then Continue For
                Dim muestra As EventHandler = Sub() MuestraErrores(proveedor, origen, Controls)
                AddHandler origen.CurrentItemChanged, muestra
                AddHandler origen.ListChanged, Sub() muestra(Nothing, Nothing)
                muestra(Nothing, Nothing)
            Next
            tipo = tipo.BaseType
        Loop
    End Sub

    ''' <summary>
    ''' Under Mono a control that reads its BindingContext copies its parent's with no
    ''' BindingContextChanged, and a binding hooks to its source only on that event: in an MDI child
    ''' opened after another one, the grid copies MainForm's context into its containers and the
    ''' form's event stops there. Each bound control takes its parent's context again, with the event.
    ''' </summary>
    Private Shared Sub EnlazaDeNuevo(ByVal controles As Control.ControlCollection)
        For Each control As Control In controles
            If control.DataBindings.Count > 0 AndAlso control.BindingContext IsNot Nothing Then control.BindingContext = Nothing
            EnlazaDeNuevo(control.Controls)
        Next
    End Sub

    Private Shared Sub EscribeAlCambiar(ByVal controles As Control.ControlCollection)
        For Each control As Control In controles
            If TypeOf control Is ToolStrip Then AddHandler CType(control, ToolStrip).ItemClicked, AddressOf TomaNumero
            For Each enlace As Binding In control.DataBindings
                If enlace.DataSourceUpdateMode = DataSourceUpdateMode.OnValidation Then enlace.DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
                Dim origen As BindingSource = TryCast(enlace.DataSource, BindingSource)
                If origen Is Nothing Then Continue For
                RemoveHandler origen.ListChanged, AddressOf SigueAlObjeto
                AddHandler origen.ListChanged, AddressOf SigueAlObjeto
            Next
            EscribeAlCambiar(control.Controls)
        Next
    End Sub

    ''' <summary>
    ''' With Mono's EndEdit reading no control, a number typed in a NumericUpDown reaches its Value
    ''' only when the box loses the focus, which a toolbar click does not take: the number is taken
    ''' before the button acts.
    ''' </summary>
    Private Shared Sub TomaNumero(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs)
        Dim numero As NumericUpDown = TryCast(CType(sender, ToolStrip).FindForm.ActiveControl, NumericUpDown)
        If numero IsNot Nothing Then numero.Value = numero.Value
    End Sub

    ''' <summary>
    ''' Mono's CurrencyManager opens an edit on its current object (IEditableObject.BeginEdit) only
    ''' when its position leaves -1, and passes the object's changes on to the controls only while
    ''' that edit is open: after the first EndEdit or CancelEdit (Grabar, Cancelar) the controls
    ''' stopped following their object, and Cancelar undid nothing. As on .NET, a new current object
    ''' gets its edit, and the controls follow the object's changes.
    ''' </summary>
    Private Shared Sub SigueAlObjeto(ByVal sender As Object, ByVal e As ListChangedEventArgs)
        Dim gestor As CurrencyManager = CType(sender, BindingSource).CurrencyManager
        Dim privado As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        If gestor.Position < 0 Then Return
        If e.ListChangedType = ListChangedType.Reset Then
            GetType(CurrencyManager).GetMethod("BeginEdit", privado).Invoke(gestor, Nothing)
        ElseIf e.ListChangedType = ListChangedType.ItemChanged AndAlso Not CBool(GetType(CurrencyManager).GetField("editing", privado).GetValue(gestor)) Then
            For Each enlace As Binding In gestor.Bindings
                enlace.ReadValue()
            Next
        End If
    End Sub

    Private Shared Sub MuestraErrores(ByVal proveedor As ErrorProvider, ByVal origen As BindingSource, ByVal controles As Control.ControlCollection)
        Dim posicion As Integer = origen.CurrencyManager.Position
        Dim actual As IDataErrorInfo = If(posicion >= 0 AndAlso posicion < origen.Count, TryCast(origen.Current, IDataErrorInfo), Nothing)
        For Each control As Control In controles
            For Each enlace As Binding In control.DataBindings
                If enlace.DataSource Is origen Then proveedor.SetError(control, If(actual Is Nothing, "", actual(enlace.BindingMemberInfo.BindingField)))
            Next
            MuestraErrores(proveedor, origen, control.Controls)
        Next
    End Sub
End Class

Public Class KryptonPanel : Inherits Panel
    Implements ISupportInitialize

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Class KryptonTextBox : Inherits TextBox
End Class

Public Class KryptonNumericUpDown : Inherits NumericUpDown
End Class

''' <summary>Text, extra text and image of a Krypton control; Text and Image show on the control.</summary>
Public Class ContentValues
    Private m_Control As Control
    Private m_Image As Image
    Private m_ExtraText As String = String.Empty

    Public ReadOnly Property ImageStates As New ImageStates

    Friend Sub New(ByVal control As Control)
        m_Control = control
    End Sub

    Public Property Text() As String
        Get
            Return m_Control.Text
        End Get
        Set(ByVal value As String)
            m_Control.Text = value
        End Set
    End Property

    Public Property ExtraText() As String
        Get
            Return m_ExtraText
        End Get
        Set(ByVal value As String)
            m_ExtraText = value
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return m_Image
        End Get
        Set(ByVal value As Image)
            m_Image = value
            If TypeOf m_Control Is ButtonBase Then CType(m_Control, ButtonBase).Image = value
        End Set
    End Property
End Class

Public Class ImageStates
    Public Property ImageCheckedNormal As Image
    Public Property ImageCheckedPressed As Image
    Public Property ImageCheckedTracking As Image
End Class

Public Class KryptonButton : Inherits Button
    Public ReadOnly Property Values As New ContentValues(Me)
End Class

Public Class KryptonRadioButton : Inherits RadioButton
    Public ReadOnly Property Values As New ContentValues(Me)
End Class

Public Class KryptonLabel : Inherits Label
    Public ReadOnly Property Values As New ContentValues(Me)
End Class

Public Class KryptonDataGridView : Inherits DataGridView
    Public ReadOnly Property GridStyles As New DataGridViewStyles
    Public ReadOnly Property StateCommon As New PaletteGridState
    Private m_Ajuste As DataGridViewAutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

    ''' <summary>
    ''' Mono's grid fails to add columns beside its new row once the columns size themselves: a
    ''' mode set before the columns takes effect when the grid gets its data source.
    ''' </summary>
    Public Shadows Property AutoSizeColumnsMode() As DataGridViewAutoSizeColumnsMode
        Get
            Return m_Ajuste
        End Get
        Set(ByVal value As DataGridViewAutoSizeColumnsMode)
            m_Ajuste = value
            If Columns.Count > 0 Then MyBase.AutoSizeColumnsMode = value
        End Set
    End Property

    ''' <summary>
    ''' When a BindingSource gets a shorter list, Mono's grid rebuilds its rows while the position
    ''' still lies past the end of the new list, and fails: the position is put back into the list.
    ''' </summary>
    Protected Overrides Sub OnRowsRemoved(ByVal e As DataGridViewRowsRemovedEventArgs)
        Dim origen As BindingSource = TryCast(DataSource, BindingSource)
        If origen IsNot Nothing AndAlso origen.CurrencyManager.Position >= origen.Count Then
            GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(origen.CurrencyManager, origen.Count - 1)
        End If
        MyBase.OnRowsRemoved(e)
    End Sub

    ''' <summary>
    ''' Mono's grid keeps the columns bound to the properties of the list it first had: when its
    ''' BindingSource takes another DataMember, the grid binds to the source again. Mono also
    ''' raises no DataBindingComplete when the source resets its list; the grid raises it.
    ''' </summary>
    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        MyBase.OnDataSourceChanged(e)
        MyBase.AutoSizeColumnsMode = m_Ajuste
        Dim origen As BindingSource = TryCast(DataSource, BindingSource)
        If origen IsNot Nothing Then
            RemoveHandler origen.DataMemberChanged, AddressOf MiembroCambiado
            AddHandler origen.DataMemberChanged, AddressOf MiembroCambiado
            RemoveHandler origen.ListChanged, AddressOf ListaCambiada
            AddHandler origen.ListChanged, AddressOf ListaCambiada
        End If
    End Sub

    Private Sub ListaCambiada(ByVal sender As Object, ByVal e As ListChangedEventArgs)
        If e.ListChangedType = ListChangedType.Reset Then OnDataBindingComplete(New DataGridViewBindingCompleteEventArgs(e.ListChangedType))
    End Sub

    Private Sub MiembroCambiado(ByVal sender As Object, ByVal e As EventArgs)
        DataSource = Nothing
        DataSource = sender
    End Sub
End Class

Public Class DataGridViewStyles
    Public Property Style As DataGridViewStyle
    Public Property StyleBackground As PaletteBackStyle
    Public Property StyleColumn As GridStyle
    Public Property StyleDataCells As GridStyle
    Public Property StyleRow As GridStyle
End Class

''' <summary>Panel1 and Panel2 are Krypton panels filling the split container's own panels.</summary>
Public Class KryptonSplitContainer : Inherits SplitContainer
    Private m_Panel1 As New KryptonPanel
    Private m_Panel2 As New KryptonPanel

    Public Sub New()
        m_Panel1.Dock = DockStyle.Fill
        m_Panel2.Dock = DockStyle.Fill
        MyBase.Panel1.Controls.Add(m_Panel1)
        MyBase.Panel2.Controls.Add(m_Panel2)
    End Sub

    Public Shadows ReadOnly Property Panel1() As KryptonPanel
        Get
            Return m_Panel1
        End Get
    End Property

    Public Shadows ReadOnly Property Panel2() As KryptonPanel
        Get
            Return m_Panel2
        End Get
    End Property
End Class

''' <summary>A heading of a header group: the heading on the left, the description on the right.</summary>
Public Class HeaderValues
    Private m_Titulo As New Label
    Private m_Descripcion As New Label
    Private m_Image As Image

    Friend ReadOnly Barra As New Panel

    Friend Sub New(ByVal dock As DockStyle)
        Barra.Dock = dock
        Barra.Height = 22
        m_Titulo.Dock = DockStyle.Left
        m_Titulo.AutoSize = True
        m_Titulo.Font = New Font(Control.DefaultFont, FontStyle.Bold)
        m_Titulo.TextAlign = ContentAlignment.MiddleLeft
        m_Descripcion.Dock = DockStyle.Right
        m_Descripcion.AutoSize = True
        m_Descripcion.TextAlign = ContentAlignment.MiddleRight
        Barra.Controls.Add(m_Titulo)
        Barra.Controls.Add(m_Descripcion)
    End Sub

    Public Property Heading() As String
        Get
            Return m_Titulo.Text
        End Get
        Set(ByVal value As String)
            m_Titulo.Text = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Descripcion.Text
        End Get
        Set(ByVal value As String)
            m_Descripcion.Text = value
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return m_Image
        End Get
        Set(ByVal value As Image)
            m_Image = value
        End Set
    End Property
End Class

Public Class KryptonHeaderGroup : Inherits Control
    Implements ISupportInitialize

    Private m_Panel As New KryptonPanel
    Private m_Primario As New HeaderValues(DockStyle.Top)
    Private m_Secundario As New HeaderValues(DockStyle.Bottom)

    Public Sub New()
        m_Panel.Dock = DockStyle.Fill
        Controls.Add(m_Panel)
        Controls.Add(m_Primario.Barra)
        Controls.Add(m_Secundario.Barra)
        m_Secundario.Heading = "Description"
    End Sub

    Public ReadOnly Property Panel() As KryptonPanel
        Get
            Return m_Panel
        End Get
    End Property

    Public ReadOnly Property ValuesPrimary() As HeaderValues
        Get
            Return m_Primario
        End Get
    End Property

    Public ReadOnly Property ValuesSecondary() As HeaderValues
        Get
            Return m_Secundario
        End Get
    End Property

    Public Property HeaderVisibleSecondary() As Boolean
        Get
            Return m_Secundario.Barra.Visible
        End Get
        Set(ByVal value As Boolean)
            m_Secundario.Barra.Visible = value
        End Set
    End Property

    Public Property HeaderStylePrimary As HeaderStyle

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Enum DataGridViewStyle
    List
    Sheet
    Custom1
End Enum

Public Enum GridStyle
    List
    Sheet
    Custom1
End Enum

Public Enum HeaderStyle
    Primary
    Secondary
End Enum
