' Stand-in for IBM's iSeries ADO.NET provider (IBM.Data.DB2.iSeries), which no registry serves.
' It gives FabricaBaseDatos the connection, parameter and adapter types of its DB2 branch on
' System.Data.Common's base classes; there is no IBM i host here, so opening a connection fails.
Imports System.Data.Common

Namespace IBM.Data.DB2.iSeries

    Public Class iDB2Connection : Inherits DbConnection
        Private m_CadenaConexion As String
        Private m_Estado As ConnectionState = ConnectionState.Closed

        Public Sub New(ByVal connectionString As String)
            m_CadenaConexion = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return m_CadenaConexion
            End Get
            Set(ByVal value As String)
                m_CadenaConexion = value
            End Set
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return m_Estado
            End Get
        End Property

        ''' <summary>
        ''' Open always throws here and State never becomes Open, whereas IBM's iDB2Connection opens
        ''' a session with the IBM i host named in the connection string.
        ''' </summary>
        Public Overrides Sub Open()
            Throw New InvalidOperationException("No hay ningún servidor DB2 (IBM i) accesible desde esta máquina.")
        End Sub

        Public Overrides Sub Close()
            m_Estado = ConnectionState.Closed
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New InvalidOperationException("La conexión DB2 no está abierta.")
        End Function

        ''' <summary>
        ''' Creating a command always throws here, whereas an ADO.NET provider's CreateCommand
        ''' returns a command tied to the connection even while the connection is closed.
        ''' </summary>
        Protected Overrides Function CreateDbCommand() As DbCommand
            Throw New InvalidOperationException("La conexión DB2 no está abierta.")
        End Function
    End Class

    Public Class iDB2Parameter : Inherits DbParameter
        Private m_Nombre As String
        Private m_Valor As Object

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            m_Nombre = parameterName
            m_Valor = value
        End Sub

        Public Overrides Property DbType() As DbType = DbType.Object
        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumn() As String = String.Empty
        Public Overrides Property SourceColumnNullMapping() As Boolean

        Public Overrides Property ParameterName() As String
            Get
                Return m_Nombre
            End Get
            Set(ByVal value As String)
                m_Nombre = value
            End Set
        End Property

        Public Overrides Property Value() As Object
            Get
                Return m_Valor
            End Get
            Set(ByVal value As Object)
                m_Valor = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class iDB2DataAdapter : Inherits DbDataAdapter
        Public Sub New(ByVal selectCommand As IDbCommand)
            CType(Me, IDbDataAdapter).SelectCommand = selectCommand
        End Sub
    End Class

End Namespace
