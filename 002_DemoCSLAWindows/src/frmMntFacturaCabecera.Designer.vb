<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMntFacturaCabecera
    Inherits Csla.Tools._PlantillaMntDeGestor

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
        Dim ClienteLabel As System.Windows.Forms.Label
        Dim FechaLabel As System.Windows.Forms.Label
        Dim SerieLabel As System.Windows.Forms.Label
        Dim NumeroLabel As System.Windows.Forms.Label
        Dim SubTotalLabel As System.Windows.Forms.Label
        Dim ImpuestoLabel As System.Windows.Forms.Label
        Dim TotalLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnDel = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnEdit = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAdd = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnBuscar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.NumeroLabel1 = New System.Windows.Forms.Label
        Me.FacturaCabeceraBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TotalTextBox = New System.Windows.Forms.TextBox
        Me.SerieLabel1 = New System.Windows.Forms.Label
        Me.FechaLabel1 = New System.Windows.Forms.Label
        Me.ImpuestoTextBox = New System.Windows.Forms.TextBox
        Me.SubTotalTextBox = New System.Windows.Forms.TextBox
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.FacturaDetallesKryptonDataGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.IdProducto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FacturaDetallesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClienteTextBox = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        ClienteLabel = New System.Windows.Forms.Label
        FechaLabel = New System.Windows.Forms.Label
        SerieLabel = New System.Windows.Forms.Label
        NumeroLabel = New System.Windows.Forms.Label
        SubTotalLabel = New System.Windows.Forms.Label
        ImpuestoLabel = New System.Windows.Forms.Label
        TotalLabel = New System.Windows.Forms.Label
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.FacturaCabeceraBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.FacturaDetallesKryptonDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FacturaDetallesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClienteLabel
        '
        ClienteLabel.AutoSize = True
        ClienteLabel.BackColor = System.Drawing.Color.Transparent
        ClienteLabel.Location = New System.Drawing.Point(19, 14)
        ClienteLabel.Name = "ClienteLabel"
        ClienteLabel.Size = New System.Drawing.Size(42, 13)
        ClienteLabel.TabIndex = 0
        ClienteLabel.Text = "Cliente:"
        '
        'FechaLabel
        '
        FechaLabel.AutoSize = True
        FechaLabel.BackColor = System.Drawing.Color.Transparent
        FechaLabel.Location = New System.Drawing.Point(19, 43)
        FechaLabel.Name = "FechaLabel"
        FechaLabel.Size = New System.Drawing.Size(40, 13)
        FechaLabel.TabIndex = 2
        FechaLabel.Text = "Fecha:"
        '
        'SerieLabel
        '
        SerieLabel.AutoSize = True
        SerieLabel.BackColor = System.Drawing.Color.Transparent
        SerieLabel.Location = New System.Drawing.Point(19, 77)
        SerieLabel.Name = "SerieLabel"
        SerieLabel.Size = New System.Drawing.Size(34, 13)
        SerieLabel.TabIndex = 3
        SerieLabel.Text = "Serie:"
        '
        'NumeroLabel
        '
        NumeroLabel.AutoSize = True
        NumeroLabel.BackColor = System.Drawing.Color.Transparent
        NumeroLabel.Location = New System.Drawing.Point(123, 78)
        NumeroLabel.Name = "NumeroLabel"
        NumeroLabel.Size = New System.Drawing.Size(47, 13)
        NumeroLabel.TabIndex = 4
        NumeroLabel.Text = "Numero:"
        '
        'SubTotalLabel
        '
        SubTotalLabel.AutoSize = True
        SubTotalLabel.BackColor = System.Drawing.Color.Transparent
        SubTotalLabel.Location = New System.Drawing.Point(585, 303)
        SubTotalLabel.Name = "SubTotalLabel"
        SubTotalLabel.Size = New System.Drawing.Size(56, 13)
        SubTotalLabel.TabIndex = 5
        SubTotalLabel.Text = "Sub Total:"
        '
        'ImpuestoLabel
        '
        ImpuestoLabel.AutoSize = True
        ImpuestoLabel.BackColor = System.Drawing.Color.Transparent
        ImpuestoLabel.Location = New System.Drawing.Point(585, 330)
        ImpuestoLabel.Name = "ImpuestoLabel"
        ImpuestoLabel.Size = New System.Drawing.Size(53, 13)
        ImpuestoLabel.TabIndex = 6
        ImpuestoLabel.Text = "Impuesto:"
        '
        'TotalLabel
        '
        TotalLabel.AutoSize = True
        TotalLabel.BackColor = System.Drawing.Color.Transparent
        TotalLabel.Location = New System.Drawing.Point(606, 357)
        TotalLabel.Name = "TotalLabel"
        TotalLabel.Size = New System.Drawing.Size(34, 13)
        TotalLabel.TabIndex = 8
        TotalLabel.Text = "Total:"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.btnDel)
        Me.KryptonPanel1.Controls.Add(Me.btnEdit)
        Me.KryptonPanel1.Controls.Add(Me.btnAdd)
        Me.KryptonPanel1.Controls.Add(Me.btnBuscar)
        Me.KryptonPanel1.Controls.Add(NumeroLabel)
        Me.KryptonPanel1.Controls.Add(TotalLabel)
        Me.KryptonPanel1.Controls.Add(Me.NumeroLabel1)
        Me.KryptonPanel1.Controls.Add(SerieLabel)
        Me.KryptonPanel1.Controls.Add(Me.TotalTextBox)
        Me.KryptonPanel1.Controls.Add(Me.SerieLabel1)
        Me.KryptonPanel1.Controls.Add(ImpuestoLabel)
        Me.KryptonPanel1.Controls.Add(Me.FechaLabel1)
        Me.KryptonPanel1.Controls.Add(Me.ImpuestoTextBox)
        Me.KryptonPanel1.Controls.Add(FechaLabel)
        Me.KryptonPanel1.Controls.Add(SubTotalLabel)
        Me.KryptonPanel1.Controls.Add(Me.SubTotalTextBox)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel1.Controls.Add(ClienteLabel)
        Me.KryptonPanel1.Controls.Add(Me.ClienteTextBox)
        Me.KryptonPanel1.Controls.Add(Me.PictureBox1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 25)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(769, 396)
        Me.KryptonPanel1.TabIndex = 0
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(485, 334)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(90, 25)
        Me.btnDel.TabIndex = 11
        Me.btnDel.Text = "Eliminar"
        Me.btnDel.Values.ExtraText = ""
        Me.btnDel.Values.Image = Nothing
        Me.btnDel.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnDel.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnDel.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnDel.Values.Text = "Eliminar"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(484, 303)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(90, 25)
        Me.btnEdit.TabIndex = 11
        Me.btnEdit.Text = "Modificar"
        Me.btnEdit.Values.ExtraText = ""
        Me.btnEdit.Values.Image = Nothing
        Me.btnEdit.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnEdit.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnEdit.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnEdit.Values.Text = "Modificar"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(484, 270)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 25)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "Agregar"
        Me.btnAdd.Values.ExtraText = ""
        Me.btnAdd.Values.Image = Nothing
        Me.btnAdd.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnAdd.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnAdd.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnAdd.Values.Text = "Agregar"
        '
        'btnBuscar
        '
        Me.btnBuscar.Location = New System.Drawing.Point(364, 7)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 25)
        Me.btnBuscar.TabIndex = 1
        Me.btnBuscar.Values.ExtraText = ""
        Me.btnBuscar.Values.Image = My.Resources.Resources.buscar
        Me.btnBuscar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnBuscar.Values.Text = ""
        '
        'NumeroLabel1
        '
        Me.NumeroLabel1.BackColor = System.Drawing.Color.LightYellow
        Me.NumeroLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumeroLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaCabeceraBindingSource, "Numero", True))
        Me.NumeroLabel1.Location = New System.Drawing.Point(177, 72)
        Me.NumeroLabel1.Name = "NumeroLabel1"
        Me.NumeroLabel1.Size = New System.Drawing.Size(41, 24)
        Me.NumeroLabel1.TabIndex = 4
        Me.NumeroLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FacturaCabeceraBindingSource
        '
        Me.FacturaCabeceraBindingSource.DataSource = GetType(DemoCSLA.Libreria.Editables.FacturaCabecera)
        '
        'TotalTextBox
        '
        Me.TotalTextBox.BackColor = System.Drawing.Color.LightYellow
        Me.TotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaCabeceraBindingSource, "Total", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.TotalTextBox.Location = New System.Drawing.Point(647, 354)
        Me.TotalTextBox.Name = "TotalTextBox"
        Me.TotalTextBox.ReadOnly = True
        Me.TotalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TotalTextBox.TabIndex = 8
        '
        'SerieLabel1
        '
        Me.SerieLabel1.BackColor = System.Drawing.Color.LightYellow
        Me.SerieLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SerieLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaCabeceraBindingSource, "Serie", True))
        Me.SerieLabel1.Location = New System.Drawing.Point(66, 71)
        Me.SerieLabel1.Name = "SerieLabel1"
        Me.SerieLabel1.Size = New System.Drawing.Size(41, 23)
        Me.SerieLabel1.TabIndex = 3
        Me.SerieLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FechaLabel1
        '
        Me.FechaLabel1.BackColor = System.Drawing.Color.LightYellow
        Me.FechaLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FechaLabel1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaCabeceraBindingSource, "Fecha", True))
        Me.FechaLabel1.Location = New System.Drawing.Point(66, 39)
        Me.FechaLabel1.Name = "FechaLabel1"
        Me.FechaLabel1.Size = New System.Drawing.Size(183, 23)
        Me.FechaLabel1.TabIndex = 2
        Me.FechaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImpuestoTextBox
        '
        Me.ImpuestoTextBox.BackColor = System.Drawing.Color.LightYellow
        Me.ImpuestoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaCabeceraBindingSource, "Impuesto", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.ImpuestoTextBox.Location = New System.Drawing.Point(647, 327)
        Me.ImpuestoTextBox.Name = "ImpuestoTextBox"
        Me.ImpuestoTextBox.ReadOnly = True
        Me.ImpuestoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ImpuestoTextBox.TabIndex = 7
        '
        'SubTotalTextBox
        '
        Me.SubTotalTextBox.BackColor = System.Drawing.Color.LightYellow
        Me.SubTotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaCabeceraBindingSource, "SubTotal", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.SubTotalTextBox.Location = New System.Drawing.Point(647, 300)
        Me.SubTotalTextBox.Name = "SubTotalTextBox"
        Me.SubTotalTextBox.ReadOnly = True
        Me.SubTotalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SubTotalTextBox.TabIndex = 6
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.HeaderVisibleSecondary = False
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(18, 116)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.AutoScroll = True
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.FacturaDetallesKryptonDataGridView)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(461, 260)
        Me.KryptonHeaderGroup1.TabIndex = 5
        Me.KryptonHeaderGroup1.Text = "Detalle de Productos"
        Me.KryptonHeaderGroup1.ValuesPrimary.Description = ""
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Detalle de Productos"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup1.ValuesSecondary.Description = ""
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Description"
        Me.KryptonHeaderGroup1.ValuesSecondary.Image = Nothing
        '
        'FacturaDetallesKryptonDataGridView
        '
        Me.FacturaDetallesKryptonDataGridView.AllowUserToAddRows = False
        Me.FacturaDetallesKryptonDataGridView.AllowUserToDeleteRows = False
        Me.FacturaDetallesKryptonDataGridView.AutoGenerateColumns = False
        Me.FacturaDetallesKryptonDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.FacturaDetallesKryptonDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdProducto, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.FacturaDetallesKryptonDataGridView.DataSource = Me.FacturaDetallesBindingSource
        Me.FacturaDetallesKryptonDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FacturaDetallesKryptonDataGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
        Me.FacturaDetallesKryptonDataGridView.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.FacturaDetallesKryptonDataGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.FacturaDetallesKryptonDataGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.FacturaDetallesKryptonDataGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.FacturaDetallesKryptonDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.FacturaDetallesKryptonDataGridView.Name = "FacturaDetallesKryptonDataGridView"
        Me.FacturaDetallesKryptonDataGridView.ReadOnly = True
        Me.FacturaDetallesKryptonDataGridView.RowHeadersVisible = False
        Me.FacturaDetallesKryptonDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FacturaDetallesKryptonDataGridView.Size = New System.Drawing.Size(459, 230)
        Me.FacturaDetallesKryptonDataGridView.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.FacturaDetallesKryptonDataGridView.TabIndex = 0
        '
        'IdProducto
        '
        Me.IdProducto.DataPropertyName = "IdProducto"
        Me.IdProducto.HeaderText = "IdProducto"
        Me.IdProducto.Name = "IdProducto"
        Me.IdProducto.ReadOnly = True
        Me.IdProducto.Visible = False
        Me.IdProducto.Width = 93
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Producto"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 87
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Cantidad"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 87
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "PrecioUnitario"
        DataGridViewCellStyle5.Format = "C2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Precio Unitario"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 116
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Total"
        DataGridViewCellStyle6.Format = "C2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 65
        '
        'FacturaDetallesBindingSource
        '
        Me.FacturaDetallesBindingSource.DataMember = "FacturaDetalles"
        Me.FacturaDetallesBindingSource.DataSource = Me.FacturaCabeceraBindingSource
        '
        'ClienteTextBox
        '
        Me.ClienteTextBox.BackColor = System.Drawing.Color.LightYellow
        Me.ClienteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaCabeceraBindingSource, "Cliente", True))
        Me.ClienteTextBox.Location = New System.Drawing.Point(66, 11)
        Me.ClienteTextBox.Name = "ClienteTextBox"
        Me.ClienteTextBox.Size = New System.Drawing.Size(293, 20)
        Me.ClienteTextBox.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.ImageLocation = "http://www.sitio.example/images/logos/escudo120.png"
        Me.PictureBox1.Location = New System.Drawing.Point(588, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'frmMntFacturaCabecera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(769, 443)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.InfoListDataGridView = Me.FacturaDetallesKryptonDataGridView
        Me.Name = "frmMntFacturaCabecera"
        Me.Text = "Factura"
        Me.Controls.SetChildIndex(Me.KryptonPanel1, 0)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.FacturaCabeceraBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.FacturaDetallesKryptonDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FacturaDetallesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents NumeroLabel1 As System.Windows.Forms.Label
    Friend WithEvents FacturaCabeceraBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SerieLabel1 As System.Windows.Forms.Label
    Friend WithEvents FechaLabel1 As System.Windows.Forms.Label
    Friend WithEvents ClienteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ImpuestoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents FacturaDetallesKryptonDataGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents FacturaDetallesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnBuscar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnDel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEdit As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAdd As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents IdProducto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
