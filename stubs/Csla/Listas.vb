' Stand-in for CSLA's list bases: an editable list of child objects that keeps its removed children
' for the save, and a read-only list that refuses changes unless its owner unlocks it.
Imports System.ComponentModel

Namespace Csla

    <Serializable()> Public MustInherit Class BusinessListBase(Of T As BusinessListBase(Of T, C), C As Core.IEditableBusinessObject)
        Inherits BindingList(Of C)

        Private m_IsChild As Boolean
        Private m_DeletedList As New List(Of C)

        ''' <summary>Children removed from the list, deleted from the database on the next update.</summary>
        Protected ReadOnly Property DeletedList() As List(Of C)
            Get
                Return m_DeletedList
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

        Public Overridable ReadOnly Property IsDirty() As Boolean
            Get
                If m_DeletedList.Count > 0 Then Return True
                For Each hijo As C In Me
                    If hijo.IsDirty Then Return True
                Next
                Return False
            End Get
        End Property

        Public Overridable ReadOnly Property IsValid() As Boolean
            Get
                For Each hijo As C In Me
                    If Not hijo.IsValid Then Return False
                Next
                Return True
            End Get
        End Property

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            m_DeletedList.Add(Me(index))
            MyBase.RemoveItem(index)
        End Sub

        ''' <summary>A child added here leaves the list again if its first edit is cancelled.</summary>
        Protected Overrides Function AddNewCore() As Object
            Dim hijo As C = DirectCast(MyBase.AddNewCore, C)
            hijo.SetParent(Me)
            Return hijo
        End Function

        ''' <summary>Every child goes to DeletedList, as with Remove.</summary>
        Protected Overrides Sub ClearItems()
            Do While Count > 0
                RemoveItem(0)
            Loop
            MyBase.ClearItems()
        End Sub
    End Class

    <Serializable()> Public MustInherit Class ReadOnlyListBase(Of T As ReadOnlyListBase(Of T, C), C)
        Inherits BindingList(Of C)
        Implements Core.IReadOnlyCollection

        Private m_IsReadOnly As Boolean = True

        Protected Sub New()
            AllowNew = False
            AllowEdit = False
            AllowRemove = False
        End Sub

        ''' <summary>While set, the list refuses any change.</summary>
        Public Property IsReadOnly() As Boolean
            Get
                Return m_IsReadOnly
            End Get
            Protected Set(ByVal value As Boolean)
                m_IsReadOnly = value
            End Set
        End Property

        Private Sub CompruebaSoloLectura()
            If m_IsReadOnly Then Throw New NotSupportedException("La lista es de solo lectura.")
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As C)
            CompruebaSoloLectura()
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As C)
            CompruebaSoloLectura()
            MyBase.SetItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            CompruebaSoloLectura()
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            CompruebaSoloLectura()
            MyBase.ClearItems()
        End Sub
    End Class

End Namespace
