Imports DemoCSLA.Windows

Public Class ProductosVentanaTests

    Public Sub New()
        VaciaBaseDatos()
    End Sub

    <Fact>
    Public Sub Productos_TrasClientesYAbiertoOtraVez_NuevoConElSiguienteCodigoYDescripcionObligatoria()
        ' The single product gets code 1, so the next new product should get code 2.
        NuevoProducto("Tornillo", 2D)
        Using m As New Mensajes, principal As MainForm = Muestra(New MainForm)
            ' Clientes is opened first, to check that another open window does not upset the
            ' products window.
            Abre(Of frmMntClientes)(principal, principal.ToolClientes)
            Dim f As frmMntProductos = Abre(Of frmMntProductos)(principal, principal.ToolProductos)
            f.Nuevo(Nothing, EventArgs.Empty)
            Application.DoEvents()
            Assert.Equal("2", f.CodigoTextBox.Text)
            ' An empty description is flagged by the error provider as soon as the new record
            ' exists.
            Assert.NotEqual("", f.ErrorProvider1.GetError(f.DescripcionTextBox))
            Escribe(f.DescripcionTextBox, "Tuerca")
            Assert.Equal("", f.ErrorProvider1.GetError(f.DescripcionTextBox))
            f.Grabar(Nothing, EventArgs.Empty)
            ' Column 1 holds the codes and column 2 the descriptions, in code order.
            Assert.Equal({"1", "2"}, Columna(f.ProductoInfoListKryptonDataGridView, 1))
            Assert.Equal({"Tornillo", "Tuerca"}, Columna(f.ProductoInfoListKryptonDataGridView, 2))

            ' Double-clicking row 1 loads Tuerca (code 2) for editing.
            DobleClic(f.ProductoInfoListKryptonDataGridView, 1)
            Escribe(f.DescripcionTextBox, "Tuerca M6")
            f.Grabar(Nothing, EventArgs.Empty)
            Assert.Equal("Tuerca M6", Ejecuta("SELECT Descripcion FROM Producto WHERE Codigo = 2"))

            ' Closed and opened again, the window still binds.
            f.Close()
            ' Reopened from the menu item, the new window must bind again and give code 3 after
            ' the two saved products.
            f = Abre(Of frmMntProductos)(principal, principal.ProductosToolStripMenuItem)
            f.Nuevo(Nothing, EventArgs.Empty)
            Assert.Equal("3", f.CodigoTextBox.Text)
            Escribe(f.DescripcionTextBox, "Arandela")
            f.Grabar(Nothing, EventArgs.Empty)
            Assert.Equal("Arandela", Ejecuta("SELECT Descripcion FROM Producto WHERE Codigo = 3"))
            Assert.Empty(m.Textos)
        End Using
    End Sub

End Class
