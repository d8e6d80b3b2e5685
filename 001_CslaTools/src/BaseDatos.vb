' FabricaBaseDatos picks one ADO.NET provider (SQL Server, DB2 iSeries, MySQL or PostgreSQL) from
' the Repositorio application setting. It then builds connections, parameters and data adapters of
' that provider behind the IDbConnection, IDataParameter and IDataAdapter interfaces. Both
' constructors and each change of CadenaConexion re-read the setting. A caller sets the connection
' string and ConsultaSQL, then calls ExecuteDataSet or ExecuteDataTable, which create a new
' connection on each call. The BaseDatos module uses a short-lived factory only to build a
' parameter of the configured provider while deleting a row through the caller's command.
Imports System.Data
Imports System.Data.SqlClient

Imports System.Reflection
Imports System.Configuration

Imports Csla.Validation

Public Class FabricaBaseDatos : Implements IDisposable
#Region " Variables Locales "
    ''' <summary>
    ''' Provider chosen by GetRepositorio; every Select in the class branches on it, so all objects
    ''' one factory makes belong to the same provider.
    ''' </summary>
    Private REPOSITORIO As RDBMS
    Private disposedValue As Boolean = False        ' To detect redundant calls
    ''' <summary>
    ''' Each GetConnection call replaces this reference, so Dispose releases only the most recent
    ''' connection handed out.
    ''' </summary>
    Private ObjetoConnection As IDbConnection
    Private m_ConsultaSQL As String
    Private m_CadenaConexion As String
#End Region
#Region "Constructor de Clase"
    Public Sub New()
        GetRepositorio()
    End Sub
    Public Sub New(ByVal mConexion As String)
        GetRepositorio()
        m_CadenaConexion = mConexion
    End Sub
#End Region
#Region "Propiedades de Clase"
    Public Property ConsultaSQL() As String
        Get
            Return m_ConsultaSQL
        End Get
        Set(ByVal value As String)
            m_ConsultaSQL = value
        End Set
    End Property
    Public Property CadenaConexion() As String
        Get
            Return m_CadenaConexion
        End Get
        Set(ByVal value As String)
            ' Re-reads the setting so a connection string assigned later is paired with the
            ' provider configured at that moment.
            GetRepositorio()
            m_CadenaConexion = value
        End Set
    End Property
#End Region
    Private Sub GetRepositorio()
        Try
            ' A missing setting yields Nothing, which matches no case and falls to SQL Server, as
            ' does any unrecognised name.
            Dim operador As String = System.Configuration.ConfigurationManager.AppSettings("Repositorio")
            Select Case operador
                Case "SQL"
                    REPOSITORIO = RDBMS.SQLServer
                Case "DB2"
                    REPOSITORIO = RDBMS.DB2
                Case "MySQL"
                    REPOSITORIO = RDBMS.MySQL
                Case "PostgreSQL"
                    REPOSITORIO = RDBMS.PostgreSQL
                Case Else
                    REPOSITORIO = RDBMS.SQLServer
            End Select

        Catch ex As System.Exception
            ' Any failure while reading configuration surfaces as a CslaToolsException in the
            ' database category, and the original exception is not attached.
            Throw New CslaToolsException(My.Resources.msgSinRepositorio, CslaToolsException.TipoDeExcepcion.BaseDeDatos)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new, unopened connection of the configured provider from m_CadenaConexion; the
    ''' caller owns it, and it is also remembered in ObjetoConnection.
    ''' </summary>
    Public Function GetConnection() As IDbConnection
        Select Case REPOSITORIO
            Case RDBMS.SQLServer
                ObjetoConnection = New SqlClient.SqlConnection(m_CadenaConexion)
            Case RDBMS.DB2
                ObjetoConnection = New IBM.Data.DB2.iSeries.iDB2Connection(m_CadenaConexion)
            Case RDBMS.MySQL
                ObjetoConnection = New MySql.Data.MySqlClient.MySqlConnection(m_CadenaConexion)
            Case RDBMS.PostgreSQL
                ObjetoConnection = New Npgsql.NpgsqlConnection(m_CadenaConexion)
            Case Else
                ObjetoConnection = New IBM.Data.DB2.iSeries.iDB2Connection(m_CadenaConexion)
        End Select
        Return ObjetoConnection
    End Function
    ''' <summary>
    ''' Wraps the name and value in the provider's own parameter type so it can join a command of
    ''' the same provider; the name is passed unchanged, so any prefix is up to the caller.
    ''' </summary>
    Public Function SetParameter(ByVal NombreParametro As String, ByVal Valor As Object) As IDataParameter
        Dim Parametro As IDataParameter
        Select Case REPOSITORIO
            Case RDBMS.SQLServer
                Parametro = New SqlClient.SqlParameter(NombreParametro, Valor)
            Case RDBMS.DB2
                Parametro = New IBM.Data.DB2.iSeries.iDB2Parameter(NombreParametro, Valor)
            Case RDBMS.MySQL
                Parametro = New MySql.Data.MySqlClient.MySqlParameter(NombreParametro, Valor)
            Case RDBMS.PostgreSQL
                Parametro = New Npgsql.NpgsqlParameter(NombreParametro, Valor)
            Case Else
                Parametro = New IBM.Data.DB2.iSeries.iDB2Parameter(NombreParametro, Valor)
        End Select
        Return Parametro
    End Function
    Public Function ExecuteDataSet() As DataSet
        ' No Open call is made here: the adapter's Fill opens the closed connection and closes it
        ' again, and the Using blocks dispose both objects even when Fill throws.
        Using cn As IDbConnection = GetConnection()
            Using cmd As IDbCommand = cn.CreateCommand
                ' The adapter keeps a reference to cmd, so the connection, type and text assigned
                ' after it is built still apply when Fill runs.
                Dim da As IDataAdapter
                Select Case REPOSITORIO
                    Case RDBMS.SQLServer
                        da = New SqlClient.SqlDataAdapter(cmd)
                    Case RDBMS.DB2
                        da = New IBM.Data.DB2.iSeries.iDB2DataAdapter(cmd)
                    Case RDBMS.MySQL
                        da = New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
                    Case RDBMS.PostgreSQL
                        da = New Npgsql.NpgsqlDataAdapter(cmd)
                    Case Else
                        da = New SqlClient.SqlDataAdapter(cmd)
                End Select
                cmd.Connection = cn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = m_ConsultaSQL
                Dim ds As DataSet = New DataSet
                da.Fill(ds)
                Return ds
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Returns only the first result set; a query that produces none leaves the DataSet without
    ''' tables, and Tables(0) then throws.
    ''' </summary>
    Public Function ExecuteDataTable() As DataTable
        Return ExecuteDataSet.Tables(0)
    End Function
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue makes repeated calls harmless; the connection is released only on the
        ' explicit Dispose path, not from a finalizer.
        If Not Me.disposedValue Then
            If disposing Then
                If Not (ObjetoConnection Is Nothing) Then
                    ObjetoConnection.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub
#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
Public Module BaseDatos
    Public Sub EliminarRegistro(ByVal cmd As IDbCommand, ByVal Tabla As String, ByVal CampoId As String, ByVal ValorId As String)
        Dim cnx As IDbConnection = cmd.Connection
        Try
            cmd.CommandText = String.Format(My.Resources.uspEliminarRegistro, Tabla, CampoId)
            Using BD As New FabricaBaseDatos
                ' The factory exists only to pick the parameter type of the configured provider;
                ' disposing it touches no connection because it never created one.
                cmd.Parameters.Add(BD.SetParameter("@CAMPOID", ValorId))
            End Using
            Dim registro As Integer = cmd.ExecuteNonQuery
            ' Zero affected rows means no row had that key, and this is reported as an exception
            ' rather than passing silently.
            If registro = 0 Then
                Throw New CslaToolsException(My.Resources.uspExistenciaRegistro, CslaToolsException.TipoDeExcepcion.BaseDeDatos)
            End If
        Finally
            ' The command's connection is disposed on success and on failure, so the caller cannot
            ' reuse it after this call.
            If Not cnx Is Nothing Then
                cnx.Dispose()
            End If
        End Try
    End Sub
End Module
