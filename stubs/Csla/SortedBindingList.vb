' Stand-in for CSLA's SortedBindingList: a sorted view over a list, which the list itself keeps in
' its own order; adds, removals and changes pass through to it.
Imports System.ComponentModel

Namespace Csla

    Public Class SortedBindingList(Of T)
        Implements IList(Of T), IBindingList

        Private m_Lista As IList(Of T)
        Private m_Indices As New List(Of Integer)
        Private m_Propiedad As PropertyDescriptor
        Private m_Direccion As ListSortDirection

        Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged

        Public Sub New(ByVal list As IList(Of T))
            m_Lista = list
            Dim origen As IBindingList = TryCast(list, IBindingList)
            If origen IsNot Nothing Then AddHandler origen.ListChanged, AddressOf OrigenCambiado
            Ordena()
        End Sub

        Public Sub ApplySort(ByVal propertyName As String, ByVal direction As ListSortDirection)
            Dim propiedad As PropertyDescriptor = TypeDescriptor.GetProperties(GetType(T)).Find(propertyName, False)
            If propiedad Is Nothing Then Throw New ArgumentException(propertyName & " no es una propiedad de " & GetType(T).Name, "propertyName")
            ApplySort(propiedad, direction)
        End Sub

        Public Sub ApplySort(ByVal [property] As PropertyDescriptor, ByVal direction As ListSortDirection) Implements IBindingList.ApplySort
            m_Propiedad = [property]
            m_Direccion = direction
            Ordena()
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
        End Sub

        Public Sub RemoveSort() Implements IBindingList.RemoveSort
            m_Propiedad = Nothing
            Ordena()
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
        End Sub

        ''' <summary>Rebuilds the order, stable, from the values of the sort property.</summary>
        Private Sub Ordena()
            m_Indices.Clear()
            For i As Integer = 0 To m_Lista.Count - 1
                m_Indices.Add(i)
            Next
            If m_Propiedad Is Nothing Then Return
            Dim claves As New List(Of Object)
            For Each elemento As T In m_Lista
                claves.Add(m_Propiedad.GetValue(elemento))
            Next
            ' In this stub, Comparer(Of Object).Default throws when a key is not IComparable.
            ' CSLA's sorted list falls back to comparing the keys' ToString values.
            Dim ordenados = m_Indices.OrderBy(Function(i) claves(i), Comparer(Of Object).Default).ToList
            If m_Direccion = ListSortDirection.Descending Then ordenados.Reverse()
            m_Indices = ordenados
        End Sub

        Private Sub OrigenCambiado(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso m_Indices.Count = m_Lista.Count AndAlso (m_Propiedad Is Nothing OrElse e.PropertyDescriptor Is Nothing OrElse e.PropertyDescriptor.Name <> m_Propiedad.Name) Then
                RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemChanged, m_Indices.IndexOf(e.NewIndex), e.PropertyDescriptor))
            Else
                ' In this stub, any added, removed or moved item, or a change to the sort
                ' property, rebuilds the whole order and raises Reset. CSLA maps single adds and
                ' removals to ItemAdded and ItemDeleted at their sorted positions.
                Ordena()
                RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
            End If
        End Sub

#Region " IList(Of T) "
        Default Public Property Item(ByVal index As Integer) As T Implements IList(Of T).Item
            Get
                Return m_Lista(m_Indices(index))
            End Get
            Set(ByVal value As T)
                m_Lista(m_Indices(index)) = value
            End Set
        End Property

        Public ReadOnly Property Count() As Integer Implements ICollection(Of T).Count, ICollection.Count
            Get
                Return m_Indices.Count
            End Get
        End Property

        Public Function IndexOf(ByVal item As T) As Integer Implements IList(Of T).IndexOf
            Return m_Indices.IndexOf(m_Lista.IndexOf(item))
        End Function

        Public Function Contains(ByVal item As T) As Boolean Implements ICollection(Of T).Contains
            Return m_Lista.Contains(item)
        End Function

        Public Sub Add(ByVal item As T) Implements ICollection(Of T).Add
            m_Lista.Add(item)
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal item As T) Implements IList(Of T).Insert
            m_Lista.Add(item)
        End Sub

        Public Function Remove(ByVal item As T) As Boolean Implements ICollection(Of T).Remove
            Return m_Lista.Remove(item)
        End Function

        Public Sub RemoveAt(ByVal index As Integer) Implements IList(Of T).RemoveAt, IList.RemoveAt
            m_Lista.RemoveAt(m_Indices(index))
        End Sub

        Public Sub Clear() Implements ICollection(Of T).Clear, IList.Clear
            m_Lista.Clear()
        End Sub

        Public ReadOnly Property IsReadOnly() As Boolean Implements ICollection(Of T).IsReadOnly, IList.IsReadOnly
            Get
                Return m_Lista.IsReadOnly
            End Get
        End Property

        Public Sub CopyTo(ByVal array() As T, ByVal arrayIndex As Integer) Implements ICollection(Of T).CopyTo
            For i As Integer = 0 To Count - 1
                array(arrayIndex + i) = Me(i)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return m_Indices.Select(Function(i) m_Lista(i)).GetEnumerator
        End Function

        Private Function GetEnumeratorObjeto() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
#End Region

#Region " IList, IBindingList "
        Private Property ItemObjeto(ByVal index As Integer) As Object Implements IList.Item
            Get
                Return Me(index)
            End Get
            Set(ByVal value As Object)
                Me(index) = DirectCast(value, T)
            End Set
        End Property

        Private Function AddObjeto(ByVal value As Object) As Integer Implements IList.Add
            Add(DirectCast(value, T))
            Return IndexOf(DirectCast(value, T))
        End Function

        Private Function ContainsObjeto(ByVal value As Object) As Boolean Implements IList.Contains
            Return TypeOf value Is T AndAlso Contains(DirectCast(value, T))
        End Function

        Private Function IndexOfObjeto(ByVal value As Object) As Integer Implements IList.IndexOf
            If Not TypeOf value Is T Then Return -1
            Return IndexOf(DirectCast(value, T))
        End Function

        Private Sub InsertObjeto(ByVal index As Integer, ByVal value As Object) Implements IList.Insert
            Insert(index, DirectCast(value, T))
        End Sub

        Private Sub RemoveObjeto(ByVal value As Object) Implements IList.Remove
            If TypeOf value Is T Then Remove(DirectCast(value, T))
        End Sub

        Private ReadOnly Property IsFixedSize() As Boolean Implements IList.IsFixedSize
            Get
                Return False
            End Get
        End Property

        Private Sub CopyToObjeto(ByVal array As Array, ByVal index As Integer) Implements ICollection.CopyTo
            For i As Integer = 0 To Count - 1
                array.SetValue(Me(i), index + i)
            Next
        End Sub

        Private ReadOnly Property IsSynchronized() As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property SyncRoot() As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property

        Private Function AddNew() As Object Implements IBindingList.AddNew
            Return DirectCast(m_Lista, IBindingList).AddNew
        End Function

        Private ReadOnly Property AllowNew() As Boolean Implements IBindingList.AllowNew
            Get
                Dim origen As IBindingList = TryCast(m_Lista, IBindingList)
                Return origen IsNot Nothing AndAlso origen.AllowNew
            End Get
        End Property

        Private ReadOnly Property AllowEdit() As Boolean Implements IBindingList.AllowEdit
            Get
                Dim origen As IBindingList = TryCast(m_Lista, IBindingList)
                Return origen Is Nothing OrElse origen.AllowEdit
            End Get
        End Property

        Private ReadOnly Property AllowRemove() As Boolean Implements IBindingList.AllowRemove
            Get
                Dim origen As IBindingList = TryCast(m_Lista, IBindingList)
                Return origen IsNot Nothing AndAlso origen.AllowRemove
            End Get
        End Property

        Public ReadOnly Property IsSorted() As Boolean Implements IBindingList.IsSorted
            Get
                Return m_Propiedad IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property SortDirection() As ListSortDirection Implements IBindingList.SortDirection
            Get
                Return m_Direccion
            End Get
        End Property

        Public ReadOnly Property SortProperty() As PropertyDescriptor Implements IBindingList.SortProperty
            Get
                Return m_Propiedad
            End Get
        End Property

        Private ReadOnly Property SupportsChangeNotification() As Boolean Implements IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property

        Private ReadOnly Property SupportsSearching() As Boolean Implements IBindingList.SupportsSearching
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property SupportsSorting() As Boolean Implements IBindingList.SupportsSorting
            Get
                Return True
            End Get
        End Property

        Private Sub AddIndex(ByVal [property] As PropertyDescriptor) Implements IBindingList.AddIndex
        End Sub

        Private Sub RemoveIndex(ByVal [property] As PropertyDescriptor) Implements IBindingList.RemoveIndex
        End Sub

        Private Function Find(ByVal [property] As PropertyDescriptor, ByVal key As Object) As Integer Implements IBindingList.Find
            Throw New NotSupportedException()
        End Function
#End Region

    End Class

End Namespace
