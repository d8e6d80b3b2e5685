Imports System.ComponentModel
Imports DemoCSLA.Libreria.Editables
Imports DemoCSLA.Libreria.SoloLectura

''' <summary>
''' Checks the Clientes editable object against the database: a full create, read, update and delete
''' round trip, the rule on Nombres, and deletion of a missing key. That failure reaches the caller
''' as a DataPortalException wrapping the database error.
''' </summary>
Public Class ClientesTests

    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub Cliente_SeCreaLeeActualizaYElimina()
        Dim cliente As Clientes = NuevoCliente("Ana", "García")
        Assert.False(cliente.IsNew)

        Dim leido As Clientes = Clientes.GetClientes(cliente.IdCliente)
        Assert.Equal("Ana", leido.Nombres)
        Assert.Equal("García", leido.Apellidos)
        ' Edad is 30 because NuevoCliente always sets it to 30.
        Assert.Equal(30, leido.Edad)

        leido.Nombres = "Ana María"
        leido.Save()
        Assert.Equal("Ana María", Clientes.GetClientes(cliente.IdCliente).Nombres)

        Clientes.DeleteClientes(cliente.IdCliente)
        Assert.Empty(ClientesInfoList.GetClientesInfoList)
    End Sub

    <Fact>
    Public Sub Nombres_EsObligatorioYDeCienCaracteresComoMaximo()
        Dim cliente As Clientes = Clientes.NewClientes
        Assert.False(cliente.IsValid)
        Assert.NotEqual("", CType(cliente, IDataErrorInfo)("Nombres"))
        ' Save refuses an invalid object, and the count afterwards shows that nothing was written.
        Assert.Throws(Of Csla.Validation.ValidationException)(Function() cliente.Save)
        Assert.Equal(0L, CLng(Ejecuta("SELECT COUNT(*) FROM Clientes")))

        cliente.Nombres = New String("x"c, 100)
        Assert.True(cliente.IsValid)
        Assert.Equal("", CType(cliente, IDataErrorInfo)("Nombres"))
        ' 100 characters is the largest valid length; 101 breaks the rule.
        cliente.Nombres = New String("x"c, 101)
        Assert.False(cliente.IsValid)
    End Sub

    <Fact>
    Public Sub EliminarUnClienteQueNoExiste_DaElErrorDeBaseDatos()
        Dim ex As Csla.DataPortalException = Assert.Throws(Of Csla.DataPortalException)(Sub() Clientes.DeleteClientes("no-existe"))
        ' The error EliminarRegistro raises for a missing row arrives wrapped in the data portal
        ' exception.
        Assert.IsType(Of Csla.Tools.CslaToolsException)(ex.BusinessException)
        Assert.Equal("Base de Datos", ex.BusinessException.Source)
    End Sub

End Class
