' Defines an editable root product with code, description and unit price, persisted through the
' CSLA data portal. Callers go through the shared factories, which hand a Criteria holding the
' product id to DataPortal; the portal then runs the matching DataPortal_ method. Creation runs
' locally and asks the nested Correlativo command for the next code number. Fetch, Insert and
' Update open their own connection from CadenaConexion and store it in
' ApplicationContext.LocalContext under "dpConnection", the same key FacturaDetalle reads its
' connection from.
Imports System.Data
Imports Csla
Imports Csla.Data

Namespace Editables
    <Serializable()> Public Class Producto
        Inherits BusinessBase(Of Producto)

#Region " Business Methods "
        ''' <summary>
        ''' m_Descripcion has no initial value, so it stays Nothing until it is set or fetched.
        ''' </summary>
        Private m_IdProducto As String = String.Empty
        Private m_Codigo As Integer
        Private m_Descripcion As String
        Private m_PrecioUnitario As Decimal

        Public Property IdProducto() As String

            Get
                CanReadProperty("IdProducto", True)
                Return m_IdProducto
            End Get
            Set(ByVal value As String)
                CanWriteProperty("IdProducto", True)
                If Not m_IdProducto = value Then
                    m_IdProducto = value
                    PropertyHasChanged("IdProducto")
                End If
            End Set
        End Property

        Public Property Codigo() As Integer
            Get
                CanReadProperty("Codigo", True)
                Return m_Codigo
            End Get
            Set(ByVal value As Integer)
                CanWriteProperty("Codigo", True)
                If Not m_Codigo = value Then
                    m_Codigo = value
                    PropertyHasChanged("Codigo")
                End If
            End Set
        End Property

        Public Property Descripcion() As String
            Get
                CanReadProperty("Descripcion", True)
                Return m_Descripcion
            End Get
            Set(ByVal value As String)
                CanWriteProperty("Descripcion", True)
                If Not m_Descripcion = value Then
                    m_Descripcion = value
                    PropertyHasChanged("Descripcion")
                End If
            End Set
        End Property

        Public Property PrecioUnitario() As Decimal
            Get
                CanReadProperty("PrecioUnitario", True)
                Return m_PrecioUnitario
            End Get
            Set(ByVal value As Decimal)
                CanWriteProperty("PrecioUnitario", True)
                If Not m_PrecioUnitario = value Then
                    m_PrecioUnitario = value
                    PropertyHasChanged("PrecioUnitario")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The Guid string is the object's identity; Codigo is a separate number assigned at
        ''' creation.
        ''' </summary>
        Protected Overrides Function GetIdValue() As Object
            Return m_IdProducto
        End Function

        ''' <summary>
        ''' These rules are evaluated on each PropertyHasChanged call and on the explicit CheckRules
        ''' calls in DataPortal_Create and DataPortal_Fetch.
        ''' </summary>
        Protected Overrides Sub AddBusinessRules()
            'Codigo 
            ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "Codigo")

            'Descripcion 
            ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "Descripcion")

            'Long Codigo
            ValidationRules.AddRule(
                AddressOf Csla.Validation.CommonRules.StringMaxLength, New Csla.Validation.CommonRules.MaxLengthRuleArgs("Codigo", 6))
        End Sub

#End Region

#Region " Criteria "
        ''' <summary>
        ''' Serializable so it can cross the data portal, where it selects which product to fetch or
        ''' delete.
        ''' </summary>
        <Serializable()> _
        Private Class Criteria
            Public Property IdProducto() As String
                Get
                    Return m_IdProducto
                End Get
                Set(ByVal value As String)
                    m_IdProducto = value
                End Set
            End Property
            Private m_IdProducto As String

            Public Sub New(ByVal ProductoId As String)
                m_IdProducto = ProductoId
            End Sub
        End Class
#End Region

#Region " Constructor "
        ''' <summary>
        ''' Private so instances come only from the factories, which let the data portal run the
        ''' DataPortal_ methods.
        ''' </summary>
        Private Sub New()
            ' require use of factory methods
        End Sub
#End Region

#Region " Factory Methods "
        ''' <summary>
        ''' Produces a product with a new Guid and the next code number; no database row exists
        ''' until it is saved.
        ''' </summary>
        Public Shared Function NewProducto() As Producto
            Return DataPortal.Create(Of Producto)()
        End Function

        Public Shared Function GetProducto(ByVal IdProducto As String) As Producto
            Dim crit As New Criteria(IdProducto)
            Return DataPortal.Fetch(Of Producto)(crit)
        End Function

        ''' <summary>
        ''' Deletes by id without loading the object first.
        ''' </summary>
        Public Shared Sub DeleteProducto(ByVal IdProducto As String)
            Dim crit As New Criteria(IdProducto)
            DataPortal.Delete(crit)
        End Sub
#End Region

#Region " Data Access "
        ''' <summary>
        ''' RunLocal keeps creation on the client, although Correlativo still makes its own
        ''' data-portal call to read the next number.
        ''' </summary>
        <RunLocal()> _
        Protected Overloads Sub DataPortal_Create()
            m_IdProducto = Guid.NewGuid.ToString
            m_Codigo = Correlativo.GetCorrelativo.Numero
            ValidationRules.CheckRules()
        End Sub

        ''' <summary>
        ''' Reads a single row for the given id; storing the connection in LocalContext lets code
        ''' running within this call reuse it.
        ''' </summary>
        Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)
            Using dp As New Csla.Tools.FabricaBaseDatos(CadenaConexion)
                dp.ConsultaSQL = My.Resources.uspProductoGet
                ' usamos el método de acceso a datos para obtener un data reader
                Using cn As IDbConnection = dp.GetConnection
                    cn.Open()
                    Using cmd As IDbCommand = cn.CreateCommand
                        ' fill the parameters collection
                        cmd.CommandText = dp.ConsultaSQL
                        cmd.Parameters.Add(dp.SetParameter("@IdProducto", criteria.IdProducto))
                        ApplicationContext.LocalContext("dpConnection") = cn

                        ' load the data
                        Dim dr As New SafeDataReader(cmd.ExecuteReader)
                        ' Only the first row returned is read.
                        dr.Read()
                        m_IdProducto = dr.GetString("IdProducto")
                        m_Codigo = dr.GetInt32("Codigo")
                        m_Descripcion = dr.GetString("Descripcion")
                        m_PrecioUnitario = dr.GetDecimal("PrecioUnitario")
                        dr.Close()
                        ValidationRules.CheckRules()

                    End Using
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Runs inside a TransactionScope, so the insert commits only if the whole portal call
        ''' finishes without an exception.
        ''' </summary>
        <Transactional(TransactionalTypes.TransactionScope)> _
        Protected Overloads Overrides Sub DataPortal_Insert()

            Using dp As New Csla.Tools.FabricaBaseDatos(CadenaConexion)
                dp.ConsultaSQL = My.Resources.uspProductoAdd
                ' usamos el método de acceso a datos para obtener un data reader
                Using cn As IDbConnection = dp.GetConnection
                    cn.Open()
                    Using cmd As IDbCommand = cn.CreateCommand
                        ' fill the parameters collection
                        cmd.CommandText = dp.ConsultaSQL
                        ApplicationContext.LocalContext("dpConnection") = cn
                        DoInsertUpdate(cmd)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' An unchanged product still opens a connection, but no command is sent.
        ''' </summary>
        <Transactional(TransactionalTypes.TransactionScope)> _
        Protected Overloads Overrides Sub DataPortal_Update()
            Using dp As New Csla.Tools.FabricaBaseDatos(CadenaConexion)
                dp.ConsultaSQL = My.Resources.uspProductoUpdate
                ' usamos el método de acceso a datos para obtener un data reader
                Using cn As IDbConnection = dp.GetConnection
                    cn.Open()
                    If Me.IsDirty() Then
                        Using cmd As IDbCommand = cn.CreateCommand
                            ' fill the parameters collection
                            cmd.CommandText = dp.ConsultaSQL
                            ApplicationContext.LocalContext("dpConnection") = cn
                            DoInsertUpdate(cmd)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                End Using
            End Using
        End Sub


        ''' <summary>
        ''' Shared by Insert and Update, which supply only the CommandText, so both statements must
        ''' accept these four parameters.
        ''' </summary>
        Private Sub DoInsertUpdate(ByVal cmd As IDbCommand)
            Using dp As New Csla.Tools.FabricaBaseDatos
                cmd.Parameters.Add(dp.SetParameter("@IdProducto", m_IdProducto))
                cmd.Parameters.Add(dp.SetParameter("@Codigo", m_Codigo))
                cmd.Parameters.Add(dp.SetParameter("@Descripcion", m_Descripcion))
                cmd.Parameters.Add(dp.SetParameter("@PrecioUnitario", m_PrecioUnitario))
            End Using

        End Sub

        ''' <summary>
        ''' Deleting an already loaded object reuses the criteria-based delete with this object's
        ''' own id.
        ''' </summary>
        Protected Overrides Sub DataPortal_DeleteSelf()
            DataPortal_Delete(New Criteria(m_IdProducto))
        End Sub

        ''' <summary>
        ''' Reached both from the DeleteProducto factory and from DataPortal_DeleteSelf, so both
        ''' paths share this transaction setting.
        ''' </summary>
        <Transactional(TransactionalTypes.TransactionScope)> _
        Private Overloads Sub DataPortal_Delete(ByVal criteria As Criteria)
            ' el método de eliminación automático del business base llama a este método de la forma más apropiada
            ' y se crea una transacción en donde los objetos hijos se eliminan también

            ' usamos el método de acceso a datos para obtener una conexión
            Using dp As New Csla.Tools.FabricaBaseDatos(CadenaConexion)
                Using cn As IDbConnection = dp.GetConnection
                    cn.Open()
                    ' eliminar los hijos no es necesario puesto que están cubiertos por la cláusula FK:ON DELETE CASCADE
                    Csla.Tools.BaseDatos.EliminarRegistro(cn.CreateCommand, "Producto", "IdProducto", criteria.IdProducto)
                End Using
            End Using
        End Sub

#End Region

#Region " On Deserialized "
        'Esta es la única lógica que se puede ubicar en este método!!!
        ' cualquier código va dentro del método DataPortal_OnDataPortalInvokeComplete
        Protected Overrides Sub OnDeserialized(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' primero deje que se ejecute la implementación base del método
            MyBase.OnDeserialized(context)
        End Sub

#End Region

#Region " Comando Secundario "
        ''' <summary>
        ''' Command object whose only job is to obtain the next product code. Numero is filled
        ''' during execution and read by the caller from the returned instance.
        ''' </summary>
        <Serializable()> _
        Private Class Correlativo
            Inherits CommandBase
            Public Sub New()

            End Sub

            Private m_Numero As Integer
            Public Property Numero() As Integer
                Get
                    Return m_Numero
                End Get
                Set(ByVal value As Integer)
                    m_Numero = value
                End Set
            End Property

            ''' <summary>
            ''' DataPortal.Execute returns the executed command, which is how Numero reaches
            ''' DataPortal_Create.
            ''' </summary>
            Public Shared Function GetCorrelativo() As Correlativo
                Return DataPortal.Execute(Of Correlativo)(New Correlativo)
            End Function

            Protected Overrides Sub DataPortal_Execute()
                Using dp As New Csla.Tools.FabricaBaseDatos(CadenaConexion)

                    ' usamos el método de acceso a datos para obtener un data reader
                    Using cn As IDbConnection = dp.GetConnection
                        cn.Open()
                        Using cmd As IDbCommand = cn.CreateCommand
                            ' cargamos el items seleccionado
                            cmd.CommandText = My.Resources.uspGetCorrelativoProducto
                            ' Starts at 1 so that, when the query yields no value, the product
                            ' gets code 1.
                            Dim Valor As Integer = 1
                            ' The query is executed once for the Nothing check and again to read
                            ' the value, so it runs twice per call.
                            If Not cmd.ExecuteScalar Is Nothing Then
                                Valor = CType(cmd.ExecuteScalar, Integer)
                            End If
                            Numero = Valor
                        End Using
                    End Using
                End Using

            End Sub
        End Class
#End Region

    End Class
End Namespace
