Imports System.Configuration
Imports Csla.Tools

''' <summary>
''' Checks FabricaBaseDatos across providers and EliminarRegistro against the shared test database.
''' The constructor empties the tables before each test, and parallel runs are turned off for the
''' whole assembly, so each test starts from an empty database. Provider cases run through
''' ConRepositorio, which starts a fresh application domain whose configuration carries the chosen
''' Repositorio. The factory there builds its connection and parameter types as if the program had
''' started with that setting.
''' </summary>
Public Class BaseDatosTests

    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub FabricaBaseDatos_EligeElProveedorPorRepositorio()
        Dim casos As New Dictionary(Of String, Type()) From {
            {"SQL", {GetType(SqlClient.SqlConnection), GetType(SqlClient.SqlParameter)}},
            {"DB2", {GetType(IBM.Data.DB2.iSeries.iDB2Connection), GetType(IBM.Data.DB2.iSeries.iDB2Parameter)}},
            {"MySQL", {GetType(MySql.Data.MySqlClient.MySqlConnection), GetType(MySql.Data.MySqlClient.MySqlParameter)}},
            {"PostgreSQL", {GetType(Npgsql.NpgsqlConnection), GetType(Npgsql.NpgsqlParameter)}},
            {"Oracle", {GetType(SqlClient.SqlConnection), GetType(SqlClient.SqlParameter)}}}
        ' Each key is a Repositorio value; its pair gives the connection type and the parameter
        ' type the factory is expected to build for it.
        For Each caso In casos
            ' The lambda runs inside the other application domain and returns only strings, so the
            ' result can come back across the domain boundary.
            Dim tipos() As String = ConRepositorio(caso.Key, Function()
                                                                 Using bd As New FabricaBaseDatos("")
                                                                     Dim parametro As IDataParameter = bd.SetParameter("@Valor", 5)
                                                                     Return New String() {bd.GetConnection.GetType.FullName, parametro.GetType.FullName, parametro.ParameterName, CStr(parametro.Value)}
                                                                 End Using
                                                             End Function)
            ' Besides the types, the parameter must keep the name and value given to SetParameter;
            ' the value 5 comes back as "5" through CStr.
            Assert.Equal(New String() {caso.Value(0).FullName, caso.Value(1).FullName, "@Valor", "5"}, tipos)
        Next
    End Sub

    <Fact>
    Public Sub ExecuteDataTable_DevuelveFilasDeMariaDB()
        Ejecuta("INSERT INTO Clientes (IdCliente, Nombres) VALUES ('c1', 'Ana'), ('c2', 'Luis')")
        Using bd As New FabricaBaseDatos(CadenaMariaDB)
            bd.ConsultaSQL = "SELECT Nombres FROM Clientes ORDER BY Nombres"
            Dim tabla As DataTable = bd.ExecuteDataTable
            Assert.Equal(2, tabla.Rows.Count)
            ' ORDER BY Nombres puts Ana first and Luis second, so row 1 is Luis.
            Assert.Equal("Luis", tabla.Rows(1)("Nombres"))
            Assert.Equal(1, bd.ExecuteDataSet.Tables.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ExecuteDataTable_DevuelveFilasDePostgreSQL()
        ' The query builds its rows from VALUES, so it needs no table in the PostgreSQL database.
        Dim tabla As DataTable = ConRepositorio("PostgreSQL", Function()
                                                                  Using bd As New FabricaBaseDatos(ConfigurationManager.ConnectionStrings("PostgreSQL").ConnectionString)
                                                                      bd.ConsultaSQL = "SELECT * FROM (VALUES (1, 'uno'), (2, 'dos')) AS t (id, nombre) ORDER BY id"
                                                                      Return bd.ExecuteDataTable
                                                                  End Using
                                                              End Function)
        Assert.Equal(2, tabla.Rows.Count)
        Assert.Equal("dos", tabla.Rows(1)("nombre"))
    End Sub

    <Fact>
    Public Sub EliminarRegistro_BorraLaFilaYFallaSinFila()
        Ejecuta("INSERT INTO Clientes (IdCliente, Nombres) VALUES ('c1', 'Ana'), ('c2', 'Luis')")
        Using bd As New FabricaBaseDatos(CadenaMariaDB)
            Dim cn As IDbConnection = bd.GetConnection
            cn.Open()
            BaseDatos.EliminarRegistro(cn.CreateCommand, "Clientes", "IdCliente", "c1")
            ' EliminarRegistro is expected to close the connection it was given once the row is
            ' deleted.
            Assert.Equal(ConnectionState.Closed, cn.State)
        End Using
        Assert.Equal("Luis", Ejecuta("SELECT Nombres FROM Clientes"))

        Using bd As New FabricaBaseDatos(CadenaMariaDB)
            Dim cn As IDbConnection = bd.GetConnection
            cn.Open()
            ' Row c1 is already gone, so this second delete finds no row and is expected to fail
            ' with the database source.
            Dim ex As CslaToolsException = Assert.Throws(Of CslaToolsException)(Sub() BaseDatos.EliminarRegistro(cn.CreateCommand, "Clientes", "IdCliente", "c1"))
            Assert.Equal("Base de Datos", ex.Source)
        End Using
    End Sub

End Class
