' Hosts the clients, products and invoice-list forms as MDI children, each opened from a menu item
' and a toolbar button that share one handler, plus a modal about box and an exit command.
Imports ComponentFactory.Krypton.Toolkit

Public Class MainForm
    Inherits Csla.Tools._Plantilla

    Private Sub ClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientesToolStripMenuItem.Click, ToolClientes.Click
        ' My.Forms returns the default instance, so repeated clicks show the same form; a new one
        ' is created only after the last one was closed.
        Dim F As frmMntClientes = My.Forms.frmMntClientes
        ' Setting MdiParent before Show opens the form inside this window.
        F.MdiParent = Me
        F.Show()
    End Sub

    Private Sub ProductosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductosToolStripMenuItem.Click, ToolProductos.Click
        Dim F As frmMntProductos = My.Forms.frmMntProductos
        F.MdiParent = Me
        F.Show()
    End Sub

    Private Sub FacturasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturasToolStripMenuItem.Click, ToolFacturas.Click
        Dim F As frmLstFactura = My.Forms.frmLstFactura
        F.MdiParent = Me
        F.Show()
    End Sub

    Private Sub AcercaDeCSLAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeCSLAToolStripMenuItem.Click

        ' ShowDialog blocks until the box is closed; Using then disposes it.
        Using AboutBox As New AboutBox()
            AboutBox.ShowDialog(Me)
        End Using

    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click, ToolSalir.Click
        Me.Close()
    End Sub

    Private Sub MainForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
