Imports System.Configuration
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Helpers shared by the tests: the test database and the Repositorio setting.</summary>
Public Module Comun

    Public ReadOnly Property CadenaMariaDB() As String
        Get
            Return ConfigurationManager.ConnectionStrings("Conexion").ConnectionString
        End Get
    End Property

    ''' <summary>Empties the four tables of the test database.</summary>
    Public Sub VaciaBaseDatos()
        Ejecuta("DELETE FROM FacturaDetalle; DELETE FROM FacturaCabecera; DELETE FROM Producto; DELETE FROM Clientes;")
    End Sub

    Public Function Ejecuta(ByVal sql As String) As Object
        Using cn As New MySqlConnection(CadenaMariaDB)
            cn.Open()
            Using cmd As New MySqlCommand(sql, cn)
                Return cmd.ExecuteScalar
            End Using
        End Using
    End Function

    ''' <summary>Sets the Repositorio setting of the running configuration.</summary>
    Public Sub FijaRepositorio(ByVal valor As String)
        Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        config.AppSettings.Settings("Repositorio").Value = valor
        config.Save(ConfigurationSaveMode.Modified)
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

End Module
