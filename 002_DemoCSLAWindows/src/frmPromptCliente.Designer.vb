<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromptCliente
    Inherits Csla.Tools._PlantillaPrompt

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPromptCliente))
        Me.ClientesInfoListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientesInfoListKryptonDataGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grpCriterios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCriterios.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCriterios.Panel.SuspendLayout()
        Me.grpCriterios.SuspendLayout()
        CType(Me.grpResultados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpResultados.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpResultados.Panel.SuspendLayout()
        Me.grpResultados.SuspendLayout()
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel2.SuspendLayout()
        Me.KryptonSplitContainer1.SuspendLayout()
        CType(Me.ClientesInfoListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientesInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpCriterios
        '
        Me.grpCriterios.Size = New System.Drawing.Size(490, 101)
        Me.grpCriterios.ValuesPrimary.Description = ""
        Me.grpCriterios.ValuesPrimary.Heading = "Criterios de Búsqueda"
        Me.grpCriterios.ValuesPrimary.Image = Nothing
        Me.grpCriterios.ValuesSecondary.Description = ""
        Me.grpCriterios.ValuesSecondary.Heading = "Description"
        Me.grpCriterios.ValuesSecondary.Image = Nothing
        '
        'grpResultados
        '
        Me.grpResultados.Panel.AutoScroll = True
        Me.grpResultados.Panel.Controls.Add(Me.ClientesInfoListKryptonDataGridView)
        Me.grpResultados.Size = New System.Drawing.Size(490, 310)
        Me.grpResultados.ValuesPrimary.Description = ""
        Me.grpResultados.ValuesPrimary.Heading = "Resultados"
        Me.grpResultados.ValuesPrimary.Image = Nothing
        Me.grpResultados.ValuesSecondary.Description = ""
        Me.grpResultados.ValuesSecondary.Heading = "Description"
        Me.grpResultados.ValuesSecondary.Image = Nothing
        '
        'rbSegundoFiltro
        '
        Me.rbSegundoFiltro.Size = New System.Drawing.Size(68, 19)
        Me.rbSegundoFiltro.Text = "Apellidos"
        Me.rbSegundoFiltro.Values.ExtraText = ""
        Me.rbSegundoFiltro.Values.Image = Nothing
        Me.rbSegundoFiltro.Values.Text = "Apellidos"
        '
        'rbPrimerFiltro
        '
        Me.rbPrimerFiltro.Size = New System.Drawing.Size(68, 19)
        Me.rbPrimerFiltro.Text = "Nombres"
        Me.rbPrimerFiltro.Values.ExtraText = ""
        Me.rbPrimerFiltro.Values.Image = Nothing
        Me.rbPrimerFiltro.Values.Text = "Nombres"
        '
        'txtFiltro
        '
        Me.txtFiltro.Size = New System.Drawing.Size(234, 22)
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Valor:"
        '
        'btnBuscar
        '
        Me.btnBuscar.Values.ExtraText = ""
        Me.btnBuscar.Values.Image = CType(resources.GetObject("btnBuscar.Values.Image"), System.Drawing.Image)
        Me.btnBuscar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnBuscar.Values.Text = ""
        '
        'KryptonSplitContainer1
        '
        Me.KryptonSplitContainer1.Size = New System.Drawing.Size(490, 416)
        Me.KryptonSplitContainer1.SplitterDistance = 101
        '
        'ClientesInfoListBindingSource
        '
        Me.ClientesInfoListBindingSource.DataSource = GetType(DemoCSLA.Libreria.SoloLectura.ClientesInfo)
        '
        'ClientesInfoListKryptonDataGridView
        '
        Me.ClientesInfoListKryptonDataGridView.AutoGenerateColumns = False
        Me.ClientesInfoListKryptonDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.ClientesInfoListKryptonDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.ClientesInfoListKryptonDataGridView.DataSource = Me.ClientesInfoListBindingSource
        Me.ClientesInfoListKryptonDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientesInfoListKryptonDataGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
        Me.ClientesInfoListKryptonDataGridView.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.ClientesInfoListKryptonDataGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ClientesInfoListKryptonDataGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ClientesInfoListKryptonDataGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ClientesInfoListKryptonDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ClientesInfoListKryptonDataGridView.Name = "ClientesInfoListKryptonDataGridView"
        Me.ClientesInfoListKryptonDataGridView.RowHeadersVisible = False
        Me.ClientesInfoListKryptonDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ClientesInfoListKryptonDataGridView.Size = New System.Drawing.Size(488, 280)
        Me.ClientesInfoListKryptonDataGridView.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.ClientesInfoListKryptonDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IdCliente"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdCliente"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Nombres"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nombres"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 86
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Apellidos"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Apellidos"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 88
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Correo"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Correo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 75
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Edad"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Edad"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 66
        '
        'frmPromptCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CampoDescripcion = 1
        Me.ClientSize = New System.Drawing.Size(490, 463)
        Me.CriterioBusqueda = "Nombres"
        Me.InfoListDataGridView = Me.ClientesInfoListKryptonDataGridView
        Me.ListaCriterios.Add(CType(resources.GetObject("$this.ListaCriterios"), Csla.Tools.Criterios))
        Me.ListaCriterios.Add(CType(resources.GetObject("$this.ListaCriterios1"), Csla.Tools.Criterios))
        Me.Name = "frmPromptCliente"
        Me.Text = "Búsqueda de Clientes"
        CType(Me.grpCriterios.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCriterios.Panel.ResumeLayout(False)
        Me.grpCriterios.Panel.PerformLayout()
        CType(Me.grpCriterios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCriterios.ResumeLayout(False)
        CType(Me.grpResultados.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpResultados.Panel.ResumeLayout(False)
        CType(Me.grpResultados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpResultados.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.ResumeLayout(False)
        CType(Me.ClientesInfoListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientesInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClientesInfoListKryptonDataGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientesInfoListBindingSource As System.Windows.Forms.BindingSource
End Class
