<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _PlantillaPrompt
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
        Me.BarraBotones = New System.Windows.Forms.ToolStrip
        Me.ToolAceptar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparatorGrabar = New System.Windows.Forms.ToolStripSeparator
        Me.ToolCancelar = New System.Windows.Forms.ToolStripButton
        Me.grpCriterios = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.btnBuscar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtFiltro = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.rbSegundoFiltro = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rbPrimerFiltro = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.grpResultados = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonSplitContainer1 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
        Me.ToolActualizar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparatorCancelar = New System.Windows.Forms.ToolStripSeparator
        Me.BarraBotones.SuspendLayout()
        CType(Me.grpCriterios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCriterios.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCriterios.Panel.SuspendLayout()
        Me.grpCriterios.SuspendLayout()
        CType(Me.grpResultados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpResultados.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpResultados.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel2.SuspendLayout()
        Me.KryptonSplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarraBotones
        '
        Me.BarraBotones.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.BarraBotones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolAceptar, Me.ToolStripSeparatorGrabar, Me.ToolCancelar, Me.ToolStripSeparatorCancelar, Me.ToolActualizar})
        Me.BarraBotones.Location = New System.Drawing.Point(0, 0)
        Me.BarraBotones.Name = "BarraBotones"
        Me.BarraBotones.Size = New System.Drawing.Size(477, 25)
        Me.BarraBotones.Stretch = True
        Me.BarraBotones.TabIndex = 10
        '
        'ToolAceptar
        '
        Me.ToolAceptar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolAceptar.Image = My.Resources.Resources.ok
        Me.ToolAceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAceptar.Name = "ToolAceptar"
        Me.ToolAceptar.Size = New System.Drawing.Size(65, 22)
        Me.ToolAceptar.Text = "&Aceptar"
        Me.ToolAceptar.ToolTipText = "Aceptar"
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
        'grpCriterios
        '
        Me.grpCriterios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCriterios.HeaderVisibleSecondary = False
        Me.grpCriterios.Location = New System.Drawing.Point(0, 0)
        Me.grpCriterios.MinimumSize = New System.Drawing.Size(460, 90)
        Me.grpCriterios.Name = "grpCriterios"
        '
        'grpCriterios.Panel
        '
        Me.grpCriterios.Panel.Controls.Add(Me.btnBuscar)
        Me.grpCriterios.Panel.Controls.Add(Me.txtFiltro)
        Me.grpCriterios.Panel.Controls.Add(Me.KryptonLabel1)
        Me.grpCriterios.Panel.Controls.Add(Me.rbSegundoFiltro)
        Me.grpCriterios.Panel.Controls.Add(Me.rbPrimerFiltro)
        Me.grpCriterios.Panel.MinimumSize = New System.Drawing.Size(400, 70)
        Me.grpCriterios.Size = New System.Drawing.Size(477, 100)
        Me.grpCriterios.TabIndex = 11
        Me.grpCriterios.Text = "Criterios de Búsqueda"
        Me.grpCriterios.ValuesPrimary.Description = ""
        Me.grpCriterios.ValuesPrimary.Heading = "Criterios de Búsqueda"
        Me.grpCriterios.ValuesPrimary.Image = Nothing
        Me.grpCriterios.ValuesSecondary.Description = ""
        Me.grpCriterios.ValuesSecondary.Heading = "Description"
        Me.grpCriterios.ValuesSecondary.Image = Nothing
        '
        'btnBuscar
        '
        Me.btnBuscar.Location = New System.Drawing.Point(436, 30)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(28, 25)
        Me.btnBuscar.TabIndex = 4
        Me.btnBuscar.Values.ExtraText = ""
        Me.btnBuscar.Values.Image = My.Resources.Resources.buscar
        Me.btnBuscar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnBuscar.Values.Text = ""
        '
        'txtFiltro
        '
        Me.txtFiltro.Location = New System.Drawing.Point(196, 33)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(234, 22)
        Me.txtFiltro.TabIndex = 3
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(192, 9)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(39, 19)
        Me.KryptonLabel1.TabIndex = 2
        Me.KryptonLabel1.Text = "Valor:"
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Valor:"
        '
        'rbSegundoFiltro
        '
        Me.rbSegundoFiltro.Location = New System.Drawing.Point(12, 37)
        Me.rbSegundoFiltro.Name = "rbSegundoFiltro"
        Me.rbSegundoFiltro.Size = New System.Drawing.Size(95, 19)
        Me.rbSegundoFiltro.TabIndex = 0
        Me.rbSegundoFiltro.Text = "Segundo Filtro"
        Me.rbSegundoFiltro.Values.ExtraText = ""
        Me.rbSegundoFiltro.Values.Image = Nothing
        Me.rbSegundoFiltro.Values.Text = "Segundo Filtro"
        '
        'rbPrimerFiltro
        '
        Me.rbPrimerFiltro.Checked = True
        Me.rbPrimerFiltro.Location = New System.Drawing.Point(12, 9)
        Me.rbPrimerFiltro.Name = "rbPrimerFiltro"
        Me.rbPrimerFiltro.Size = New System.Drawing.Size(83, 19)
        Me.rbPrimerFiltro.TabIndex = 0
        Me.rbPrimerFiltro.Text = "Primer Filtro"
        Me.rbPrimerFiltro.Values.ExtraText = ""
        Me.rbPrimerFiltro.Values.Image = Nothing
        Me.rbPrimerFiltro.Values.Text = "Primer Filtro"
        '
        'grpResultados
        '
        Me.grpResultados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpResultados.HeaderVisibleSecondary = False
        Me.grpResultados.Location = New System.Drawing.Point(0, 0)
        Me.grpResultados.Name = "grpResultados"
        Me.grpResultados.Size = New System.Drawing.Size(477, 200)
        Me.grpResultados.TabIndex = 11
        Me.grpResultados.Text = "Resultados"
        Me.grpResultados.ValuesPrimary.Description = ""
        Me.grpResultados.ValuesPrimary.Heading = "Resultados"
        Me.grpResultados.ValuesPrimary.Image = Nothing
        Me.grpResultados.ValuesSecondary.Description = ""
        Me.grpResultados.ValuesSecondary.Heading = "Description"
        Me.grpResultados.ValuesSecondary.Image = Nothing
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonSplitContainer1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 25)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(477, 305)
        Me.KryptonPanel1.TabIndex = 12
        '
        'KryptonSplitContainer1
        '
        Me.KryptonSplitContainer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer1.Name = "KryptonSplitContainer1"
        Me.KryptonSplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer1.Panel1
        '
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.grpCriterios)
        '
        'KryptonSplitContainer1.Panel2
        '
        Me.KryptonSplitContainer1.Panel2.Controls.Add(Me.grpResultados)
        Me.KryptonSplitContainer1.Size = New System.Drawing.Size(477, 305)
        Me.KryptonSplitContainer1.SplitterDistance = 100
        Me.KryptonSplitContainer1.TabIndex = 12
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
        'ToolStripSeparatorCancelar
        '
        Me.ToolStripSeparatorCancelar.Name = "ToolStripSeparatorCancelar"
        Me.ToolStripSeparatorCancelar.Size = New System.Drawing.Size(6, 25)
        '
        '_PlantillaPrompt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(477, 352)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Controls.Add(Me.BarraBotones)
        Me.Name = "_PlantillaPrompt"
        Me.Controls.SetChildIndex(Me.BarraBotones, 0)
        Me.Controls.SetChildIndex(Me.KryptonPanel1, 0)
        Me.BarraBotones.ResumeLayout(False)
        Me.BarraBotones.PerformLayout()
        CType(Me.grpCriterios.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCriterios.Panel.ResumeLayout(False)
        Me.grpCriterios.Panel.PerformLayout()
        CType(Me.grpCriterios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCriterios.ResumeLayout(False)
        CType(Me.grpResultados.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpResultados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpResultados.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents grpCriterios As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents grpResultados As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Protected WithEvents rbSegundoFiltro As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Protected WithEvents rbPrimerFiltro As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Protected WithEvents txtFiltro As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Protected WithEvents BarraBotones As System.Windows.Forms.ToolStrip
    Protected WithEvents ToolAceptar As System.Windows.Forms.ToolStripButton
    Protected WithEvents ToolStripSeparatorGrabar As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolCancelar As System.Windows.Forms.ToolStripButton
    Protected WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Protected WithEvents btnBuscar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents KryptonSplitContainer1 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Protected WithEvents ToolStripSeparatorCancelar As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolActualizar As System.Windows.Forms.ToolStripButton
End Class
