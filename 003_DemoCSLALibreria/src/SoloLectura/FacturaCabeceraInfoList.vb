' Loads a read-only list of invoice headers, optionally filtered on one column. The shared factory
' functions pass a FiltroCriteria to the CSLA DataPortal, which calls the private
' DataPortal_Fetch. That method extends the stored query with a WHERE clause when a column is
' given and builds one FacturaCabeceraInfo per row. Each of those loads its own detail lines as it
' is built, so a fetch issues one header query plus one detail query per invoice returned. The
' column "Numero" is matched exactly, and any other column by prefix.
Imports Csla
Imports Csla.Data
Imports Csla.Tools

Namespace SoloLectura

<Serializable()> _
Public Class FacturaCabeceraInfoList
    Inherits ReadOnlyListBase(Of FacturaCabeceraInfoList, FacturaCabeceraInfo)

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
        ''' Equality covers both column and value; VB "=" treats Nothing like an empty string.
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
        ''' All instances share one hash code, so equal criteria always hash alike.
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
    ''' Devuelve el listado de Facturas
    ''' </summary>
    Public Shared Function GetFacturaCabeceraInfoList() As FacturaCabeceraInfoList
        ' With the default criteria Campo is Nothing, which VB's <> treats as empty, so the full
        ' base query runs.
        Return DataPortal.Fetch(Of FacturaCabeceraInfoList)(New FiltroCriteria)
    End Function

    ''' <summary>
    ''' Devuelve el listado de Facturas con los criterios de filtro usando una interfaz, que son invocadas por el DataPortal
    ''' </summary>
    Public Shared Function GetFacturaCabeceraInfoList(ByVal Criterio As ICriterio) As FacturaCabeceraInfoList
        ' The DataPortal calls the DataPortal_Fetch overload matching Criterio's runtime type,
        ' here FacturaCabeceraInfoList.FiltroCriteria.
        Return DataPortal.Fetch(Of FacturaCabeceraInfoList)(Criterio)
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
    ''' Llena el contenido del listado de Facturas con los criterios de filtro indicados
    ''' </summary>
    ''' <param name="crit">Critero usado para filtrar el listado</param>
    Private Overloads Sub DataPortal_Fetch(ByVal crit As FiltroCriteria)
        ' Add is refused while IsReadOnly is True, so the lock is lifted for the fill. Events are
        ' muted so bound grids are not refreshed per row.
        Me.RaiseListChangedEvents = False
        Me.IsReadOnly = False

        Using BDC As FabricaBaseDatos = New FabricaBaseDatos(Modulos.CadenaConexion)
            BDC.ConsultaSQL = My.Resources.uspFacturaCabeceraInfoListGet
            Using cn As IDbConnection = BDC.GetConnection
                cn.Open()

                Using cm As IDbCommand = cn.CreateCommand
                    With New Text.StringBuilder
                        With .Append(BDC.ConsultaSQL)
                            If crit.Campo <> String.Empty Then
                                ' Campo is concatenated into the SQL, so only word characters,
                                ' dots and brackets are accepted, such as "Numero" or "c.Nombres".
                                ' Spaces, quotes and semicolons throw.
                                If Not Text.RegularExpressions.Regex.IsMatch(crit.Campo, "^[\w\.\[\]]+$") Then
                                    Throw New ArgumentException("Campo de filtro no válido", "Campo")
                                End If
                                .Append(" WHERE ")
                                .Append(crit.Campo)
                                ' Numero gets an exact comparison: Campo "Numero" with Valor "125"
                                ' gives "... WHERE Numero = @Valor" bound to "125".
                                If crit.Campo = "Numero" Then
                                    .Append(" = ")
                                Else
                                    .Append(" like ")
                                End If
                                .Append("@Valor")
                                cm.CommandText = .ToString
                                ' Must mirror the operator chosen above, because the wildcard is
                                ' added only for LIKE. For example, "Ana" on Nombres becomes
                                ' "Ana%", a prefix match.
                                If crit.Campo = "Numero" Then
                                    cm.Parameters.Add(BDC.SetParameter("@Valor", crit.Valor))
                                Else
                                    cm.Parameters.Add(BDC.SetParameter("@Valor", crit.Valor & "%"))
                                End If
                            Else
                                cm.CommandText = .ToString
                            End If
                        End With
                        .Length = 0
                    End With

                    Using dr As New SafeDataReader(cm.ExecuteReader)
                        While dr.Read
                            Me.Add(FacturaCabeceraInfo.GetFacturaCabeceraInfo(dr))
                        End While
                    End Using
                End Using
            End Using
        End Using

        ' The list is locked again and notifications turned back on only after every header and
        ' its details have been read.
        Me.IsReadOnly = True
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class

End Namespace
