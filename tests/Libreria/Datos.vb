Imports DemoCSLA.Libreria.Editables

''' <summary>Builds saved customers, products and invoices through the library's own classes.</summary>
Public Module Datos

    ''' <summary>
    ''' Save returns the stored object, so callers must use the returned instance and not the one
    ''' they built.
    ''' </summary>
    Public Function NuevoCliente(ByVal nombres As String, Optional ByVal apellidos As String = "Pérez") As Clientes
        Dim cliente As Clientes = Clientes.NewClientes
        cliente.Nombres = nombres
        cliente.Apellidos = apellidos
        ' The fixed age of 30 is the value ClientesTests reads back.
        cliente.Edad = 30
        Return cliente.Save
    End Function

    Public Function NuevoProducto(ByVal descripcion As String, ByVal precio As Decimal) As Producto
        Dim prod As Producto = Producto.NewProducto
        prod.Descripcion = descripcion
        prod.PrecioUnitario = precio
        Return prod.Save
    End Function

    ''' <summary>
    ''' Copies the product's key, code, description and price into a new line; the code is kept as
    ''' text on the line.
    ''' </summary>
    Public Sub AgregaLinea(ByVal factura As FacturaCabecera, ByVal prod As Producto, ByVal cantidad As Integer)
        Dim linea As FacturaDetalle = factura.FacturaDetalles.AddNew
        linea.IdProducto = prod.IdProducto
        linea.Codigo = prod.Codigo.ToString
        linea.Descripcion = prod.Descripcion
        linea.PrecioUnitario = prod.PrecioUnitario
        linea.Cantidad = cantidad
    End Sub

    ''' <summary>An invoice of the customer with one line for each product, saved.</summary>
    Public Function NuevaFactura(ByVal cliente As Clientes, ByVal ParamArray productos() As Producto) As FacturaCabecera
        ' Every line has quantity 2, a figure the invoice total tests are built on; with no
        ' products the invoice is saved with no lines.
        Dim factura As FacturaCabecera = FacturaCabecera.NewFacturaCabecera
        factura.IdCliente = cliente.IdCliente
        For Each prod As Producto In productos
            AgregaLinea(factura, prod, 2)
        Next
        Return factura.Save
    End Function

End Module
