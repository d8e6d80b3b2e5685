' Reads the connection string named Conexion from the application's configuration.
Imports System.Configuration

Friend Module Modulos
    Public ReadOnly Property CadenaConexion() As String
        Get
            Return ConfigurationManager.ConnectionStrings("Conexion").ConnectionString
        End Get
    End Property
End Module
