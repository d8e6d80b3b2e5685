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

    ''' <summary>
    ''' Runs the code in a new application domain whose configuration has the given Repositorio,
    ''' as in a program started with that setting.
    ''' </summary>
    Public Function ConRepositorio(Of T)(ByVal valor As String, ByVal codigo As Func(Of T)) As T
        Dim ruta As String = IO.Path.Combine(IO.Path.GetTempPath, "democsla-" & valor & ".config")
        Dim config As String = IO.File.ReadAllText(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        IO.File.WriteAllText(ruta, config.Replace("key=""Repositorio"" value=""MySQL""", "key=""Repositorio"" value=""" & valor & """"))
        Dim dominio As AppDomain = AppDomain.CreateDomain(valor, Nothing, New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = ruta})
        Try
            Dim tipo As Type = GetType(Ejecutor(Of T))
            Return CType(dominio.CreateInstanceAndUnwrap(tipo.Assembly.FullName, tipo.FullName), Ejecutor(Of T)).Ejecuta(codigo)
        Finally
            AppDomain.Unload(dominio)
        End Try
    End Function

    Public Class Ejecutor(Of T) : Inherits MarshalByRefObject
        Public Function Ejecuta(ByVal codigo As Func(Of T)) As T
            Return codigo()
        End Function
    End Class

End Module
