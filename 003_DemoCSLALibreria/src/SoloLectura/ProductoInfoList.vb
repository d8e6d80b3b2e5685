' Loads a read-only list of products, optionally narrowed by a prefix filter on one column. The
' shared GetProductoInfoList functions pass a FiltroCriteria to the CSLA DataPortal, which runs
' the private DataPortal_Fetch. That method uses the query stored in the resources, adds a WHERE
' ... like clause when a column is named, and wraps each reader row in a ProductoInfo. The list
' stays locked against changes except while it is being filled.
Imports Csla
Imports Csla.Data
Imports Csla.Tools

Namespace SoloLectura

<Serializable()> _
Public Class ProductoInfoList
    Inherits ReadOnlyListBase(Of ProductoInfoList, ProductoInfo)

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

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If TypeOf obj Is FiltroCriteria Then
                Dim cri As FiltroCriteria = DirectCast(obj, FiltroCriteria)
                ' Equal when column and value both match; VB "=" treats Nothing like an empty
                ' string.
                Return cri.Campo = m_Campo AndAlso cri.Valor = m_Valor
            Else
                Return False
            End If
        End Function

        Public Overrides Function GetHashCode() As Integer
            ' Every instance shares one hash code, so equal criteria always hash alike.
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
    ''' Devuelve el listado de Productos
    ''' </summary>
    Public Shared Function GetProductoInfoList() As ProductoInfoList
        ' The default criteria leaves Campo as Nothing, which VB's <> treats as empty, so all rows
        ' of the base query come back.
        Return DataPortal.Fetch(Of ProductoInfoList)(New FiltroCriteria)
    End Function

    ''' <summary>
    ''' Devuelve el listado de Productos con los criterios de filtro usando una interfaz, que son invocadas por el DataPortal
    ''' </summary>
    Public Shared Function GetProductoInfoList(ByVal Criterio As ICriterio) As ProductoInfoList
        ' The DataPortal calls the DataPortal_Fetch overload matching Criterio's runtime type,
        ' here ProductoInfoList.FiltroCriteria.
        Return DataPortal.Fetch(Of ProductoInfoList)(Criterio)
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
    ''' Llena el contenido del listado de Productos
    ''' </summary>
    ''' <param name="crit">Critero usado para filtrar el listado</param>
    Private Overloads Sub DataPortal_Fetch(ByVal crit As FiltroCriteria)
        ' Add is refused while IsReadOnly is True, so the lock is lifted for the fill. Events are
        ' muted so a bound grid is not refreshed once per row.
        Me.RaiseListChangedEvents = False
        Me.IsReadOnly = False

        Using BDC As FabricaBaseDatos = New FabricaBaseDatos(Modulos.CadenaConexion)
            BDC.ConsultaSQL = My.Resources.uspProductoInfoListGet
            Using cn As IDbConnection = BDC.GetConnection
                cn.Open()

                Using cm As IDbCommand = cn.CreateCommand
                    With New Text.StringBuilder
                        With .Append(BDC.ConsultaSQL)
                            If crit.Campo <> String.Empty Then
                                ' Campo is concatenated into the SQL, so only word characters,
                                ' dots and square brackets are accepted, such as "Codigo" or
                                ' "p.[Descripcion]". Spaces, quotes and semicolons throw.
                                If Not Text.RegularExpressions.Regex.IsMatch(crit.Campo, "^[\w\.\[\]]+$") Then
                                    Throw New ArgumentException("Campo de filtro no válido", "Campo")
                                End If
                                .Append(" WHERE ")
                                .Append(crit.Campo)
                                .Append(" like @Valor")
                                cm.CommandText = .ToString
                                ' The appended % makes LIKE a prefix match: Campo "Descripcion"
                                ' with Valor "Lap" gives "... WHERE Descripcion like @Valor" bound
                                ' to "Lap%".
                                cm.Parameters.Add(BDC.SetParameter("@Valor", crit.Valor & "%"))
                            Else
                                cm.CommandText = .ToString
                            End If
                        End With
                        .Length = 0
                    End With

                    Using dr As New SafeDataReader(cm.ExecuteReader)
                        While dr.Read
                            Me.Add(ProductoInfo.GetProductoInfo(dr))
                        End While
                    End Using
                End Using
            End Using
        End Using

        ' The list is locked again and notifications turned back on only after the reader has been
        ' fully consumed.
        Me.IsReadOnly = True
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class

End Namespace
