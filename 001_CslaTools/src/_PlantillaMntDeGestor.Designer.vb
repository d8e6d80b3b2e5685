<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _PlantillaMntDeGestor
    Inherits Csla.Tools._Plantilla

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BarraBotones = New System.Windows.Forms.ToolStrip
        Me.ToolGrabar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparatorGrabar = New System.Windows.Forms.ToolStripSeparator
        Me.ToolCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparatorCancelar = New System.Windows.Forms.ToolStripSeparator
        Me.ToolActualizar = New System.Windows.Forms.ToolStripButton
        Me.BarraBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarraBotones
        '
        Me.BarraBotones.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.BarraBotones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolGrabar, Me.ToolStripSeparatorGrabar, Me.ToolCancelar, Me.ToolStripSeparatorCancelar, Me.ToolActualizar})
        Me.BarraBotones.Location = New System.Drawing.Point(0, 0)
        Me.BarraBotones.Name = "BarraBotones"
        Me.BarraBotones.Size = New System.Drawing.Size(454, 25)
        Me.BarraBotones.Stretch = True
        Me.BarraBotones.TabIndex = 9
        '
        'ToolGrabar
        '
        Me.ToolGrabar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolGrabar.Image = My.Resources.Resources.db_update
        Me.ToolGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolGrabar.Name = "ToolGrabar"
        Me.ToolGrabar.Size = New System.Drawing.Size(60, 22)
        Me.ToolGrabar.Text = "&Grabar"
        Me.ToolGrabar.ToolTipText = "Grabar"
        '
        'ToolStripSeparatorGrabar
        '
        Me.ToolStripSeparatorGrabar.Name = "ToolStripSeparatorGrabar"
        Me.ToolStripSeparatorGrabar.Size = New System.Drawing.Size(6, 25)
        '
        'ToolCancelar
        '
        Me.ToolCancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolCancelar.Image = My.Resources.Resources.cerrar
        Me.ToolCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolCancelar.Name = "ToolCancelar"
        Me.ToolCancelar.Size = New System.Drawing.Size(69, 22)
        Me.ToolCancelar.Text = "&Cancelar"
        '
        'ToolStripSeparatorCancelar
        '
        Me.ToolStripSeparatorCancelar.Name = "ToolStripSeparatorCancelar"
        Me.ToolStripSeparatorCancelar.Size = New System.Drawing.Size(6, 25)
        '
        'ToolActualizar
        '
        Me.ToolActualizar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolActualizar.Image = My.Resources.Resources.actualizar
        Me.ToolActualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolActualizar.Name = "ToolActualizar"
        Me.ToolActualizar.Size = New System.Drawing.Size(74, 22)
        Me.ToolActualizar.Text = "&Actualizar"
        '
        '_PlantillaMntDeGestor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(454, 290)
        Me.Controls.Add(Me.BarraBotones)
        Me.Name = "_PlantillaMntDeGestor"
        Me.Controls.SetChildIndex(Me.BarraBotones, 0)
        Me.BarraBotones.ResumeLayout(False)
        Me.BarraBotones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents BarraBotones As System.Windows.Forms.ToolStrip
    Protected WithEvents ToolGrabar As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolCancelar As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolActualizar As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolStripSeparatorGrabar As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolStripSeparatorCancelar As System.Windows.Forms.ToolStripSeparator

End Class
