<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMntClientes
    Inherits Csla.Tools._PlantillaMantenimiento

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
        Dim ApellidosLabel As System.Windows.Forms.Label
        Dim CorreoLabel As System.Windows.Forms.Label
        Dim EdadLabel As System.Windows.Forms.Label
        Dim NombresLabel As System.Windows.Forms.Label
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.NombresTextBox = New System.Windows.Forms.TextBox()
        Me.ClientesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ClientesInfoListKryptonDataGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientesInfoListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EdadNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CorreoTextBox = New System.Windows.Forms.TextBox()
        Me.ApellidosTextBox = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        ApellidosLabel = New System.Windows.Forms.Label()
        CorreoLabel = New System.Windows.Forms.Label()
        EdadLabel = New System.Windows.Forms.Label()
        NombresLabel = New System.Windows.Forms.Label()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.ClientesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.ClientesInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientesInfoListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EdadNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ApellidosLabel
        '
        ApellidosLabel.AutoSize = True
        ApellidosLabel.BackColor = System.Drawing.Color.Transparent
        ApellidosLabel.Location = New System.Drawing.Point(12, 47)
        ApellidosLabel.Name = "ApellidosLabel"
        ApellidosLabel.Size = New System.Drawing.Size(52, 13)
        ApellidosLabel.TabIndex = 2
        ApellidosLabel.Text = "Apellidos:"
        '
        'CorreoLabel
        '
        CorreoLabel.AutoSize = True
        CorreoLabel.BackColor = System.Drawing.Color.Transparent
        CorreoLabel.Location = New System.Drawing.Point(12, 74)
        CorreoLabel.Name = "CorreoLabel"
        CorreoLabel.Size = New System.Drawing.Size(41, 13)
        CorreoLabel.TabIndex = 4
        CorreoLabel.Text = "Correo:"
        '
        'EdadLabel
        '
        EdadLabel.AutoSize = True
        EdadLabel.BackColor = System.Drawing.Color.Transparent
        EdadLabel.Location = New System.Drawing.Point(12, 98)
        EdadLabel.Name = "EdadLabel"
        EdadLabel.Size = New System.Drawing.Size(35, 13)
        EdadLabel.TabIndex = 6
        EdadLabel.Text = "Edad:"
        '
        'NombresLabel
        '
        NombresLabel.AutoSize = True
        NombresLabel.BackColor = System.Drawing.Color.Transparent
        NombresLabel.Location = New System.Drawing.Point(12, 18)
        NombresLabel.Name = "NombresLabel"
        NombresLabel.Size = New System.Drawing.Size(52, 13)
        NombresLabel.TabIndex = 7
        NombresLabel.Text = "Nombres:"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(NombresLabel)
        Me.KryptonPanel1.Controls.Add(Me.NombresTextBox)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel1.Controls.Add(EdadLabel)
        Me.KryptonPanel1.Controls.Add(Me.EdadNumericUpDown)
        Me.KryptonPanel1.Controls.Add(CorreoLabel)
        Me.KryptonPanel1.Controls.Add(Me.CorreoTextBox)
        Me.KryptonPanel1.Controls.Add(ApellidosLabel)
        Me.KryptonPanel1.Controls.Add(Me.ApellidosTextBox)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 25)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(536, 479)
        Me.KryptonPanel1.TabIndex = 0
        '
        'NombresTextBox
        '
        Me.NombresTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientesBindingSource, "Nombres", True))
        Me.NombresTextBox.Location = New System.Drawing.Point(79, 15)
        Me.NombresTextBox.Name = "NombresTextBox"
        Me.NombresTextBox.Size = New System.Drawing.Size(253, 20)
        Me.NombresTextBox.TabIndex = 8
        '
        'ClientesBindingSource
        '
        Me.ClientesBindingSource.DataSource = GetType(DemoCSLA.Libreria.Editables.Clientes)
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(13, 123)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.AutoScroll = True
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.ClientesInfoListKryptonDataGridView)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(503, 336)
        Me.KryptonHeaderGroup1.TabIndex = 4
        Me.KryptonHeaderGroup1.Text = "Lista de Clientes"
        Me.KryptonHeaderGroup1.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Lista de Clientes"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup1.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup1.ValuesSecondary.Image = Nothing
        '
        'ClientesInfoListKryptonDataGridView
        '
        Me.ClientesInfoListKryptonDataGridView.AllowUserToAddRows = False
        Me.ClientesInfoListKryptonDataGridView.AllowUserToDeleteRows = False
        Me.ClientesInfoListKryptonDataGridView.AutoGenerateColumns = False
        Me.ClientesInfoListKryptonDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.ClientesInfoListKryptonDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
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
        Me.ClientesInfoListKryptonDataGridView.ReadOnly = True
        Me.ClientesInfoListKryptonDataGridView.RowHeadersVisible = False
        Me.ClientesInfoListKryptonDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ClientesInfoListKryptonDataGridView.Size = New System.Drawing.Size(501, 306)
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
        'ClientesInfoListBindingSource
        '
        Me.ClientesInfoListBindingSource.DataSource = GetType(DemoCSLA.Libreria.SoloLectura.ClientesInfo)
        '
        'EdadNumericUpDown
        '
        Me.EdadNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ClientesBindingSource, "Edad", True))
        Me.EdadNumericUpDown.Location = New System.Drawing.Point(79, 96)
        Me.EdadNumericUpDown.Name = "EdadNumericUpDown"
        Me.EdadNumericUpDown.Size = New System.Drawing.Size(120, 20)
        Me.EdadNumericUpDown.TabIndex = 3
        '
        'CorreoTextBox
        '
        Me.CorreoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientesBindingSource, "Correo", True))
        Me.CorreoTextBox.Location = New System.Drawing.Point(79, 69)
        Me.CorreoTextBox.Name = "CorreoTextBox"
        Me.CorreoTextBox.Size = New System.Drawing.Size(253, 20)
        Me.CorreoTextBox.TabIndex = 2
        '
        'ApellidosTextBox
        '
        Me.ApellidosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientesBindingSource, "Apellidos", True))
        Me.ApellidosTextBox.Location = New System.Drawing.Point(79, 42)
        Me.ApellidosTextBox.Name = "ApellidosTextBox"
        Me.ApellidosTextBox.Size = New System.Drawing.Size(253, 20)
        Me.ApellidosTextBox.TabIndex = 1
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataSource = Me.ClientesBindingSource
        '
        'frmMntClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(536, 526)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.InfoListDataGridView = Me.ClientesInfoListKryptonDataGridView
        Me.Name = "frmMntClientes"
        Me.ObjetoBindingSourceEditable = Me.ClientesBindingSource
        Me.Text = "Mantenimiento de Clientes"
        Me.Controls.SetChildIndex(Me.KryptonPanel1, 0)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.ClientesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.ClientesInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientesInfoListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EdadNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents EdadNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClientesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CorreoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApellidosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents NombresTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClientesInfoListKryptonDataGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientesInfoListBindingSource As System.Windows.Forms.BindingSource

End Class
