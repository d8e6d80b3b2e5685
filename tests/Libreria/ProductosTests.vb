Imports DemoCSLA.Libreria.Editables

''' <summary>
''' Checks Producto: codes are given in sequence when a product is created, Descripcion is required,
''' and deleting a product also removes the invoice lines that use it.
''' </summary>
Public Class ProductosTests

    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub NuevoProducto_TomaElSiguienteCodigo()
        Dim primero As Producto = NuevoProducto("Tornillo", 2.5D)
        Assert.Equal(1, primero.Codigo)
        Dim segundo As Producto = Producto.NewProducto
        ' The code is assigned when the object is created, not when it is saved, so a new unsaved
        ' product already has the next code, 2.
        Assert.Equal(2, segundo.Codigo)

        Dim leido As Producto = Producto.GetProducto(primero.IdProducto)
        Assert.Equal("Tornillo", leido.Descripcion)
        Assert.Equal(2.5D, leido.PrecioUnitario)
    End Sub

    <Fact>
    Public Sub Descripcion_EsObligatoria()
        Dim prod As Producto = Producto.NewProducto
        Assert.False(prod.IsValid)
        ' Save throws while Descripcion is empty, and setting it makes the product valid.
        Assert.Throws(Of Csla.Validation.ValidationException)(Function() prod.Save)
        prod.Descripcion = "Tuerca"
        Assert.True(prod.IsValid)
    End Sub

    <Fact>
    Public Sub EliminarProducto_BorraTambienSusLineasDeFactura()
        Dim prod As Producto = NuevoProducto("Clavo", 1D)
        NuevaFactura(NuevoCliente("Eva"), prod)
        Producto.DeleteProducto(prod.IdProducto)
        ' The product's invoice line is removed together with the product.
        Assert.Equal(0L, CLng(Ejecuta("SELECT COUNT(*) FROM FacturaDetalle")))
    End Sub

End Class
