Imports DemoCSLA.Libreria.Editables
Imports DemoCSLA.Libreria.SoloLectura

''' <summary>
''' Checks the read-only lists with and without filters: customers, products, invoices with their
''' lines, and lines of a single invoice. A filter field that is not a column name must fail with an
''' ArgumentException inside the data portal error. Each test starts from an empty database.
''' </summary>
Public Class ListasTests

    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub Clientes_SinFiltroYPorPrefijo()
        NuevoCliente("Ana")
        NuevoCliente("Andrés")
        NuevoCliente("Beatriz")
        Assert.Equal(3, ClientesInfoList.GetClientesInfoList.Count)
        ' The filter matches by prefix, so "An" finds Ana and Andrés but not Beatriz.
        Dim lista As ClientesInfoList = ClientesInfoList.GetClientesInfoList(New ClientesInfoList.FiltroCriteria("Nombres", "An"))
        Assert.Equal(2, lista.Count)
        ' The list is read-only, so removing an item through IList is refused.
        Assert.Throws(Of NotSupportedException)(Sub() CType(lista, IList).RemoveAt(0))
    End Sub

    <Fact>
    Public Sub Productos_PorCodigoYDescripcion()
        NuevoProducto("Tornillo", 1D)
        NuevoProducto("Tuerca", 2D)
        Assert.Equal(2, ProductoInfoList.GetProductoInfoList.Count)
        ' Product codes start at 1 on an empty table, so code 2 is the second product saved,
        ' Tuerca.
        Assert.Equal("Tuerca", ProductoInfoList.GetProductoInfoList(New ProductoInfoList.FiltroCriteria("Codigo", "2"))(0).Descripcion)
        Assert.Equal(2, ProductoInfoList.GetProductoInfoList(New ProductoInfoList.FiltroCriteria("Descripcion", "T")).Count)
    End Sub

    <Fact>
    Public Sub Facturas_PorClienteYPorNumero_ConSusLineas()
        NuevaFactura(NuevoCliente("Ana"), NuevoProducto("Tornillo", 1D), NuevoProducto("Tuerca", 2D))
        NuevaFactura(NuevoCliente("Beatriz"), NuevoProducto("Clavo", 3D))
        Assert.Equal(2, FacturaCabeceraInfoList.GetFacturaCabeceraInfoList.Count)

        Dim deAna As FacturaCabeceraInfoList = FacturaCabeceraInfoList.GetFacturaCabeceraInfoList(New FacturaCabeceraInfoList.FiltroCriteria("Nombres", "An"))
        Assert.Single(deAna)
        ' Each invoice row comes with its own lines; Ana's invoice has two.
        Assert.Equal(2, deAna(0).FacturaDetalleInfoList.Count)

        ' The second invoice saved gets number 2, so this filter finds Beatriz's invoice alone.
        Dim segunda As FacturaCabeceraInfoList = FacturaCabeceraInfoList.GetFacturaCabeceraInfoList(New FacturaCabeceraInfoList.FiltroCriteria("Numero", "2"))
        Assert.Single(segunda)
        Assert.Equal("Clavo", segunda(0).FacturaDetalleInfoList(0).Descripcion)

        Dim filtro As New FacturaDetalleInfoList.FiltroCriteria("Descripcion", "Tor")
        ' IdCabecera limits the search to one invoice's lines; "Tor" then matches only Tornillo.
        filtro.IdCabecera = deAna(0).IdFactura
        Assert.Single(FacturaDetalleInfoList.GetFacturaDetalleInfoList(filtro))
    End Sub

    <Fact>
    Public Sub CampoDeFiltroQueNoEsUnaColumna_SeRechaza()
        ' Each field name contains characters or words that are not a plain column name, so each
        ' list must reject it.
        For Each accion As Action In New Action() {
                Sub() ClientesInfoList.GetClientesInfoList(New ClientesInfoList.FiltroCriteria("Nombres OR 1=1", "x")),
                Sub() ProductoInfoList.GetProductoInfoList(New ProductoInfoList.FiltroCriteria("Codigo;", "x")),
                Sub() FacturaCabeceraInfoList.GetFacturaCabeceraInfoList(New FacturaCabeceraInfoList.FiltroCriteria("Numero'", "x")),
                Sub() FacturaDetalleInfoList.GetFacturaDetalleInfoList(New FacturaDetalleInfoList.FiltroCriteria("a b", "x"))}
            Dim ex As Csla.DataPortalException = Assert.Throws(Of Csla.DataPortalException)(accion)
            Assert.IsType(Of ArgumentException)(ex.BusinessException)
        Next
    End Sub

End Class
