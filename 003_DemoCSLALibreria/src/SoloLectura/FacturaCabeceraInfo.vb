' Holds one invoice header read from a data reader, together with its line items.
' FacturaCabeceraInfoList creates it through GetFacturaCabeceraInfo while it walks its reader.
' Fetch copies the columns and then starts a separate fetch of this invoice's detail list, so each
' header built costs one extra query.
Imports Csla
Imports Csla.Data
Imports Csla.Tools

Namespace SoloLectura

<Serializable()> _
Public Class FacturaCabeceraInfo
    Inherits ReadOnlyBase(Of FacturaCabeceraInfo)

#Region " Propiedades "

    Private m_IdFactura As String = String.Empty
    Public ReadOnly Property IdFactura() As String
        Get
            ' With True as the second argument, CanReadProperty throws when the current user may
            ' not read the property.
            CanReadProperty("IdFactura", True)
            Return m_IdFactura
        End Get
    End Property

    Private m_Cliente As String = String.Empty
    Public ReadOnly Property Cliente() As String
        Get
            CanReadProperty("Cliente", True)
            Return m_Cliente
        End Get
    End Property

    Private m_Fecha As String = String.Empty
    Public ReadOnly Property Fecha() As String
        Get
            CanReadProperty("Fecha", True)
            Return m_Fecha
        End Get
    End Property

    Private m_SubTotal As Decimal
    Public ReadOnly Property SubTotal() As Decimal
        Get
            CanReadProperty("SubTotal", True)
            Return m_SubTotal
        End Get
    End Property

    Private m_Impuesto As Decimal
    Public ReadOnly Property Impuesto() As Decimal
        Get
            CanReadProperty("Impuesto", True)
            Return m_Impuesto
        End Get
    End Property

    Private m_Total As Decimal
    Public ReadOnly Property Total() As Decimal
        Get
            CanReadProperty("Total", True)
            Return m_Total
        End Get
    End Property

    ''' <summary>
    ''' Set only by Fetch; its getter is the one in this class with no read-permission check.
    ''' </summary>
    Private m_FacturaDetalleInfoList As FacturaDetalleInfoList
    Public ReadOnly Property FacturaDetalleInfoList() As FacturaDetalleInfoList
        Get
            Return m_FacturaDetalleInfoList
        End Get
    End Property

#End Region

#Region " Objeto Id "

    ''' <summary>
    ''' The invoice id is the value CSLA's base class treats as this object's identity.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return m_IdFactura
    End Function

#End Region

#Region " Factory Methods "

    Private Sub New()
        ' Prevent direct creation
    End Sub

#End Region

#Region " Llenar Objetos "

    Friend Shared Function GetFacturaCabeceraInfo(ByVal dr As SafeDataReader) As FacturaCabeceraInfo
        Dim returnValue As New FacturaCabeceraInfo

        returnValue.Fetch(dr)

        Return returnValue
    End Function

    Private Sub Fetch(ByVal dr As SafeDataReader)
        ' Supone que SelectCommand trajo los registros a través de un INNER JOIN entre Facturas y Clientes
        m_IdFactura = dr.GetString("IdFacturaCabecera")
        ' Two spaces separate the names: "Ana" and "Pérez" become "Ana  Pérez".
        m_Cliente = dr.GetString("Nombres") & "  " & dr.GetString("Apellidos")
        ' The date arrives as an integer column and is kept as text already formatted by
        ' FechaHora.FormatoDate.
        m_Fecha = FechaHora.FormatoDate(dr.GetInt32("Fecha"), TipoValor.Fecha)
        m_SubTotal = dr.GetDecimal("SubTotal")
        m_Impuesto = dr.GetDecimal("Impuestos")
        m_Total = dr.GetDecimal("Total")

        ' Cargar productos de la factura
        Dim filtro As New FacturaDetalleInfoList.FiltroCriteria
        ' The detail fetch runs through its own FabricaBaseDatos while the caller's reader is
        ' still on this row. Campo stays unset, so only the invoice id condition applies.
        filtro.IdCabecera = m_IdFactura
        m_FacturaDetalleInfoList = DemoCSLA.Libreria.SoloLectura.FacturaDetalleInfoList.GetFacturaDetalleInfoList(filtro)
    End Sub

#End Region

End Class

End Namespace
