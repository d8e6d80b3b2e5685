' Stand-in for CSLA's editable and read-only business object bases: state flags, property change
' notices, validation shown through IDataErrorInfo, undo through IEditableObject, and Save.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Csla.Validation

Namespace Csla

    <Serializable()> Public MustInherit Class BusinessBase(Of T As BusinessBase(Of T))
        Implements INotifyPropertyChanged, IDataErrorInfo, IEditableObject, Core.IEditableBusinessObject

        Private m_IsNew As Boolean = True
        Private m_IsDirty As Boolean = True
        Private m_IsDeleted As Boolean
        Private m_IsChild As Boolean
        <NonSerialized()> Private m_ValidationRules As ValidationRules
        <NonSerialized()> Private m_Copia As Dictionary(Of FieldInfo, Object)
        <NonSerialized()> Private m_Padre As IList

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub New()
            m_ValidationRules = New ValidationRules(Me)
            AddBusinessRules()
        End Sub

#Region " Estado "
        Public ReadOnly Property IsNew() As Boolean Implements Core.IEditableBusinessObject.IsNew
            Get
                Return m_IsNew
            End Get
        End Property

        Public Overridable ReadOnly Property IsDirty() As Boolean Implements Core.IEditableBusinessObject.IsDirty
            Get
                Return m_IsDirty
            End Get
        End Property

        Public Overridable ReadOnly Property IsValid() As Boolean Implements Core.IEditableBusinessObject.IsValid
            Get
                Return m_ValidationRules.IsValid
            End Get
        End Property

        Public ReadOnly Property IsDeleted() As Boolean Implements Core.IEditableBusinessObject.IsDeleted
            Get
                Return m_IsDeleted
            End Get
        End Property

        Public ReadOnly Property IsChild() As Boolean
            Get
                Return m_IsChild
            End Get
        End Property

        Protected Sub MarkAsChild()
            m_IsChild = True
        End Sub

        Protected Sub MarkNew() Implements Core.IEditableBusinessObject.MarkNew
            m_IsNew = True
            m_IsDeleted = False
            m_IsDirty = True
        End Sub

        Protected Sub MarkOld() Implements Core.IEditableBusinessObject.MarkOld
            m_IsNew = False
            m_IsDirty = False
        End Sub

        Protected Sub MarkDirty()
            m_IsDirty = True
        End Sub

        ''' <summary>Marks the object for deletion on the next Save.</summary>
        Public Sub Delete()
            m_IsDeleted = True
            m_IsDirty = True
        End Sub
#End Region

#Region " Propiedades "
        ''' <summary>No authorization rules exist, so every property may be read.</summary>
        Protected Function CanReadProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
            ' In this stub this always returns True and never throws. CSLA checks the property's
            ' authorization rules and, when throwOnFalse is set, throws a security exception for a
            ' denied read.
            Return True
        End Function

        ''' <summary>
        ''' In this stub, writes are never refused. CSLA applies the property's write authorization
        ''' rules here.
        ''' </summary>
        Protected Function CanWriteProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
            Return True
        End Function

        Protected Sub PropertyHasChanged(ByVal propertyName As String)
            m_ValidationRules.CheckRules(propertyName)
            MarkDirty()
            OnPropertyChanged(propertyName)
        End Sub

        Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

#Region " Validación "
        Protected ReadOnly Property ValidationRules() As ValidationRules
            Get
                Return m_ValidationRules
            End Get
        End Property

        Protected Overridable Sub AddBusinessRules()
        End Sub

        Private ReadOnly Property ErrorInfo() As String Implements IDataErrorInfo.Error
            Get
                Return m_ValidationRules.Descripciones(Nothing)
            End Get
        End Property

        Private ReadOnly Property ErrorInfoItem(ByVal columnName As String) As String Implements IDataErrorInfo.Item
            Get
                Return m_ValidationRules.Descripciones(columnName)
            End Get
        End Property
#End Region

#Region " Identidad "
        Protected MustOverride Function GetIdValue() As Object

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If TypeOf obj Is T AndAlso GetIdValue() IsNot Nothing Then Return GetIdValue.Equals(DirectCast(obj, T).GetIdValue)
            Return MyBase.Equals(obj)
        End Function

        Public Overrides Function GetHashCode() As Integer
            If GetIdValue() Is Nothing Then Return MyBase.GetHashCode
            Return GetIdValue.GetHashCode
        End Function

        Public Overrides Function ToString() As String
            Return CStr(GetIdValue())
        End Function
#End Region

#Region " Edición "
        ''' <summary>Keeps the fields of the business class, to put them back on CancelEdit.</summary>
        Public Sub BeginEdit() Implements IEditableObject.BeginEdit
            ' In this stub, a second BeginEdit before EndEdit or CancelEdit is ignored, so there
            ' is only one level of undo. In CSLA, each explicit BeginEdit stacks another edit
            ' level.
            If m_Copia IsNot Nothing Then Return
            m_Copia = New Dictionary(Of FieldInfo, Object)
            For Each campo As FieldInfo In CamposDeshacer()
                m_Copia(campo) = campo.GetValue(Me)
            Next
        End Sub

        ''' <summary>
        ''' Puts back the fields kept by BeginEdit. A new child added to its list and never accepted
        ''' with EndEdit leaves the list.
        ''' </summary>
        Public Sub CancelEdit() Implements IEditableObject.CancelEdit
            If m_Padre IsNot Nothing AndAlso m_IsNew Then
                Dim padre As IList = m_Padre
                m_Padre = Nothing
                padre.Remove(Me)
            End If
            If m_Copia Is Nothing Then Return
            For Each campo As KeyValuePair(Of FieldInfo, Object) In m_Copia
                campo.Key.SetValue(Me, campo.Value)
            Next
            m_Copia = Nothing
            m_ValidationRules.CheckRules()
            OnPropertyChanged(String.Empty)
        End Sub

        Public Sub EndEdit() Implements IEditableObject.EndEdit
            m_Copia = Nothing
            m_Padre = Nothing
        End Sub

        ''' <summary>The list that has just added this child, until the child is accepted.</summary>
        Private Sub SetParent(ByVal parent As IList) Implements Core.IEditableBusinessObject.SetParent
            m_Padre = parent
        End Sub

        Private Function CamposDeshacer() As List(Of FieldInfo)
            Dim campos As New List(Of FieldInfo)
            campos.Add(GetType(BusinessBase(Of T)).GetField("m_IsDirty", BindingFlags.Instance Or BindingFlags.NonPublic))
            Dim tipo As Type = Me.GetType
            Do While tipo IsNot GetType(BusinessBase(Of T))
                For Each campo As FieldInfo In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    If Not Attribute.IsDefined(campo, GetType(NotUndoableAttribute)) Then campos.Add(campo)
                Next
                tipo = tipo.BaseType
            Loop
            Return campos
        End Function
#End Region

#Region " Data Portal "
        ''' <summary>Inserts, updates or deletes the object through the data portal.</summary>
        Public Overridable Function Save() As T
            If m_IsChild Then Throw New NotSupportedException("Un objeto hijo se graba con su padre.")
            ' This stub has no edit-level check. An object still between BeginEdit and EndEdit is
            ' saved here, where CSLA throws a ValidationException.
            If Not IsValid Then Throw New ValidationException("El objeto no es válido y no se puede grabar." & Environment.NewLine & m_ValidationRules.Descripciones(Nothing))
            If IsDirty Then Return DirectCast(DataPortal.Update(Me), T)
            Return DirectCast(Me, T)
        End Function

        Protected Overridable Sub DataPortal_Insert()
            Throw New NotSupportedException("DataPortal_Insert")
        End Sub

        Protected Overridable Sub DataPortal_Update()
            Throw New NotSupportedException("DataPortal_Update")
        End Sub

        Protected Overridable Sub DataPortal_DeleteSelf()
            Throw New NotSupportedException("DataPortal_DeleteSelf")
        End Sub

        <OnDeserialized()> Private Sub AlDeserializar(ByVal context As StreamingContext)
            OnDeserialized(context)
        End Sub

        ''' <summary>The rules are not serialized, so they are added again.</summary>
        Protected Overridable Sub OnDeserialized(ByVal context As StreamingContext)
            m_ValidationRules = New ValidationRules(Me)
            AddBusinessRules()
            m_ValidationRules.CheckRules()
        End Sub
#End Region

    End Class

    <Serializable()> Public MustInherit Class ReadOnlyBase(Of T As ReadOnlyBase(Of T))

        Protected Function CanReadProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
            Return True
        End Function

        Protected MustOverride Function GetIdValue() As Object

        Public Overrides Function ToString() As String
            Return CStr(GetIdValue())
        End Function
    End Class

    <Serializable()> Public MustInherit Class CommandBase
        Protected Overridable Sub DataPortal_Execute()
            Throw New NotSupportedException("DataPortal_Execute")
        End Sub
    End Class

End Namespace
