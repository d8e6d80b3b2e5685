' Loads a read-only list of customer rows to fill a grid, optionally narrowed by a prefix filter
' on one column. A caller uses one of the shared GetClientesInfoList functions, which pass a
' criteria object to the CSLA DataPortal. The portal then runs the private DataPortal_Fetch. That
' method takes the query text stored in the resources, adds a WHERE clause only when a column name
' is given, and turns each reader row into a ClientesInfo. The nested FiltroCriteria carries the
' column name and the search text through the portal.
Imports Csla
Imports Csla.Data
Imports Csla.Tools

Namespace SoloLectura

''' <summary>
''' Proporciona el listado para llenar el Grid de Clientes
''' </summary>
<Serializable()> _
Public Class ClientesInfoList
    Inherits ReadOnlyListBase(Of ClientesInfoList, ClientesInfo)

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

        ''' <summary>
        ''' Two criteria are equal when column and value both match. VB string "=" treats Nothing
        ''' and an empty string as equal, so a blank criteria equals a default one.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If TypeOf obj Is FiltroCriteria Then
                Dim cri As FiltroCriteria = DirectCast(obj, FiltroCriteria)
                Return cri.Campo = m_Campo AndAlso cri.Valor = m_Valor
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' All instances return the same hash, which stays consistent with Equals; hashed lookups
        ''' then rely on Equals to tell criteria apart.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Return "FiltroCriteria".GetHashCode
        End Function

        Public ReadOnly Property NombreClaseCriterio() As String Implements ICriterio.NombreClaseCriterio
            Get
                Return GetType(FiltroCriteria).Name
            End Get
        End Property

#End Region

    End Class

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Devuelve el listado de Clientes
    ''' </summary>
    Public Shared Function GetClientesInfoList() As ClientesInfoList
        ' The default criteria leaves Campo as Nothing, which VB's <> treats as empty, so the
        ' unfiltered branch runs and every row of the base query is returned.
        Return DataPortal.Fetch(Of ClientesInfoList)(New FiltroCriteria)
    End Function

    ''' <summary>
    ''' Devuelve el listado de Clientes con los criterios de filtro usando una interfaz, que son invocadas por el DataPortal
    ''' </summary>
    Public Shared Function GetClientesInfoList(ByVal Criterio As ICriterio) As ClientesInfoList
        ' The data portal calls the DataPortal_Fetch overload whose parameter type matches
        ' Criterio's runtime type, here ClientesInfoList.FiltroCriteria.
        Return DataPortal.Fetch(Of ClientesInfoList)(Criterio)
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
    ''' Llena el contenido del listado de Clientes
    ''' </summary>
    ''' <param name="crit">Critero usado para filtrar el listado</param>
    Private Overloads Sub DataPortal_Fetch(ByVal crit As FiltroCriteria)
        ' The base list refuses Add while IsReadOnly is True, so the lock is lifted for the fill.
        ' Events are muted so bound grids are not notified once per added row.
        Me.RaiseListChangedEvents = False
        Me.IsReadOnly = False

        Using BDC As FabricaBaseDatos = New FabricaBaseDatos(Modulos.CadenaConexion)
            BDC.ConsultaSQL = My.Resources.uspClientesInfoListGet
            Using cn As IDbConnection = BDC.GetConnection
                cn.Open()

                Using cm As IDbCommand = cn.CreateCommand
                    With New Text.StringBuilder
                        With .Append(BDC.ConsultaSQL)
                            If crit.Campo <> String.Empty Then
                                ' Campo is concatenated into the SQL text, so only word
                                ' characters, dots and square brackets pass, such as "Nombres" or
                                ' "c.[Apellidos]". Spaces, quotes or semicolons throw.
                                If Not Text.RegularExpressions.Regex.IsMatch(crit.Campo, "^[\w\.\[\]]+$") Then
                                    Throw New ArgumentException("Campo de filtro no válido", "Campo")
                                End If
                                .Append(" WHERE ")
                                .Append(crit.Campo)
                                .Append(" LIKE @Valor")
                                cm.CommandText = .ToString
                                ' The trailing % makes LIKE a prefix match: Valor "Gar" becomes
                                ' "Gar%" and matches "García" and "Garzón".
                                cm.Parameters.Add(BDC.SetParameter("@Valor", crit.Valor & "%"))
                            Else
                                cm.CommandText = .ToString
                            End If
                        End With
                        .Length = 0
                    End With

                    Using dr As New SafeDataReader(cm.ExecuteReader)
                        While dr.Read
                            Me.Add(ClientesInfo.GetClientesInfo(dr))
                        End While
                    End Using
                End Using
            End Using
        End Using

        Me.IsReadOnly = True
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class

End Namespace
