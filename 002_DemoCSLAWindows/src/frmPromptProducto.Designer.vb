<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromptProducto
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPromptProducto))
        Me.ProductoInfoListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProductoInfoListKryptonDataGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        CType(Me.ProductoInfoListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductoInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpCriterios
        '
        Me.grpCriterios.Size = New System.Drawing.Size(490, 99)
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
        Me.grpResultados.Panel.Controls.Add(Me.ProductoInfoListKryptonDataGridView)
        Me.grpResultados.Size = New System.Drawing.Size(490, 347)
        Me.grpResultados.ValuesPrimary.Description = ""
        Me.grpResultados.ValuesPrimary.Heading = "Resultados"
        Me.grpResultados.ValuesPrimary.Image = Nothing
        Me.grpResultados.ValuesSecondary.Description = ""
        Me.grpResultados.ValuesSecondary.Heading = "Description"
        Me.grpResultados.ValuesSecondary.Image = Nothing
        '
        'rbSegundoFiltro
        '
        Me.rbSegundoFiltro.Size = New System.Drawing.Size(80, 19)
        Me.rbSegundoFiltro.Text = "Descripción"
        Me.rbSegundoFiltro.Values.ExtraText = ""
        Me.rbSegundoFiltro.Values.Image = Nothing
        Me.rbSegundoFiltro.Values.Text = "Descripción"
        '
        'rbPrimerFiltro
        '
        Me.rbPrimerFiltro.Size = New System.Drawing.Size(59, 19)
        Me.rbPrimerFiltro.Text = "Código"
        Me.rbPrimerFiltro.Values.ExtraText = ""
        Me.rbPrimerFiltro.Values.Image = Nothing
        Me.rbPrimerFiltro.Values.Text = "Código"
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
        Me.KryptonSplitContainer1.Size = New System.Drawing.Size(490, 451)
        Me.KryptonSplitContainer1.SplitterDistance = 99
        '
        'ProductoInfoListBindingSource
        '
        Me.ProductoInfoListBindingSource.DataSource = GetType(DemoCSLA.Libreria.SoloLectura.ProductoInfo)
        '
        'ProductoInfoListKryptonDataGridView
        '
        Me.ProductoInfoListKryptonDataGridView.AutoGenerateColumns = False
        Me.ProductoInfoListKryptonDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.ProductoInfoListKryptonDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.ProductoInfoListKryptonDataGridView.DataSource = Me.ProductoInfoListBindingSource
        Me.ProductoInfoListKryptonDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductoInfoListKryptonDataGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ProductoInfoListKryptonDataGridView.Name = "ProductoInfoListKryptonDataGridView"
        Me.ProductoInfoListKryptonDataGridView.RowHeadersVisible = False
        Me.ProductoInfoListKryptonDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ProductoInfoListKryptonDataGridView.Size = New System.Drawing.Size(488, 317)
        Me.ProductoInfoListKryptonDataGridView.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.ProductoInfoListKryptonDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IdProducto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdProducto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 97
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Codigo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 78
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "PrecioUnitario"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Precio Unitario"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 116
        '
        'frmPromptProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CampoDescripcion = 1
        Me.ClientSize = New System.Drawing.Size(490, 498)
        Me.CriterioBusqueda = "Codigo"
        Me.InfoListDataGridView = Me.ProductoInfoListKryptonDataGridView
        Me.ListaCriterios.Add(CType(resources.GetObject("$this.ListaCriterios"), Csla.Tools.Criterios))
        Me.ListaCriterios.Add(CType(resources.GetObject("$this.ListaCriterios1"), Csla.Tools.Criterios))
        Me.Name = "frmPromptProducto"
        Me.Text = "Búsqueda de Productos"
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
        CType(Me.ProductoInfoListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductoInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProductoInfoListKryptonDataGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductoInfoListBindingSource As System.Windows.Forms.BindingSource
End Class
