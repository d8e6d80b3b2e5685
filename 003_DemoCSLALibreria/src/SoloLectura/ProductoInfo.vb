' Holds one product row (id, code, description and unit price). Fetch copies these from a data
' reader when ProductoInfoList calls GetProductoInfo for each row.
Imports Csla
Imports Csla.Data
Imports Csla.Tools

Namespace SoloLectura

<Serializable()> _
Public Class ProductoInfo
    Inherits ReadOnlyBase(Of ProductoInfo)

#Region " Propiedades "

    Private m_IdProducto As String = String.Empty
    Public ReadOnly Property IdProducto() As String
        Get
            ' With True as the second argument, CanReadProperty throws when the current user may
            ' not read the property.
            CanReadProperty("IdProducto", True)
            Return m_IdProducto
        End Get
    End Property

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

    Private m_PrecioUnitario As Decimal
    Public ReadOnly Property PrecioUnitario() As Decimal
        Get
            CanReadProperty("PrecioUnitario", True)
            Return m_PrecioUnitario
        End Get
    End Property

#End Region

#Region " Objeto Id "

    ''' <summary>
    ''' The product id is the value CSLA's base class treats as this object's identity.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return m_IdProducto
    End Function

#End Region

#Region " Factory Methods "

    Private Sub New()
        ' Prevent direct creation
    End Sub

#End Region

#Region " Llenar Objetos "

    ''' <summary>
    ''' dr must already be on a row; the caller's loop calls Read, and this method only copies
    ''' columns.
    ''' </summary>
    Friend Shared Function GetProductoInfo(ByVal dr As SafeDataReader) As ProductoInfo
        Dim returnValue As New ProductoInfo

        returnValue.Fetch(dr)

        Return returnValue
    End Function

    Private Sub Fetch(ByVal dr As SafeDataReader)
        m_IdProducto = dr.GetString("IdProducto")
        m_Codigo = dr.GetString("Codigo")
        m_Descripcion = dr.GetString("Descripcion")
        m_PrecioUnitario = dr.GetDecimal("PrecioUnitario")
    End Sub

#End Region

End Class

End Namespace
