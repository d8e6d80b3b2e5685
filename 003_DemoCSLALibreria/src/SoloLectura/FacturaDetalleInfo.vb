' Holds one invoice line read from a row of the detail query. FacturaDetalleInfoList calls
' GetFacturaDetalleInfo for each reader row. Fetch copies the columns, and the Producto property
' joins code and description when it is read.
Imports Csla
Imports Csla.Data
Imports Csla.Tools

Namespace SoloLectura

<Serializable()> _
Public Class FacturaDetalleInfo
    Inherits ReadOnlyBase(Of FacturaDetalleInfo)

#Region " Propiedades "

    Private m_IdFacturaDetalle As String = String.Empty
    Public ReadOnly Property IdFacturaDetalle() As String
        Get
            ' With True as the second argument, CanReadProperty throws when the current user may
            ' not read the property.
            CanReadProperty("IdFacturaDetalle", True)
            Return m_IdFacturaDetalle
        End Get
    End Property

    ''' <summary>
    ''' Backing field for Producto. Fetch never sets it; it is rebuilt on each read of the property.
    ''' </summary>
    Private m_Producto As String = String.Empty
    Private m_Codigo As String = String.Empty
    Public ReadOnly Property Codigo() As String
        Get
            CanReadProperty("Codigo", True)
            Return m_Codigo
        End Get
    End Property

    Private m_Descripcion As String = String.Empty
    Public ReadOnly Property Descripcion() As String
        Get
            CanReadProperty("Descripcion", True)
            Return m_Descripcion
        End Get
    End Property

    Public ReadOnly Property Producto() As String
        Get
            CanReadProperty("Producto", True)
            ' Recomputed on each read, so it follows the current code and description: "P01" and
            ' "Lápiz" give "P01 - Lápiz".
            m_Producto = m_Codigo & " - " & m_Descripcion
            Return m_Producto
        End Get
    End Property

    Private m_Cantidad As System.Int32
    Public ReadOnly Property Cantidad() As System.Int32
        Get
            CanReadProperty("Cantidad", True)
            Return m_Cantidad
        End Get
    End Property

    Private m_PrecioUnitario As Decimal
    Public ReadOnly Property PrecioUnitario() As Decimal
        Get
            CanReadProperty("PrecioUnitario", True)
            Return m_PrecioUnitario
        End Get
    End Property

    Private m_Total As Decimal
    Public ReadOnly Property Total() As Decimal
        Get
            CanReadProperty("Total", True)
            Return m_Total
        End Get
    End Property

#End Region

#Region " Objeto Id "

    ''' <summary>
    ''' The detail id is the value CSLA's base class treats as this object's identity.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return m_IdFacturaDetalle
    End Function

#End Region

#Region " Factory Methods "

    Private Sub New()
        ' Prevent direct creation
    End Sub

#End Region

#Region " Llenar Objetos "

    ''' <summary>
    ''' Expects dr already positioned on a row; the caller's loop calls Read, and this method only
    ''' copies columns.
    ''' </summary>
    Friend Shared Function GetFacturaDetalleInfo(ByVal dr As SafeDataReader) As FacturaDetalleInfo
        Dim returnValue As New FacturaDetalleInfo

        returnValue.Fetch(dr)

        Return returnValue
    End Function

    Private Sub Fetch(ByVal dr As SafeDataReader)
        ' Supone que SelectCommand trajo los registros a través de un INNER JOIN de FacturaDetalles y Productos
        m_IdFacturaDetalle = dr.GetString("IdFacturaDetalle")
        m_Codigo = dr.GetString("Codigo")
        m_Descripcion = dr.GetString("Descripcion")
        m_Cantidad = dr.GetInt32("Cantidad")
        m_PrecioUnitario = dr.GetDecimal("PrecioUnitario")
        ' Total is taken from the row as is, not computed here from Cantidad and PrecioUnitario.
        m_Total = dr.GetDecimal("Total")
    End Sub

#End Region

End Class

End Namespace
