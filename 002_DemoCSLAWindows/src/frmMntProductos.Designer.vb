<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMntProductos
    Inherits Global.Csla.Tools._PlantillaMantenimiento

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim DescripcionLabel As System.Windows.Forms.Label
        Dim PrecioUnitarioLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.PrecioUnitarioKryptonNumericUpDown = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.ProductoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.ProductoInfoListKryptonDataGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrecioUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductoInfoListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DescripcionTextBox = New System.Windows.Forms.TextBox
        Me.CodigoTextBox = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CodigoLabel = New System.Windows.Forms.Label
        DescripcionLabel = New System.Windows.Forms.Label
        PrecioUnitarioLabel = New System.Windows.Forms.Label
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.ProductoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.ProductoInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductoInfoListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodigoLabel
        '
        CodigoLabel.AutoSize = True
        CodigoLabel.BackColor = System.Drawing.Color.Transparent
        CodigoLabel.Location = New System.Drawing.Point(8, 19)
        CodigoLabel.Name = "CodigoLabel"
        CodigoLabel.Size = New System.Drawing.Size(44, 13)
        CodigoLabel.TabIndex = 0
        CodigoLabel.Text = "Codigo:"
        '
        'DescripcionLabel
        '
        DescripcionLabel.AutoSize = True
        DescripcionLabel.BackColor = System.Drawing.Color.Transparent
        DescripcionLabel.Location = New System.Drawing.Point(8, 46)
        DescripcionLabel.Name = "DescripcionLabel"
        DescripcionLabel.Size = New System.Drawing.Size(65, 13)
        DescripcionLabel.TabIndex = 2
        DescripcionLabel.Text = "Descripcion:"
        '
        'PrecioUnitarioLabel
        '
        PrecioUnitarioLabel.AutoSize = True
        PrecioUnitarioLabel.BackColor = System.Drawing.Color.Transparent
        PrecioUnitarioLabel.Location = New System.Drawing.Point(9, 74)
        PrecioUnitarioLabel.Name = "PrecioUnitarioLabel"
        PrecioUnitarioLabel.Size = New System.Drawing.Size(80, 13)
        PrecioUnitarioLabel.TabIndex = 5
        PrecioUnitarioLabel.Text = "Precio Unitario:"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(PrecioUnitarioLabel)
        Me.KryptonPanel1.Controls.Add(Me.PrecioUnitarioKryptonNumericUpDown)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel1.Controls.Add(DescripcionLabel)
        Me.KryptonPanel1.Controls.Add(Me.DescripcionTextBox)
        Me.KryptonPanel1.Controls.Add(CodigoLabel)
        Me.KryptonPanel1.Controls.Add(Me.CodigoTextBox)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 25)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(459, 409)
        Me.KryptonPanel1.TabIndex = 9
        '
        'PrecioUnitarioKryptonNumericUpDown
        '
        Me.PrecioUnitarioKryptonNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ProductoBindingSource, "PrecioUnitario", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrecioUnitarioKryptonNumericUpDown.DecimalPlaces = 2
        Me.PrecioUnitarioKryptonNumericUpDown.Location = New System.Drawing.Point(95, 69)
        Me.PrecioUnitarioKryptonNumericUpDown.Name = "PrecioUnitarioKryptonNumericUpDown"
        Me.PrecioUnitarioKryptonNumericUpDown.Size = New System.Drawing.Size(120, 21)
        Me.PrecioUnitarioKryptonNumericUpDown.TabIndex = 6
        '
        'ProductoBindingSource
        '
        Me.ProductoBindingSource.DataSource = GetType(DemoCSLA.Libreria.Editables.Producto)
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(9, 96)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.AutoScroll = True
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.ProductoInfoListKryptonDataGridView)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(430, 293)
        Me.KryptonHeaderGroup1.TabIndex = 4
        Me.KryptonHeaderGroup1.Text = "Lista de Productos"
        Me.KryptonHeaderGroup1.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Lista de Productos"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup1.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup1.ValuesSecondary.Image = Nothing
        '
        'ProductoInfoListKryptonDataGridView
        '
        Me.ProductoInfoListKryptonDataGridView.AllowUserToAddRows = False
        Me.ProductoInfoListKryptonDataGridView.AllowUserToDeleteRows = False
        Me.ProductoInfoListKryptonDataGridView.AutoGenerateColumns = False
        Me.ProductoInfoListKryptonDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ProductoInfoListKryptonDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ProductoInfoListKryptonDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.PrecioUnitario})
        Me.ProductoInfoListKryptonDataGridView.DataSource = Me.ProductoInfoListBindingSource
        Me.ProductoInfoListKryptonDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductoInfoListKryptonDataGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.ProductoInfoListKryptonDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ProductoInfoListKryptonDataGridView.Name = "ProductoInfoListKryptonDataGridView"
        Me.ProductoInfoListKryptonDataGridView.ReadOnly = True
        Me.ProductoInfoListKryptonDataGridView.RowHeadersVisible = False
        Me.ProductoInfoListKryptonDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ProductoInfoListKryptonDataGridView.Size = New System.Drawing.Size(428, 263)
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
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Codigo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codigo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descripcion"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'PrecioUnitario
        '
        Me.PrecioUnitario.DataPropertyName = "PrecioUnitario"
        DataGridViewCellStyle7.Format = "C2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.PrecioUnitario.DefaultCellStyle = DataGridViewCellStyle7
        Me.PrecioUnitario.HeaderText = "Precio Unitario"
        Me.PrecioUnitario.Name = "PrecioUnitario"
        Me.PrecioUnitario.ReadOnly = True
        '
        'ProductoInfoListBindingSource
        '
        Me.ProductoInfoListBindingSource.DataSource = GetType(DemoCSLA.Libreria.SoloLectura.ProductoInfo)
        '
        'DescripcionTextBox
        '
        Me.DescripcionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ProductoBindingSource, "Descripcion", True))
        Me.DescripcionTextBox.Location = New System.Drawing.Point(95, 39)
        Me.DescripcionTextBox.Name = "DescripcionTextBox"
        Me.DescripcionTextBox.Size = New System.Drawing.Size(191, 21)
        Me.DescripcionTextBox.TabIndex = 3
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.BackColor = System.Drawing.Color.LightYellow
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ProductoBindingSource, "Codigo", True))
        Me.CodigoTextBox.Location = New System.Drawing.Point(95, 12)
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.ReadOnly = True
        Me.CodigoTextBox.Size = New System.Drawing.Size(191, 21)
        Me.CodigoTextBox.TabIndex = 1
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataSource = Me.ProductoBindingSource
        '
        'frmMntProductos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(459, 456)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.InfoListDataGridView = Me.ProductoInfoListKryptonDataGridView
        Me.Name = "frmMntProductos"
        Me.ObjetoBindingSourceEditable = Me.ProductoBindingSource
        Me.ObjetoBindingSourceLista = Me.ProductoInfoListBindingSource
        Me.Text = "Mantenimiento de Productos"
        Me.Controls.SetChildIndex(Me.KryptonPanel1, 0)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.ProductoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.ProductoInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductoInfoListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ProductoInfoListKryptonDataGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents ProductoInfoListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DescripcionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProductoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CodigoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents PrecioUnitarioKryptonNumericUpDown As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioUnitario As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
