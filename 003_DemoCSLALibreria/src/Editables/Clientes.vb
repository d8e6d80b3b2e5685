' Defines an editable customer business object for the CSLA data portal. The static factory
' methods pass a Criteria holding the customer id to DataPortal, which calls back into the
' matching DataPortal_ method here. Each property setter records a change through
' PropertyHasChanged, which marks the object dirty and re-runs the rules for that property. Save
' later picks DataPortal_Insert, DataPortal_Update or DataPortal_DeleteSelf from that state.
' Insert and Update share DoInsertUpdate, so both bind the same five parameters to their SQL texts
' taken from the project resources.
#Region " Option Strict "
Option Strict On
#End Region

#Region " Imports "
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Csla
Imports Csla.Data
Imports Csla.Serialization
Imports Csla.Validation
Imports Csla.CommandBase
Imports Csla.Server
Imports Csla.Tools
#End Region

#Region " Class Clientes "
Namespace Editables
<Serializable()> _
Public Class Clientes : Inherits Csla.BusinessBase(Of Clientes)

#Region " Business Methods "

#Region " Properties "

    Private m_IdCliente As String = String.Empty
    ''' <summary>
    ''' IdCliente is read and written without the CanReadProperty and CanWriteProperty checks that
    ''' the other properties apply.
    ''' </summary>
    Public Property IdCliente() As String
        Get
            Return Me.m_IdCliente
        End Get
        Set(ByVal value As String)
            If m_IdCliente <> value Then
                m_IdCliente = value
                PropertyHasChanged("IdCliente")
            End If
        End Set
    End Property

    Private m_Nombres As String = String.Empty
    Public Property Nombres() As String
        Get
            ' Passing True makes CanReadProperty throw when the current user may not read the
            ' property, instead of returning False.
            CanReadProperty("Nombres", True)
            Return Me.m_Nombres
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Nombres", True)
            ' Only a real change calls PropertyHasChanged, so assigning the same value leaves
            ' IsDirty untouched.
            If m_Nombres <> value Then
                m_Nombres = value
                PropertyHasChanged("Nombres")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike Nombres, this field starts as Nothing. VB string comparison treats Nothing as equal
    ''' to an empty string, so assigning "" does not fire PropertyHasChanged and the field stays
    ''' Nothing; Correo behaves the same way.
    ''' </summary>
    Private m_Apellidos As String
    Public Property Apellidos() As String
        Get
            CanReadProperty("Apellidos", True)
            Return Me.m_Apellidos
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Apellidos", True)
            If Me.m_Apellidos <> value Then
                m_Apellidos = value
                PropertyHasChanged("Apellidos")
            End If
        End Set
    End Property

    Private m_Correo As String
    Public Property Correo() As String
        Get
            CanReadProperty("Correo", True)
            Return Me.m_Correo
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Correo", True)
            If m_Correo <> value Then
                m_Correo = value
                PropertyHasChanged("Correo")
            End If
        End Set
    End Property

    Private m_Edad As Integer
    Public Property Edad() As Integer
        Get
            CanReadProperty("Edad", True)
            Return Me.m_Edad
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("Edad", True)
            If Not m_Edad = value Then
                m_Edad = value
                PropertyHasChanged("Edad")
            End If
        End Set
    End Property

#End Region

#Region " Validation Rules "

    ''' <summary>
    ''' The identity joins the id and the first name, so "A1" and "Ana" give "A1Ana", and the
    ''' identity changes whenever Nombres is edited.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return m_IdCliente & m_Nombres
    End Function

    ''' <summary>
    ''' Only Nombres has rules: it must be non-empty and at most 100 characters. Apellidos, Correo
    ''' and Edad are not checked.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
        ValidationRules.AddRule(AddressOf CommonRules.StringRequired, "Nombres")
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("Nombres", 100))
    End Sub

#End Region

#Region " Factory Methods "

    Private Sub New()
        'Force use of factory methods
    End Sub

    ''' <summary>
    ''' DataPortal.Create ends in DataPortal_Create below. GetClientes and DeleteClientes reach
    ''' DataPortal_Fetch and DataPortal_Delete in the same way, through a Criteria.
    ''' </summary>
    Public Shared Function NewClientes() As Clientes
        Return DataPortal.Create(Of Clientes)()
    End Function

    Public Shared Function GetClientes(ByVal IdCliente As String) As Clientes
        Return DataPortal.Fetch(Of Clientes)(New Criteria(IdCliente))
    End Function

    Public Shared Sub DeleteClientes(ByVal IdCliente As String)
        DataPortal.Delete(New Criteria(IdCliente))
    End Sub

    ''' <summary>
    ''' RunLocal keeps creation on the client because it needs no database: it assigns a new GUID
    ''' string as the id and a default Correo.
    ''' </summary>
    <RunLocal()> _
    Protected Overloads Sub DataPortal_Create()
        With Me
            .m_IdCliente = System.Guid.NewGuid.ToString
            .m_Correo = "correo@empresa.example"
        End With

        ' Checking rules now makes a new customer invalid from the start, because Nombres is still
        ' empty and StringRequired fails until a name is set.
        ValidationRules.CheckRules()
    End Sub

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)
    
        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            FabricaBD.ConsultaSQL = My.Resources.uspClientesGet
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()
                Using cmd As IDbCommand = conn.CreateCommand
                    cmd.CommandText = FabricaBD.ConsultaSQL
                    cmd.Parameters.Add(FabricaBD.SetParameter("@IdCliente", criteria.IdCliente))
                    ' The open connection is stored in LocalContext under the key "dpConnection".
                    ApplicationContext.LocalContext.Item("dpConnection") = conn

                    With Me
                        ' SafeDataReader returns empty strings and zeros for null columns, so a
                        ' null Apellidos or Edad loads as "" or 0.
                        Dim dr As New SafeDataReader(cmd.ExecuteReader)
                        dr.Read()

                        .m_IdCliente = dr.GetString("IdCliente")
                        .m_Nombres = dr.GetString("Nombres")
                        .m_Apellidos = dr.GetString("Apellidos")
                        .m_Correo = dr.GetString("Correo")
                        .m_Edad = dr.GetInt32("Edad")
                        dr.Close()
                    End With

                    ' Rules are re-run on the loaded values, so a stored row with an empty or
                    ' over-long Nombres comes back invalid.
                    ValidationRules.CheckRules()
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' TransactionScope wraps this call in a System.Transactions transaction, so the insert commits
    ''' only if the method returns without an exception.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()

        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            FabricaBD.ConsultaSQL = My.Resources.uspClientesAdd
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()
                Using cmd As IDbCommand = conn.CreateCommand
                    cmd.CommandText = FabricaBD.ConsultaSQL
                    ApplicationContext.LocalContext.Item("dpConnection") = conn

                    DoInsertUpdate(cmd)

                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Using

    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()
        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            FabricaBD.ConsultaSQL = My.Resources.uspClientesUpdate
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()
                ' The connection is opened even when nothing changed, but the update statement
                ' only runs for a dirty object.
                If MyBase.IsDirty Then
                    Using cmd As IDbCommand = conn.CreateCommand
                        cmd.CommandText = FabricaBD.ConsultaSQL
                        ApplicationContext.LocalContext.Item("dpConnection") = conn

                        DoInsertUpdate(cmd)

                        cmd.ExecuteNonQuery()
                    End Using
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Insert and update both use this method to bind the five fields by parameter name, so both
    ''' resource SQL texts must declare the same parameters. The FabricaBaseDatos created without a
    ''' connection string is used here only to build parameters.
    ''' </summary>
    Private Sub DoInsertUpdate(ByVal cmd As IDbCommand)
        With Me
            Using FabricaBD As New Csla.Tools.FabricaBaseDatos()
                cmd.Parameters.Add(FabricaBD.SetParameter("@IdCliente", .m_IdCliente))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Nombres", .m_Nombres))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Apellidos", .m_Apellidos))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Correo", .m_Correo))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Edad", .m_Edad))
            End Using
        End With
    End Sub

    ''' <summary>
    ''' Deleting a loaded object passes its own id into the same criteria path as the shared
    ''' DeleteClientes.
    ''' </summary>
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(m_IdCliente))
    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Private Overloads Sub DataPortal_Delete(ByVal criteria As Criteria)
        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()
                ' A new command on the open connection is passed to BaseDatos.EliminarRegistro,
                ' together with the table name, the key column and the id.
                BaseDatos.EliminarRegistro(conn.CreateCommand, "Clientes", "IdCliente", criteria.IdCliente)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Marked Serializable so it can be sent to a remote data portal; it carries only the id.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        Private m_IdCliente As String
        Public Property IdCliente() As String
            Get
                Return Me.m_IdCliente
            End Get
            Set(ByVal Value As String)
                Me.m_IdCliente = Value
            End Set
        End Property

        Public Sub New(ByVal ClientesId As String)
            m_IdCliente = ClientesId
        End Sub

    End Class

    Protected Overrides Sub OnDeserialized(ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.OnDeserialized(context)
    End Sub

#End Region

#End Region

End Class
End Namespace
#End Region
