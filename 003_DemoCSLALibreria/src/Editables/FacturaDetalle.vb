' Represents one invoice line as an editable CSLA child object. It holds product, quantity and
' unit price, derives a display label and a line total, and validates them. Instances are created
' either empty through the public constructor or from a data-reader row through GetFacturaDetalle,
' which marks them old. The owning list saves each line by calling Insert, Update or DeleteSelf.
' These take the open connection from ApplicationContext.LocalContext under "dpConnection", so the
' caller must store it there first, and Insert and Update hand the parent invoice id to
' DoInsertUpdate through the "IdPadre" LocalContext entry.
Imports System.Data
Imports Csla
Imports Csla.Data

Namespace Editables
    <Serializable()> _
    Public Class FacturaDetalle
        Inherits BusinessBase(Of FacturaDetalle)

        ''' <summary>
        ''' Backing fields for the properties; m_Producto and m_Total hold values that their getters
        ''' recompute on every read.
        ''' </summary>
        Private m_IdFacturaDetalle As String = String.Empty
        Private m_Producto As String = String.Empty
        Private m_Codigo As String = String.Empty
        Private m_Descripcion As String = String.Empty
        Private m_IdProducto As String = String.Empty
        Private m_Cantidad As Integer
        Private m_PrecioUnitario As Decimal
        Private m_Total As Decimal

        Public Property IdFacturaDetalle() As String
            Get
                Me.CanReadProperty("IdFacturaDetalle", True)
                Return m_IdFacturaDetalle
            End Get
            Set(ByVal value As String)
                Me.CanWriteProperty("IdFacturaDetalle", True)
                If m_IdFacturaDetalle <> value Then
                    m_IdFacturaDetalle = value
                    Me.PropertyHasChanged("IdFacturaDetalle")
                End If
            End Set
        End Property

        Public Property IdProducto() As String
            Get
                Me.CanReadProperty("IdProducto", True)
                Return m_IdProducto
            End Get
            Set(ByVal value As String)
                Me.CanWriteProperty("IdProducto", True)
                If m_IdProducto <> value Then
                    m_IdProducto = value
                    Me.PropertyHasChanged("IdProducto")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The getter rebuilds the label from Codigo and Descripcion each time, so a value given to
        ''' the setter is replaced on the next read. For example, Codigo "A01" with Descripcion
        ''' "Pen" yields "A01 - Pen", and an empty Codigo yields an empty label whatever Descripcion
        ''' holds.
        ''' </summary>
        Public Property Producto() As String
            Get
                Me.CanReadProperty("Producto", True)
                If Not m_Codigo = String.Empty Then
                    m_Producto = String.Concat(m_Codigo, " - ", m_Descripcion)
                Else
                    m_Producto = String.Empty
                End If
                Return m_Producto
            End Get
            Set(ByVal value As String)
                m_Producto = value
            End Set
        End Property

        ''' <summary>
        ''' Codigo and Descripcion are write-only inputs to Producto, so each change also signals
        ''' Producto, which refreshes bindings and the StringRequired rule attached to Producto.
        ''' </summary>
        Public WriteOnly Property Codigo() As String
            Set(ByVal value As String)
                Me.CanWriteProperty("Codigo", True)
                If m_Codigo <> value Then
                    m_Codigo = value
                    Me.PropertyHasChanged("Codigo")
                    Me.PropertyHasChanged("Producto")
                End If
            End Set
        End Property

        Public WriteOnly Property Descripcion() As String
            Set(ByVal value As String)
                Me.CanWriteProperty("Descripcion", True)
                If m_Descripcion <> value Then
                    m_Descripcion = value
                    Me.PropertyHasChanged("Descripcion")
                    Me.PropertyHasChanged("Producto")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Changing quantity or unit price also raises a change for Total, because Total is derived
        ''' and has no setter of its own to announce it.
        ''' </summary>
        Public Property Cantidad() As Integer
            Get
                Me.CanReadProperty("Cantidad", True)
                Return m_Cantidad
            End Get
            Set(ByVal value As Integer)
                Me.CanWriteProperty("Cantidad", True)
                If m_Cantidad <> value Then
                    m_Cantidad = value
                    Me.PropertyHasChanged("Cantidad")
                    Me.PropertyHasChanged("Total")
                End If
            End Set
        End Property

        Public Property PrecioUnitario() As Decimal
            Get
                Me.CanReadProperty("PrecioUnitario", True)
                Return m_PrecioUnitario
            End Get
            Set(ByVal value As Decimal)
                Me.CanWriteProperty("PrecioUnitario", True)
                If m_PrecioUnitario <> value Then
                    m_PrecioUnitario = value
                    Me.PropertyHasChanged("PrecioUnitario")
                    Me.PropertyHasChanged("Total")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Computed on each read as Cantidad times PrecioUnitario, e.g. 3 × 2.50 = 7.50. The
        ''' m_Total value loaded by Fetch is overwritten the first time this is read.
        ''' </summary>
        Public ReadOnly Property Total() As Decimal
            Get
                Me.CanReadProperty("Total", True)
                m_Total = m_Cantidad * m_PrecioUnitario
                Return m_Total
            End Get
        End Property

        ''' <summary>
        ''' Two lines are equal when their IdProducto values match, whatever their IdFacturaDetalle,
        ''' and FacturaDetalles.CompruebaDuplicados relies on this through IndexOf. An argument of
        ''' any other type falls through to the function's default return of False.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If TypeOf obj Is FacturaDetalle Then
                Dim det As FacturaDetalle = CType(obj, FacturaDetalle)
                If Not det.IdProducto.Equals(m_IdProducto) Then
                    Return False
                Else
                    Return True
                End If
            End If
        End Function

        ''' <summary>
        ''' The Guid assigned in the constructor, or the id loaded by Fetch, identifies the object
        ''' to CSLA, so each line has a distinct id even before it is saved.
        ''' </summary>
        Protected Overrides Function GetIdValue() As Object
            Return m_IdFacturaDetalle
        End Function

        ''' <summary>
        ''' A new line breaks the Producto and PrecioUnitario rules until a code and a price of at
        ''' least 1 are set; Cantidad starts at 1, so its rule passes from the start.
        ''' </summary>
        Protected Overrides Sub AddBusinessRules()
            'Producto
            ValidationRules.AddRule( _
                AddressOf Csla.Validation.CommonRules.StringRequired, "Producto")

            'Cantidad
            ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.MinValue(Of Integer), _
                New Csla.Validation.CommonRules.MinValueRuleArgs(Of Integer)("Cantidad", 1))

            'Precio
            ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.MinValue(Of Decimal), _
                New Csla.Validation.CommonRules.MinValueRuleArgs(Of Decimal)("PrecioUnitario", Decimal.One))
        End Sub

#Region " Constructor "
        ''' <summary>
        ''' Generates a Guid key up front so the row can be inserted with its own id. It marks the
        ''' object as a child so it is saved only through its parent list, and runs every rule so
        ''' broken rules are visible at once.
        ''' </summary>
        Public Sub New()
            m_IdFacturaDetalle = Guid.NewGuid.ToString
            m_Cantidad = 1
            MarkAsChild()
            ValidationRules.CheckRules()
        End Sub
#End Region

#Region " Factory Methods "
        ''' <summary>
        ''' Loads one row, after which MarkOld clears the new and dirty state so a later save takes
        ''' the Update path instead of Insert. Rules are then rechecked against the loaded values,
        ''' and the Guid made by the constructor is replaced by the stored id.
        ''' </summary>
        Public Shared Function GetFacturaDetalle(ByVal dr As SafeDataReader) As FacturaDetalle
            Dim detalle As New FacturaDetalle()
            detalle.Fetch(dr)
            detalle.MarkOld()
            detalle.ValidationRules.CheckRules()
            Return detalle
        End Function

#End Region

#Region " Data Access "
        ''' <summary>
        ''' Reads only the current row; advancing the reader is the caller's job.
        ''' </summary>
        Private Sub Fetch(ByVal dr As SafeDataReader)
            m_IdFacturaDetalle = dr.GetString("IdFacturaDetalle")
            m_IdProducto = dr.GetString("IdProducto")
            m_Codigo = dr.GetString("Codigo")
            m_Descripcion = dr.GetString("Descripcion")
            m_Cantidad = dr.GetInt32("Cantidad")
            m_PrecioUnitario = dr.GetDecimal("PrecioUnitario")
            m_Total = dr.GetDecimal("Total")
        End Sub

        Friend Sub DeleteSelf()
            Dim cn As IDbConnection = DirectCast(ApplicationContext.LocalContext("dpConnection"), IDbConnection)
            Using cmd As IDbCommand = cn.CreateCommand
                ' A line that was never inserted has no row to delete, so nothing is executed for
                ' it.
                If Not Me.IsNew Then
                    cmd.CommandText = My.Resources.uspFacturaDetalleDelete
                    Using dp As New Csla.Tools.FabricaBaseDatos
                        cmd.Parameters.Add(dp.SetParameter("@IdFacturaDetalle", m_IdFacturaDetalle))
                    End Using
                    cmd.ExecuteNonQuery()
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Does nothing for an unchanged line. The parent id goes into LocalContext before
        ''' DoInsertUpdate because that is where the parameter is read from, and MarkOld afterward
        ''' clears IsDirty so the same values are not resent on the next save.
        ''' </summary>
        Friend Sub Update(ByVal parent As FacturaCabecera)
            If Me.IsDirty Then
                Dim cn As IDbConnection = DirectCast(ApplicationContext.LocalContext("dpConnection"), IDbConnection)
                Using cmd As IDbCommand = cn.CreateCommand
                    cmd.CommandText = My.Resources.uspFacturaDetalleUpdate
                    ApplicationContext.LocalContext("IdPadre") = parent.IdFacturaCabecera
                    DoInsertUpdate(cmd)
                    cmd.ExecuteNonQuery()
                    MarkOld()
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Executes unconditionally, since the parent list calls this only for lines whose IsNew is
        ''' True; MarkOld then moves them to the Update path.
        ''' </summary>
        Friend Sub Insert(ByVal parent As FacturaCabecera)
            Dim cn As IDbConnection = DirectCast(ApplicationContext.LocalContext("dpConnection"), IDbConnection)
            Using cmd As IDbCommand = cn.CreateCommand
                cmd.CommandText = My.Resources.uspFacturaDetalleAdd
                ApplicationContext.LocalContext("IdPadre") = parent.IdFacturaCabecera
                DoInsertUpdate(cmd)
                cmd.ExecuteNonQuery()
                MarkOld()
            End Using
        End Sub

        Private Sub DoInsertUpdate(ByVal cmd As IDbCommand)
            Using dp As New Csla.Tools.FabricaBaseDatos
                cmd.Parameters.Add(dp.SetParameter("@IdFacturaDetalle", m_IdFacturaDetalle))
                cmd.Parameters.Add(dp.SetParameter("@IdFacturaCabecera", CStr(ApplicationContext.LocalContext("IdPadre"))))
                cmd.Parameters.Add(dp.SetParameter("@IdProducto", m_IdProducto))
                cmd.Parameters.Add(dp.SetParameter("@Cantidad", m_Cantidad))
                cmd.Parameters.Add(dp.SetParameter("@PrecioUnitario", m_PrecioUnitario))
                cmd.Parameters.Add(dp.SetParameter("@Total", Total))
            End Using
        End Sub
#End Region

    End Class
End Namespace
