Imports DemoCSLA.Libreria.Editables
Imports DemoCSLA.Libreria.SoloLectura

''' <summary>
''' Checks invoices built through Datos: totals stored and read back, the subtotal following line
''' edits, deletes that also remove lines, line validation, the duplicate product check, and the
''' number and series given to new invoices. Each test starts from an empty database.
''' </summary>
Public Class FacturasTests

    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub Factura_SeGrabaConSusLineasYSeLeeConSusTotales()
        Dim cliente As Clientes = NuevoCliente("Ana", "García")
        Dim factura As FacturaCabecera = NuevaFactura(cliente, NuevoProducto("Tornillo", 2.5D), NuevoProducto("Tuerca", 10D))

        ' With quantity 2 on each line, 2.5×2 + 10×2 = 25; the tax of 4.75 is 19% of 25, and the
        ' total is 25 + 4.75 = 29.75.
        Assert.Equal("25.00 4.75 29.75", Ejecuta("SELECT CONCAT_WS(' ', SubTotal, Impuestos, Total) FROM FacturaCabecera"))

        Dim leida As FacturaCabecera = FacturaCabecera.GetFacturaCabecera(factura.IdFacturaCabecera)
        Assert.Equal(2, leida.FacturaDetalles.Count)
        ' Cliente reads back as the customer's Nombres and Apellidos joined by a space.
        Assert.Equal("Ana García", leida.Cliente)
        Assert.Equal(25D, leida.SubTotal)
        Assert.Equal(4.75D, leida.Impuesto)
        Assert.Equal(29.75D, leida.Total)
        Assert.Equal(Today.ToShortDateString, leida.Fecha)
        ' The two line totals are 5 and 20, so subtracting 20 from their sum gives 5.
        Assert.Equal(5D, leida.FacturaDetalles(0).Total + leida.FacturaDetalles(1).Total - 20D)
    End Sub

    <Fact>
    Public Sub SubTotal_SigueALasLineas()
        Dim factura As FacturaCabecera = FacturaCabecera.NewFacturaCabecera
        AgregaLinea(factura, NuevoProducto("Tornillo", 2.5D), 4)
        ' Four units at 2.5 give 10; with 2 units the subtotal is 5, and with no lines it is 0.
        Assert.Equal(10D, factura.SubTotal)
        factura.FacturaDetalles(0).Cantidad = 2
        Assert.Equal(5D, factura.SubTotal)
        factura.FacturaDetalles.RemoveAt(0)
        Assert.Equal(0D, factura.SubTotal)
    End Sub

    <Fact>
    Public Sub EliminarFactura_BorraSusLineas()
        Dim factura As FacturaCabecera = NuevaFactura(NuevoCliente("Eva"), NuevoProducto("Clavo", 1D))
        FacturaCabecera.DeleteFacturaCabecera(factura.IdFacturaCabecera)
        Assert.Equal(0L, CLng(Ejecuta("SELECT COUNT(*) FROM FacturaCabecera")))
        Assert.Equal(0L, CLng(Ejecuta("SELECT COUNT(*) FROM FacturaDetalle")))
    End Sub

    <Fact>
    Public Sub LineaQuitada_SeBorraAlGrabar()
        Dim factura As FacturaCabecera = NuevaFactura(NuevoCliente("Eva"), NuevoProducto("Clavo", 1D), NuevoProducto("Tuerca", 3D))
        Dim leida As FacturaCabecera = FacturaCabecera.GetFacturaCabecera(factura.IdFacturaCabecera)
        leida.FacturaDetalles.RemoveAt(0)
        leida.Save()
        ' Removing a line from the loaded invoice and saving deletes that row, so only one line
        ' remains on reload.
        Assert.Single(FacturaCabecera.GetFacturaCabecera(factura.IdFacturaCabecera).FacturaDetalles)
    End Sub

    <Fact>
    Public Sub Linea_CantidadYPrecioSonAlMenosUno()
        Dim linea As New FacturaDetalle
        linea.Codigo = "1"
        linea.PrecioUnitario = 1D
        Assert.True(linea.IsValid)
        ' A quantity of 0 or a price of 0.5 makes the line invalid, so both must be at least 1.
        linea.Cantidad = 0
        Assert.False(linea.IsValid)
        linea.Cantidad = 1
        linea.PrecioUnitario = 0.5D
        Assert.False(linea.IsValid)
    End Sub

    <Fact>
    Public Sub CompruebaDuplicados_RechazaUnProductoQueYaEstaEnLaFactura()
        Dim factura As FacturaCabecera = FacturaCabecera.NewFacturaCabecera
        Dim prod As Producto = NuevoProducto("Tornillo", 2.5D)
        AgregaLinea(factura, prod, 1)
        ' A product already on the invoice makes CompruebaDuplicados throw instead of returning a
        ' value; a new key returns False.
        Assert.Throws(Of InvalidOperationException)(Function() factura.FacturaDetalles.CompruebaDuplicados(prod.IdProducto))
        Assert.False(factura.FacturaDetalles.CompruebaDuplicados(Guid.NewGuid.ToString))
    End Sub

    <Fact>
    Public Sub Correlativo_DaNumeroYSerie()
        Dim primera As FacturaCabecera = FacturaCabecera.NewFacturaCabecera
        ' With no stored invoices, the first number and series are both 1.
        Assert.Equal(1, primera.Numero)
        Assert.Equal(1, primera.Serie)
        Dim cliente As Clientes = NuevoCliente("Eva")
        ' The hand-written row stores the date as an integer in yyyyMMdd form, and its number 99
        ' and series 4 become the highest values in the table.
        Ejecuta(String.Format("INSERT INTO FacturaCabecera (IdFacturaCabecera, IdCliente, Numero, Serie, Fecha) VALUES ('f99', '{0}', 99, 4, 20260101)", cliente.IdCliente))
        Dim centesima As FacturaCabecera = FacturaCabecera.NewFacturaCabecera
        Assert.Equal(100, centesima.Numero)
        ' The test expects number 100 and series 5 after that row, and then number 101 with series
        ' still 5 once the 100th invoice is saved.
        Assert.Equal(5, centesima.Serie)
        centesima.IdCliente = cliente.IdCliente
        centesima.Save()
        Dim siguiente As FacturaCabecera = FacturaCabecera.NewFacturaCabecera
        Assert.Equal(101, siguiente.Numero)
        Assert.Equal(5, siguiente.Serie)
    End Sub

End Class
