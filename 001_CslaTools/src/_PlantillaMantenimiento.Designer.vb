Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _PlantillaMantenimiento
    Inherits Csla.Tools._Plantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BarraBotones = New System.Windows.Forms.ToolStrip()
        Me.ToolNuevo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparatorNuevo = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolGrabar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparatorGrabar = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparatorEliminar = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparatorCancelar = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolActualizar = New System.Windows.Forms.ToolStripButton()
        Me.BarraBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarraBotones
        '
        Me.BarraBotones.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.BarraBotones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolNuevo, Me.ToolStripSeparatorNuevo, Me.ToolGrabar, Me.ToolStripSeparatorGrabar, Me.ToolEliminar, Me.ToolStripSeparatorEliminar, Me.ToolCancelar, Me.ToolStripSeparatorCancelar, Me.ToolActualizar})
        Me.BarraBotones.Location = New System.Drawing.Point(0, 0)
        Me.BarraBotones.Name = "BarraBotones"
        Me.BarraBotones.Size = New System.Drawing.Size(451, 25)
        Me.BarraBotones.Stretch = True
        Me.BarraBotones.TabIndex = 8
        '
        'ToolNuevo
        '
        Me.ToolNuevo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolNuevo.Image = My.Resources.Resources.db_add
        Me.ToolNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolNuevo.Name = "ToolNuevo"
        Me.ToolNuevo.Size = New System.Drawing.Size(58, 22)
        Me.ToolNuevo.Text = "&Nuevo"
        Me.ToolNuevo.ToolTipText = "Nuevo"
        '
        'ToolStripSeparatorNuevo
        '
        Me.ToolStripSeparatorNuevo.Name = "ToolStripSeparatorNuevo"
        Me.ToolStripSeparatorNuevo.Size = New System.Drawing.Size(6, 25)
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
        'ToolEliminar
        '
        Me.ToolEliminar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolEliminar.Image = My.Resources.Resources.db_remove
        Me.ToolEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolEliminar.Name = "ToolEliminar"
        Me.ToolEliminar.Size = New System.Drawing.Size(63, 22)
        Me.ToolEliminar.Text = "&Eliminar"
        Me.ToolEliminar.ToolTipText = "Eliminar"
        '
        'ToolStripSeparatorEliminar
        '
        Me.ToolStripSeparatorEliminar.Name = "ToolStripSeparatorEliminar"
        Me.ToolStripSeparatorEliminar.Size = New System.Drawing.Size(6, 25)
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
        '_PlantillaMantenimiento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(451, 414)
        Me.Controls.Add(Me.BarraBotones)
        Me.Name = "_PlantillaMantenimiento"
        Me.Controls.SetChildIndex(Me.BarraBotones, 0)
        Me.BarraBotones.ResumeLayout(False)
        Me.BarraBotones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents ToolStripSeparatorNuevo As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolStripSeparatorEliminar As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolStripSeparatorGrabar As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolStripSeparatorCancelar As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolNuevo As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolGrabar As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolEliminar As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolCancelar As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolActualizar As System.Windows.Forms.ToolStripButton
    Public WithEvents BarraBotones As System.Windows.Forms.ToolStrip
End Class
