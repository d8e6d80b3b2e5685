' Holds the lines of one invoice as an editable CSLA child list, loading them from a data reader
' and saving them in one pass: deletes first, then inserts and updates. Every list change
' recomputes the parent invoice's SubTotal from the line totals. For that reason the parent
' reference set through SetParent must be present whenever list events are enabled.
Imports Csla
Imports Csla.Data

Namespace Editables
    <Serializable()> _
    Public Class FacturaDetalles
        Inherits BusinessListBase(Of FacturaDetalles, FacturaDetalle)

        ''' <summary>
        ''' Excluded from serialization and undo snapshots, so a deserialized or restored list has
        ''' no parent until SetParent is called again.
        ''' </summary>
        <NonSerialized()> _
        <NotUndoable()> _
        Private m_Parent As FacturaCabecera
        Public ReadOnly Property Parent() As FacturaCabecera
            Get
                Return m_Parent
            End Get
        End Property

        Friend Sub SetParent(ByVal parent As FacturaCabecera)
            m_Parent = parent
        End Sub

#Region " Public Methods "
        ''' <summary>
        ''' Relies on FacturaDetalle.Equals, which compares only IdProducto, so IndexOf finds any
        ''' existing line for the same product. It throws when such a line exists and otherwise
        ''' returns False; it never returns True.
        ''' </summary>
        Public Function CompruebaDuplicados(ByVal IdProducto As String) As Boolean
            Dim det As New FacturaDetalle
            det.IdProducto = IdProducto

            Dim i As Integer = Me.IndexOf(det)
            If i > -1 Then
                Throw New InvalidOperationException("Este producto ya está en la lista")
            Else
                Return False
            End If
        End Function
#End Region

#Region " Factory Methods "
        Friend Shared Function NewFacturaDetalles(ByVal parent As FacturaCabecera) As FacturaDetalles
            Dim col As New FacturaDetalles
            col.SetParent(parent)
            Return col
        End Function

        Friend Shared Function GetFacturaDetalles(ByVal dr As SafeDataReader) As FacturaDetalles
            Dim col As New FacturaDetalles
            col.Fetch(dr)
            Return col
        End Function

        ''' <summary>
        ''' List events are off while the Allow flags are set because those setters can raise
        ''' ListChanged, and the handler would dereference Parent, which is not yet assigned here.
        ''' </summary>
        Protected Friend Sub New()
            MarkAsChild()
            Me.RaiseListChangedEvents = False
            Me.AllowNew = True
            Me.AllowEdit = True
            Me.AllowRemove = True
            Me.RaiseListChangedEvents = True
        End Sub

#End Region

#Region " Data Access "
        ''' <summary>
        ''' Events stay off while rows are added so the SubTotal handler does not run once per row.
        ''' </summary>
        Private Sub Fetch(ByVal dr As SafeDataReader)
            Me.RaiseListChangedEvents = False
            Do While dr.Read()
                ' Llama al método factory para cargar el objeto desde un data reader
                Dim det As FacturaDetalle = FacturaDetalle.GetFacturaDetalle(dr)

                ' Agrega el objeto en la lista
                Me.Add(det)
            Loop
            Me.RaiseListChangedEvents = True
        End Sub

        ''' <summary>
        ''' Deleted lines go first, and DeletedList is cleared so they are not deleted again on a
        ''' later save. The remaining lines are inserted or updated according to IsNew, and events
        ''' are restored in Finally even if a command fails.
        ''' </summary>
        Friend Sub Update(ByVal parent As FacturaCabecera)
            Me.RaiseListChangedEvents = False
            Try
                'Eliminar Registros
                For Each item As FacturaDetalle In DeletedList
                    item.DeleteSelf()
                Next

                'Limpia la lista de objetos Eliminados
                DeletedList.Clear()

                'Agregar/Actualizar Ventas Detalle
                For Each det As FacturaDetalle In Me
                    If det.IsNew Then
                        det.Insert(parent)
                    Else
                        det.Update(parent)
                    End If
                Next
            Finally
                Me.RaiseListChangedEvents = True
            End Try
        End Sub
#End Region

#Region " Eventos "
        ''' <summary>
        ''' Rebuilds SubTotal from zero on every change rather than adjusting it; lines of 7.50 and
        ''' 2.00 give 9.50.
        ''' </summary>
        Private Sub FacturaDetalles_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles Me.ListChanged
            Parent.SubTotal = 0

            For Each det As FacturaDetalle In Me
                Parent.SubTotal += det.Total
            Next
        End Sub
#End Region

    End Class
End Namespace
