Imports DemoCSLA.Windows

Public Class PrincipalTests

    <Fact>
    Public Sub Principal_AbreCadaVentanaYSale()
        ' With no constructor in this class, the database is emptied at the start of the test.
        VaciaBaseDatos()
        Using m As New Mensajes
            Dim principal As MainForm = Muestra(New MainForm)
            Assert.Equal({"Mantenimientos", "Procesos", "Ayuda"}, principal.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
            ' Separators have empty text and are filtered out.
            Assert.Equal({"Clientes", "Productos", "Facturas", "Salir"}, principal.ToolStrip1.Items.Cast(Of ToolStripItem).Where(Function(i) i.Text <> "").Select(Function(i) i.Text))

            principal.ClientesToolStripMenuItem.PerformClick()
            principal.ToolProductos.PerformClick()
            principal.ToolFacturas.PerformClick()
            Application.DoEvents()
            ' MdiChildren lists the windows in the order they were opened.
            Assert.Equal({"frmMntClientes", "frmMntProductos", "frmLstFactura"}, principal.MdiChildren.Select(Function(f) f.GetType.Name))

            Dim titulo As String = Nothing
            ' Registered before the click, because the AboutBox is expected to block until
            ' OKButton closes it.
            AlAbrir(Of AboutBox)(Sub(a)
                                     titulo = a.LabelProductName.Text & " / " & a.LabelVersion.Text
                                     a.OKButton.PerformClick()
                                 End Sub)
            principal.AcercaDeCSLAToolStripMenuItem.PerformClick()
            SinFallos()
            Assert.Equal("Demostración de CSLA / Versión 1.0.0.0", titulo)

            principal.ToolSalir.PerformClick()
            ' Salir is expected to close and dispose the main form.
            Assert.True(principal.IsDisposed)
            Assert.Empty(m.Textos)
        End Using
    End Sub

End Class
