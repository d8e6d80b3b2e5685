' Represents an invoice header that owns its FacturaDetalles lines and treats header and lines as
' one unit for validity, dirtiness and saving. New headers take their number and series from the
' nested Correlativo command, which reads the highest values already stored. Fetch loads the
' header row and then the lines through the same command. Insert, update and delete each open a
' connection transaction in which the header row and the child list are written before a single
' commit. Impuesto and Total are not stored in step with SubTotal; they are recomputed from it
' whenever they are read.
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
Imports System.ComponentModel
Imports Csla.Serialization
Imports Csla.Validation
Imports Csla.CommandBase
Imports Csla.Server
Imports Csla.Tools
#End Region

#Region " Class FacturaCabecera "
Namespace Editables
<Serializable()> _
Public Class FacturaCabecera : Inherits Csla.BusinessBase(Of FacturaCabecera)

#Region " Business Methods "

    ''' <summary>
    ''' Because the lines are included, Save refuses the invoice when any line is invalid, even if
    ''' the header itself is valid.
    ''' </summary>
    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            Return (MyBase.IsValid AndAlso Me.FacturaDetalles.IsValid)
        End Get
    End Property

    ''' <summary>
    ''' A change only in the lines still makes the invoice dirty, so Save reaches DataPortal_Update.
    ''' That method then writes just the lines, because its own check uses MyBase.IsDirty.
    ''' </summary>
    Public Overrides ReadOnly Property IsDirty() As Boolean
        Get
            Return (MyBase.IsDirty OrElse Me.FacturaDetalles.IsDirty)
        End Get
    End Property

#Region " Properties "

#Region " IdFacturaCabecera "
    Private m_IdFacturaCabecera As String = String.Empty
    Public Property IdFacturaCabecera() As String
        Get
            CanReadProperty("IdFacturaCabecera", True)
            Return Me.m_IdFacturaCabecera
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("IdFacturaCabecera", True)
            If m_IdFacturaCabecera <> Value Then
                m_IdFacturaCabecera = Value
                PropertyHasChanged("IdFacturaCabecera")
            End If
        End Set
    End Property
#End Region

#Region " IdCliente "
    Private m_IdCliente As String = String.Empty
    Public Property IdCliente() As String
        Get
            CanReadProperty("IdCliente", True)
            Return Me.m_IdCliente
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("IdCliente", True)
            If m_IdCliente <> Value Then
                m_IdCliente = Value
                PropertyHasChanged("IdCliente")
            End If
        End Set
    End Property
#End Region

#Region " Cliente "
    Private m_Cliente As String = String.Empty
    ''' <summary>
    ''' Built from the write-only Nombres and Apellidos: "Ana" and "Ruiz" give "Ana Ruiz". An empty
    ''' Nombres gives an empty string even if Apellidos is set.
    ''' </summary>
    Public ReadOnly Property Cliente() As String
        Get
            CanReadProperty("Cliente", True)
            If m_Nombres <> String.Empty Then
                Return m_Nombres & " " & m_Apellidos
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Private m_Nombres As String = String.Empty
    ''' <summary>
    ''' Callers set the name parts here and can read them back only through Cliente. Fetch fills the
    ''' fields directly.
    ''' </summary>
    Public WriteOnly Property Nombres() As String
        Set(ByVal Value As String)
            CanWriteProperty("Nombres", True)
            If m_Nombres <> Value Then
                m_Nombres = Value
                PropertyHasChanged("Nombres")
            End If
        End Set
    End Property

    Private m_Apellidos As String = String.Empty
    Public WriteOnly Property Apellidos() As String
        Set(ByVal Value As String)
            CanWriteProperty("Apellidos", True)
            If m_Apellidos <> Value Then
                m_Apellidos = Value
                PropertyHasChanged("Apellidos")
            End If
        End Set
    End Property
#End Region

#Region " Numero "
    Private m_Numero As Integer
    ''' <summary>
    ''' Numero has no setter, and neither does Serie. Their values come only from Correlativo in
    ''' DataPortal_Create or from the stored row in DataPortal_Fetch.
    ''' </summary>
    Public ReadOnly Property Numero() As Integer
        Get
            CanReadProperty("Numero", True)
            Return Me.m_Numero
        End Get
    End Property
#End Region

#Region " Serie "
    Private m_Serie As Integer
    Public ReadOnly Property Serie() As Integer
        Get
            CanReadProperty("Serie", True)
            Return Me.m_Serie
        End Get
    End Property
#End Region

#Region " Fecha "
    ''' <summary>
    ''' Fecha is kept as text. Create stores today's short date string for the current culture, and
    ''' DoInsertUpdate parses it back with CDate, so any assigned value must be a date string that
    ''' culture can parse.
    ''' </summary>
    Private m_Fecha As String = String.Empty
    Public Property Fecha() As String
        Get
            CanReadProperty("Fecha", True)
            Return Me.m_Fecha
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Fecha", True)
            If m_Fecha <> Value Then
                m_Fecha = Value
                PropertyHasChanged("Fecha")
            End If
        End Set
    End Property
#End Region

#Region " SubTotal "
    Private m_SubTotal As Decimal
    Public Property SubTotal() As Decimal
        Get
            CanReadProperty("SubTotal", True)
            Return Me.m_SubTotal
        End Get
        Set(ByVal Value As Decimal)
            ' This setter has no CanWriteProperty check. A change also raises notices for Impuesto
            ' and Total, because both are derived from SubTotal.
            If Value <> Me.m_SubTotal Then
                m_SubTotal = Value
                PropertyHasChanged("SubTotal")
                PropertyHasChanged("Impuesto")
                PropertyHasChanged("Total")
            End If
        End Set
    End Property
#End Region

#Region " Impuesto "
    Private m_Impuesto As Decimal
    Public ReadOnly Property Impuesto() As Decimal
        Get
            CanReadProperty("Impuesto", True)
            ' The tax is 19% of SubTotal, computed through Double and cached in the field:
            ' SubTotal 250 gives 47.5. Reading it overwrites whatever Fetch loaded from the
            ' Impuestos column.
            Me.m_Impuesto = CDec(0.19 * CDbl(Me.m_SubTotal))
            Return Me.m_Impuesto
        End Get
    End Property
#End Region

#Region " Total "
    Private m_Total As Decimal
    ''' <summary>
    ''' As with Impuesto, each read recomputes and caches the value, so the Total loaded by Fetch is
    ''' replaced on the first read.
    ''' </summary>
    Public ReadOnly Property Total() As Decimal
        Get
            CanReadProperty("Total", True)
            ' Total adds the tax of the current SubTotal: SubTotal 100 makes Total 119.
            Me.m_Total = m_SubTotal + Impuesto
            Return Me.m_Total
        End Get
    End Property
#End Region

#End Region

#Region " Lista "

    ''' <summary>
    ''' The list is created in the constructor and replaced by the loaded lines in Fetch. It is
    ''' never assigned from outside.
    ''' </summary>
    Private m_FacturaDetalles As FacturaDetalles
    Public ReadOnly Property FacturaDetalles() As FacturaDetalles
        Get
            Return Me.m_FacturaDetalles
        End Get
    End Property

#End Region

#Region " Validation Rules "

    ''' <summary>
    ''' Equality and identity use only the GUID id, so two copies of the same invoice compare equal.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return m_IdFacturaCabecera
    End Function

    ''' <summary>
    ''' No rules are registered, so the header's own validity never fails and the overall IsValid
    ''' depends on the lines.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
    End Sub

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' This runs for every instance, including before Fetch, so the list exists from construction
    ''' with this header as its parent.
    ''' </summary>
    Private Sub New()
        'Force use of factory methods
        m_FacturaDetalles = Editables.FacturaDetalles.NewFacturaDetalles(Me)
    End Sub

    Public Shared Function NewFacturaCabecera() As FacturaCabecera
        Return DataPortal.Create(Of FacturaCabecera)()
    End Function

    Public Shared Function GetFacturaCabecera(ByVal IdFacturaCabecera As String) As FacturaCabecera
        Return DataPortal.Fetch(Of FacturaCabecera)(New Criteria(IdFacturaCabecera))
    End Function

    Public Shared Sub DeleteFacturaCabecera(ByVal IdFacturaCabecera As String)
        DataPortal.Delete(New Criteria(IdFacturaCabecera))
    End Sub

    ''' <summary>
    ''' Runs on the client, but the number and series still come from the database through
    ''' Correlativo, which goes through its own DataPortal.Execute.
    ''' </summary>
    <RunLocal()> _
    Protected Overloads Sub DataPortal_Create()
        With Me
            .m_IdFacturaCabecera = System.Guid.NewGuid.ToString
            .m_Fecha = Today.ToShortDateString
            ' Numero and Serie are read once here and do not change afterwards, because their
            ' properties are read-only.
            Dim datosCorrelativo As Correlativo = Correlativo.GetCorrelativo
            .m_Numero = datosCorrelativo.Numero
            .m_Serie = datosCorrelativo.Serie
            .m_FacturaDetalles.SetParent(Me)
        End With

        ValidationRules.CheckRules()
    End Sub

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            FabricaBD.ConsultaSQL = My.Resources.uspFacturaCabeceraGet
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()
                Using cmd As IDbCommand = conn.CreateCommand

                    ' CARGA LA CABECERA DE LA FACTURA
                    cmd.CommandText = FabricaBD.ConsultaSQL
                    ' This parameter stays on the command, and the detail query below reuses it:
                    ' only CommandText is swapped.
                    cmd.Parameters.Add(FabricaBD.SetParameter("@IdFacturaCabecera", criteria.IdFacturaCabecera))
                    ApplicationContext.LocalContext.Item("dpConnection") = conn

                    With Me
                        Dim dr As New SafeDataReader(cmd.ExecuteReader())
                        dr.Read()

                        .m_IdFacturaCabecera = dr.GetString("IdFacturaCabecera")
                        .m_IdCliente = dr.GetString("IdCliente")
                        .m_Nombres = dr.GetString("Nombres")
                        .m_Apellidos = dr.GetString("Apellidos")
                        .m_Numero = dr.GetInt32("Numero")
                        .m_Serie = dr.GetInt32("Serie")
                        ' Fecha is read from an integer column, and FechaHora.FormatoDate converts
                        ' it into the text form held in m_Fecha.
                        .m_Fecha = FechaHora.FormatoDate(dr.GetInt32("Fecha"), TipoValor.Fecha)
                        .m_SubTotal = dr.GetDecimal("SubTotal")
                        .m_Impuesto = dr.GetDecimal("Impuestos")
                        .m_Total = dr.GetDecimal("Total")
                        dr.Close()

                        ' CARGA EL DETALLE DE LA FACTURA
                        cmd.CommandText = My.Resources.uspFacturaDetalleGet
                        dr = New SafeDataReader(cmd.ExecuteReader)
                        ' The loaded list replaces the empty one from the constructor, so its
                        ' parent must be set again.
                        .m_FacturaDetalles = Editables.FacturaDetalles.GetFacturaDetalles(dr)
                        .m_FacturaDetalles.SetParent(Me)

                        dr.Close()
                    End With

                    ValidationRules.CheckRules()
                End Using
            End Using
        End Using
    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()
        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            FabricaBD.ConsultaSQL = My.Resources.uspFacturaCabeceraAdd
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()
                ' Header and lines share this connection transaction: the header row is written
                ' first, then ActualizaHijos runs, then a single commit. Any exception rolls back
                ' and reaches callers as a plain Exception carrying only the original message.
                Dim trans As IDbTransaction = conn.BeginTransaction
                Using cmd As IDbCommand = conn.CreateCommand
                    cmd.CommandText = FabricaBD.ConsultaSQL
                    Try
                        cmd.Transaction = trans
                        ApplicationContext.LocalContext.Item("dpConnection") = conn

                        DoInsertUpdate(cmd)
                        cmd.ExecuteNonQuery()

                        ' actualiza los hijos
                        ActualizaHijos()

                        ' termina la transaccion.
                        cmd.Transaction.Commit()

                    Catch ex As Exception
                        cmd.Transaction.Rollback()
                        Throw New Exception(ex.Message)
                    End Try
                End Using
            End Using
        End Using
    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()
        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            FabricaBD.ConsultaSQL = My.Resources.uspFacturaCabeceraUpdate
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()

                Dim trans As IDbTransaction = conn.BeginTransaction
                ApplicationContext.LocalContext.Item("dpConnection") = conn

                Using cmd As IDbCommand = conn.CreateCommand
                    cmd.CommandText = FabricaBD.ConsultaSQL
                    Try
                        cmd.Transaction = trans

                        ' Only header changes are written here. ActualizaHijos is called every
                        ' time, so line edits are saved even when the header is unchanged.
                        If MyBase.IsDirty Then
                            DoInsertUpdate(cmd)
                            cmd.ExecuteNonQuery()
                        End If

                        ' actualiza los hijos
                        ActualizaHijos()

                        ' termina la transaccion.
                        cmd.Transaction.Commit()

                    Catch ex As Exception
                        cmd.Transaction.Rollback()
                        Throw New Exception(ex.Message)
                    End Try
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Passes this header to the list's Update so the lines are saved with a reference to their
    ''' invoice. A Nothing list is skipped.
    ''' </summary>
    Private Sub ActualizaHijos()
        ' actualiza el detalle
        If Not m_FacturaDetalles Is Nothing Then m_FacturaDetalles.Update(Me)
    End Sub

    Private Sub DoInsertUpdate(ByVal cmd As IDbCommand)
        With Me
            Using FabricaBD As New Csla.Tools.FabricaBaseDatos()
                ' Impuestos and Total are computed again from SubTotal before they are sent.
                cmd.Parameters.Add(FabricaBD.SetParameter("@IdFacturaCabecera", .m_IdFacturaCabecera))
                cmd.Parameters.Add(FabricaBD.SetParameter("@IdCliente", .m_IdCliente))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Numero", .m_Numero))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Serie", .m_Serie))
                ' The text date is parsed with CDate and converted by FechaHora.FormatoDate into
                ' the form the Fecha column holds, the reverse of Fetch.
                cmd.Parameters.Add(FabricaBD.SetParameter("@Fecha", FechaHora.FormatoDate(CDate(.m_Fecha), TipoValor.Fecha)))
                cmd.Parameters.Add(FabricaBD.SetParameter("@SubTotal", .m_SubTotal))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Impuestos", .Impuesto))
                cmd.Parameters.Add(FabricaBD.SetParameter("@Total", .Total))
            End Using
        End With
    End Sub

    ''' <summary>
    ''' Deleting a loaded invoice passes its own id into the same criteria path as the shared
    ''' DeleteFacturaCabecera.
    ''' </summary>
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(m_IdFacturaCabecera))
    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Private Overloads Sub DataPortal_Delete(ByVal criteria As Criteria)
        ' The shared delete starts from the constructor's empty list, so the saved lines are
        ' loaded first.
        DataPortal_Fetch(criteria)
        Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
            Using conn As IDbConnection = FabricaBD.GetConnection
                conn.Open()
                Dim trans As IDbTransaction = conn.BeginTransaction
                ApplicationContext.LocalContext.Item("dpConnection") = conn

                Using cmd As IDbCommand = conn.CreateCommand
                    cmd.CommandText = My.Resources.uspFacturaCabeceraDelete
                    Try
                        cmd.Transaction = trans

                        ' elimina la cabecera
                        cmd.Parameters.Add(FabricaBD.SetParameter("@IdCabeceraFactura", criteria.IdFacturaCabecera))

                        ' elimina el detalle
                        If Not m_FacturaDetalles Is Nothing Then
                            ' Clearing removes every line that Fetch loaded. Update(Me) then
                            ' processes those removals, and only afterwards does ExecuteNonQuery
                            ' delete the header row. One commit covers both steps.
                            m_FacturaDetalles.Clear()
                            m_FacturaDetalles.Update(Me)
                        End If

                        cmd.ExecuteNonQuery()

                        ' termina la transaccion.
                        cmd.Transaction.Commit()

                    Catch ex As Exception
                        cmd.Transaction.Rollback()
                        Throw New Exception(ex.Message)
                    End Try
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Marked Serializable so it can travel to a remote data portal; it holds only the invoice id.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        Private m_IdFacturaCabecera As String
        Public Property IdFacturaCabecera() As String
            Get
                Return Me.m_IdFacturaCabecera
            End Get
            Set(ByVal Value As String)
                Me.m_IdFacturaCabecera = Value
            End Set
        End Property

        Public Sub New(ByVal FacturaCabeceraId As String)
            m_IdFacturaCabecera = FacturaCabeceraId
        End Sub
    End Class

    ''' <summary>
    ''' A CSLA command object run through DataPortal.Execute, which returns the executed copy with
    ''' Numero and Serie filled in from the current maxima.
    ''' </summary>
    <Serializable()> _
    Private Class Correlativo : Inherits CommandBase

        Private m_Numero As Integer
        Public Property Numero() As Integer
            Get
                Return Me.m_Numero
            End Get
            Set(ByVal value As Integer)
                Me.m_Numero = value
            End Set
        End Property

        Private m_Serie As Integer
        Public Property Serie() As Integer
            Get
                Return Me.m_Serie
            End Get
            Set(ByVal value As Integer)
                Me.m_Serie = value
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Shared Function GetCorrelativo() As Correlativo
            Return DataPortal.Execute(Of Correlativo)(New Correlativo())
        End Function

        Protected Overrides Sub DataPortal_Execute()
            Using FabricaBD As New Csla.Tools.FabricaBaseDatos(Modulos.CadenaConexion)
                Using conn As IDbConnection = FabricaBD.GetConnection
                    conn.Open()
                    Using cmd As IDbCommand = conn.CreateCommand
                        Dim ultimoCorrelativo As Integer
                        cmd.CommandText = "SELECT MAX(Numero) FROM FacturaCabecera"
                        ' MAX on an empty table returns DBNull, so the default of 1 stands.
                        ' Otherwise Numero is one past the highest, so 57 gives 58. Each
                        ' ExecuteScalar call runs the query again.
                        ultimoCorrelativo = 1

                        If Not cmd.ExecuteScalar() Is DBNull.Value Then
                            ultimoCorrelativo = CType(cmd.ExecuteScalar(), Integer) + 1
                        End If

                        Me.Numero = ultimoCorrelativo

                        cmd.CommandText = "SELECT MAX(Serie) FROM FacturaCabecera"
                        ' A new series starts only on multiples of 100. Numero 200 with highest
                        ' Serie 2 gives Serie 3, and Numero 201 keeps Serie 3.
                        If ultimoCorrelativo Mod 100 = 0 Then
                            If Not cmd.ExecuteScalar() Is Nothing Then
                                Me.Serie = CType(cmd.ExecuteScalar(), Integer) + 1
                            End If
                        ElseIf Not cmd.ExecuteScalar() Is DBNull.Value Then
                            ' Below a multiple of 100, the highest Serie is kept unchanged.
                            Me.Serie = CType(cmd.ExecuteScalar(), Integer)
                        Else
                            ' On an empty table, Numero 1 is not a multiple of 100 and MAX(Serie)
                            ' is DBNull, so the first invoice gets Serie 1.
                            Me.Serie = 1
                        End If
                    End Using
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Deserialization does not run the constructor, so the list is linked back to this copy of the
    ''' header here.
    ''' </summary>
    Protected Overrides Sub OnDeserialized(ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.OnDeserialized(context)

        m_FacturaDetalles.SetParent(Me)
    End Sub

#End Region

#End Region

End Class
End Namespace
#End Region
