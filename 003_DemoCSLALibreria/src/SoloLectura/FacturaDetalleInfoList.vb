' Loads the read-only line items of one invoice, with an optional extra prefix filter on one
' column. Callers set IdCabecera on a FiltroCriteria and pass it through the CSLA DataPortal to
' the private DataPortal_Fetch; FacturaCabeceraInfo does this while it loads. That method always
' binds @IdFacturaCabecera, adds an AND condition when a column is given, and turns each row into
' a FacturaDetalleInfo.
Imports Csla
Imports Csla.Data
Imports Csla.Tools

Namespace SoloLectura

<Serializable()> _
Public Class FacturaDetalleInfoList
    Inherits ReadOnlyListBase(Of FacturaDetalleInfoList, FacturaDetalleInfo)

#Region " Criterios "

    ''' <summary>
    ''' Criterio simple para buscar un elemento del listado
    ''' </summary>
    <Serializable()> _
    Public Class FiltroCriteria
        Implements ICriterio

#Region " Propiedades "

        Private m_Campo As String
        Public Property Campo() As String Implements ICriterio.Campo
            Get
                Return m_Campo
            End Get
            Set(ByVal value As String)
                m_Campo = value
            End Set
        End Property

        Private m_Valor As String
        Public Property Valor() As String
            Get
                Return m_Valor
            End Get
            Set(ByVal value As String)
                m_Valor = value
            End Set
        End Property

        Private m_IdCabecera As String = String.Empty
        Public Property IdCabecera() As String
            Get
                Return m_IdCabecera
            End Get
            Set(ByVal value As String)
                m_IdCabecera = value
            End Set
        End Property

#End Region

#Region " Constructores "

        Public Sub New()

        End Sub

        Public Sub New(ByVal Campo As String, ByVal Valor As String)
            m_Campo = Campo
            m_Valor = Valor
        End Sub

#End Region

#Region " Interfaz ICriterio "

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If TypeOf obj Is FiltroCriteria Then
                Dim cri As FiltroCriteria = DirectCast(obj, FiltroCriteria)
                ' Unlike the other criteria classes, equality also compares IdCabecera, so
                ' criteria for different invoices are never equal.
                Return cri.Campo = m_Campo AndAlso cri.Valor = m_Valor AndAlso cri.IdCabecera = m_IdCabecera
            Else
                Return False
            End If
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return "FiltroCriteria".GetHashCode
        End Function

        Public ReadOnly Property NombreClaseCriterio() As String Implements ICriterio.NombreClaseCriterio
            Get
                ' Me.GetType gives the runtime type, so a derived class would report its own name.
                ' For FiltroCriteria itself the result is "FiltroCriteria".
                Return Me.GetType.Name
            End Get
        End Property

#End Region

    End Class

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Devuelve el listado de FacturaDetalles
    ''' </summary>
    Public Shared Function GetFacturaDetalleInfoList() As FacturaDetalleInfoList
        ' The default criteria leaves IdCabecera empty, so @IdFacturaCabecera is bound to an empty
        ' string.
        Return DataPortal.Fetch(Of FacturaDetalleInfoList)(New FiltroCriteria)
    End Function

    ''' <summary>
    ''' Devuelve el listado de FacturaDetalles con los criterios de filtro usando una interfaz, que son invocadas por el DataPortal
    ''' </summary>
    Public Shared Function GetFacturaDetalleInfoList(ByVal Criterio As ICriterio) As FacturaDetalleInfoList
        ' The DataPortal calls the DataPortal_Fetch overload matching Criterio's runtime type,
        ' here FacturaDetalleInfoList.FiltroCriteria.
        Return DataPortal.Fetch(Of FacturaDetalleInfoList)(Criterio)
    End Function

#End Region

#Region " Llenar Objetos "

    ''' <summary>
    ''' Constructor que obliga a utilizar el Factory Methods
    ''' </summary>
    Private Sub New()
        ' Prevent direct creation
    End Sub

    ''' <summary>
    ''' Llena el contenido del listado de FacturaDetalles con los criterios de filtro indicados
    ''' </summary>
    ''' <param name="crit">Critero usado para filtrar el listado</param>
    Private Overloads Sub DataPortal_Fetch(ByVal crit As FiltroCriteria)
        ' Add is refused while IsReadOnly is True, so the lock is lifted for the fill and per-row
        ' change events are muted.
        Me.RaiseListChangedEvents = False
        Me.IsReadOnly = False

        Using BDC As FabricaBaseDatos = New FabricaBaseDatos(Modulos.CadenaConexion)
            BDC.ConsultaSQL = My.Resources.uspFacturaDetalleGet
            Using cn As IDbConnection = BDC.GetConnection
                cn.Open()

                Using cm As IDbCommand = cn.CreateCommand
                    With New Text.StringBuilder
                        With .Append(BDC.ConsultaSQL)
                            If crit.Campo <> String.Empty Then
                                ' Campo goes straight into the SQL text, so only word characters,
                                ' dots and brackets pass. Spaces, quotes and semicolons throw.
                                If Not Text.RegularExpressions.Regex.IsMatch(crit.Campo, "^[\w\.\[\]]+$") Then
                                    Throw New ArgumentException("Campo de filtro no válido", "Campo")
                                End If
                                ' The condition is joined with AND rather than WHERE, so the
                                ' stored query text must already end inside a WHERE clause for the
                                ' combined command to parse.
                                .Append(" AND ")
                                .Append(crit.Campo)
                                .Append(" like ")
                                .Append("@Valor ")
                                cm.CommandText = .ToString
                                ' Prefix match: Campo "Codigo" with Valor "P0" adds "AND Codigo
                                ' like @Valor" bound to "P0%".
                                cm.Parameters.Add(BDC.SetParameter("@Valor", crit.Valor & "%"))
                            Else
                                cm.CommandText = .ToString
                            End If
                            ' Placed outside the If, so the invoice condition is bound whether or
                            ' not a column filter was added.
                            cm.Parameters.Add(BDC.SetParameter("@IdFacturaCabecera", crit.IdCabecera))
                        End With
                        .Length = 0
                    End With

                    Using dr As New SafeDataReader(cm.ExecuteReader)
                        While dr.Read
                            Me.Add(FacturaDetalleInfo.GetFacturaDetalleInfo(dr))
                        End While
                    End Using
                End Using
            End Using
        End Using

        ' The list is locked again and events re-enabled once the reader is exhausted.
        Me.IsReadOnly = True
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class

End Namespace
