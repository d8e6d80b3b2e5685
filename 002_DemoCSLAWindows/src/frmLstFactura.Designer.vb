<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLstFactura
	Inherits Csla.Tools._PlantillaGestor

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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLstFactura))
		Dim FacturaDetalleColCantidadDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim FacturaDetalleColTotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim FacturaDetalleColTotalDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.FacturaCabeceraInfoListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.FacturaDetalleInfoListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.Division = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
		Me.FacturaCabeceraInfoListKryptonDataGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
		Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.grpDetalles = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
		Me.FacturaDetalleInfoListDataGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
		Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.rbNumero = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
		Me.rbClientes = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
		CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonSplitContainer1.Panel1.SuspendLayout()
		CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonSplitContainer1.Panel2.SuspendLayout()
		Me.KryptonSplitContainer1.SuspendLayout()
		CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonHeaderGroup1.Panel.SuspendLayout()
		Me.KryptonHeaderGroup1.SuspendLayout()
		CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonHeaderGroup2.Panel.SuspendLayout()
		Me.KryptonHeaderGroup2.SuspendLayout()
		CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonHeaderGroup3.Panel.SuspendLayout()
		Me.KryptonHeaderGroup3.SuspendLayout()
		CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonPanel1.SuspendLayout()
		CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonSplitContainer2.Panel1.SuspendLayout()
		CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonSplitContainer2.Panel2.SuspendLayout()
		Me.KryptonSplitContainer2.SuspendLayout()
		CType(Me.FacturaCabeceraInfoListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FacturaDetalleInfoListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Division, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Division.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Division.Panel1.SuspendLayout()
		CType(Me.Division.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Division.Panel2.SuspendLayout()
		Me.Division.SuspendLayout()
		CType(Me.FacturaCabeceraInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grpDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grpDetalles.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpDetalles.Panel.SuspendLayout()
		Me.grpDetalles.SuspendLayout()
		CType(Me.FacturaDetalleInfoListDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'KryptonSplitContainer1
		'
		Me.KryptonSplitContainer1.Size = New System.Drawing.Size(682, 107)
		'
		'KryptonHeaderGroup1
		'
		Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.rbNumero)
		Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.rbClientes)
		Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(346, 107)
		Me.KryptonHeaderGroup1.ValuesPrimary.Description = ""
		Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Criterios de Búsqueda"
		Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
		Me.KryptonHeaderGroup1.ValuesSecondary.Description = ""
		Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Description"
		Me.KryptonHeaderGroup1.ValuesSecondary.Image = Nothing
		'
		'KryptonHeaderGroup2
		'
		Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(331, 107)
		Me.KryptonHeaderGroup2.ValuesPrimary.Description = ""
		Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Valores"
		Me.KryptonHeaderGroup2.ValuesPrimary.Image = Nothing
		Me.KryptonHeaderGroup2.ValuesSecondary.Description = ""
		Me.KryptonHeaderGroup2.ValuesSecondary.Heading = "Description"
		Me.KryptonHeaderGroup2.ValuesSecondary.Image = Nothing
		'
		'KryptonHeaderGroup3
		'
		Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.Division)
		Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(682, 308)
		Me.KryptonHeaderGroup3.ValuesPrimary.Description = ""
		Me.KryptonHeaderGroup3.ValuesPrimary.Heading = "Lista de "
		Me.KryptonHeaderGroup3.ValuesPrimary.Image = Nothing
		Me.KryptonHeaderGroup3.ValuesSecondary.Description = ""
		Me.KryptonHeaderGroup3.ValuesSecondary.Heading = "Description"
		Me.KryptonHeaderGroup3.ValuesSecondary.Image = Nothing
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
		'KryptonSplitContainer2
		'
		Me.KryptonSplitContainer2.SplitterDistance = 107
		'
		'FacturaCabeceraInfoListBindingSource
		'
		Me.FacturaCabeceraInfoListBindingSource.DataSource = GetType(DemoCSLA.Libreria.SoloLectura.FacturaCabeceraInfo)
		'
		'FacturaDetalleInfoListBindingSource
		'
		Me.FacturaDetalleInfoListBindingSource.DataMember = "FacturaDetalleInfoList"
		Me.FacturaDetalleInfoListBindingSource.DataSource = Me.FacturaCabeceraInfoListBindingSource
		'
		'Division
		'
		Me.Division.Cursor = System.Windows.Forms.Cursors.Default
		Me.Division.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Division.Location = New System.Drawing.Point(0, 0)
		Me.Division.Name = "Division"
		Me.Division.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'Division.Panel1
		'
		Me.Division.Panel1.Controls.Add(Me.FacturaCabeceraInfoListKryptonDataGridView)
		'
		'Division.Panel2
		'
		Me.Division.Panel2.AutoScroll = True
		Me.Division.Panel2.Controls.Add(Me.grpDetalles)
		Me.Division.Size = New System.Drawing.Size(680, 278)
		Me.Division.SplitterDistance = 131
		Me.Division.TabIndex = 2
		'
		'FacturaCabeceraInfoListKryptonDataGridView
		'
		Me.FacturaCabeceraInfoListKryptonDataGridView.AllowUserToAddRows = False
		Me.FacturaCabeceraInfoListKryptonDataGridView.AllowUserToDeleteRows = False
		Me.FacturaCabeceraInfoListKryptonDataGridView.AutoGenerateColumns = False
		Me.FacturaCabeceraInfoListKryptonDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.FacturaCabeceraInfoListKryptonDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
		Me.FacturaCabeceraInfoListKryptonDataGridView.DataSource = Me.FacturaCabeceraInfoListBindingSource
		Me.FacturaCabeceraInfoListKryptonDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
		Me.FacturaCabeceraInfoListKryptonDataGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
		Me.FacturaCabeceraInfoListKryptonDataGridView.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
		Me.FacturaCabeceraInfoListKryptonDataGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
		Me.FacturaCabeceraInfoListKryptonDataGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
		Me.FacturaCabeceraInfoListKryptonDataGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
		Me.FacturaCabeceraInfoListKryptonDataGridView.Location = New System.Drawing.Point(0, 0)
		Me.FacturaCabeceraInfoListKryptonDataGridView.Name = "FacturaCabeceraInfoListKryptonDataGridView"
		Me.FacturaCabeceraInfoListKryptonDataGridView.ReadOnly = True
		Me.FacturaCabeceraInfoListKryptonDataGridView.RowHeadersVisible = False
		Me.FacturaCabeceraInfoListKryptonDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.FacturaCabeceraInfoListKryptonDataGridView.Size = New System.Drawing.Size(680, 131)
		Me.FacturaCabeceraInfoListKryptonDataGridView.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
		Me.FacturaCabeceraInfoListKryptonDataGridView.TabIndex = 0
		'
		'DataGridViewTextBoxColumn1
		'
		Me.DataGridViewTextBoxColumn1.DataPropertyName = "IdFactura"
		Me.DataGridViewTextBoxColumn1.HeaderText = "IdFactura"
		Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
		Me.DataGridViewTextBoxColumn1.ReadOnly = True
		Me.DataGridViewTextBoxColumn1.Visible = False
		Me.DataGridViewTextBoxColumn1.Width = 65
		'
		'DataGridViewTextBoxColumn2
		'
		Me.DataGridViewTextBoxColumn2.DataPropertyName = "Cliente"
		Me.DataGridViewTextBoxColumn2.HeaderText = "Cliente"
		Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
		Me.DataGridViewTextBoxColumn2.ReadOnly = True
		Me.DataGridViewTextBoxColumn2.Width = 136
		'
		'DataGridViewTextBoxColumn3
		'
		Me.DataGridViewTextBoxColumn3.DataPropertyName = "Fecha"
		Me.DataGridViewTextBoxColumn3.HeaderText = "Fecha"
		Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
		Me.DataGridViewTextBoxColumn3.ReadOnly = True
		Me.DataGridViewTextBoxColumn3.Width = 136
		'
		'DataGridViewTextBoxColumn4
		'
		Me.DataGridViewTextBoxColumn4.DataPropertyName = "SubTotal"
		FacturaDetalleColCantidadDataGridViewTextBoxColumn1.Format = "C2"
		FacturaDetalleColCantidadDataGridViewTextBoxColumn1.NullValue = Nothing
		Me.DataGridViewTextBoxColumn4.DefaultCellStyle = FacturaDetalleColCantidadDataGridViewTextBoxColumn1
		Me.DataGridViewTextBoxColumn4.HeaderText = "SubTotal"
		Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
		Me.DataGridViewTextBoxColumn4.ReadOnly = True
		Me.DataGridViewTextBoxColumn4.Width = 135
		'
		'DataGridViewTextBoxColumn5
		'
		Me.DataGridViewTextBoxColumn5.DataPropertyName = "Impuesto"
		FacturaDetalleColTotalDataGridViewTextBoxColumn.Format = "C2"
		FacturaDetalleColTotalDataGridViewTextBoxColumn.NullValue = Nothing
		Me.DataGridViewTextBoxColumn5.DefaultCellStyle = FacturaDetalleColTotalDataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn5.HeaderText = "Impuesto"
		Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
		Me.DataGridViewTextBoxColumn5.ReadOnly = True
		Me.DataGridViewTextBoxColumn5.Width = 136
		'
		'DataGridViewTextBoxColumn6
		'
		Me.DataGridViewTextBoxColumn6.DataPropertyName = "Total"
		FacturaDetalleColTotalDataGridViewTextBoxColumn1.Format = "C2"
		FacturaDetalleColTotalDataGridViewTextBoxColumn1.NullValue = Nothing
		Me.DataGridViewTextBoxColumn6.DefaultCellStyle = FacturaDetalleColTotalDataGridViewTextBoxColumn1
		Me.DataGridViewTextBoxColumn6.HeaderText = "Total"
		Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
		Me.DataGridViewTextBoxColumn6.ReadOnly = True
		Me.DataGridViewTextBoxColumn6.Width = 136
		'
		'grpDetalles
		'
		Me.grpDetalles.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grpDetalles.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
		Me.grpDetalles.Location = New System.Drawing.Point(0, 0)
		Me.grpDetalles.Name = "grpDetalles"
		'
		'grpDetalles.Panel
		'
		Me.grpDetalles.Panel.Controls.Add(Me.FacturaDetalleInfoListDataGridView)
		Me.grpDetalles.Size = New System.Drawing.Size(680, 142)
		Me.grpDetalles.TabIndex = 1
		Me.grpDetalles.Text = "Detalle de la Factura"
		Me.grpDetalles.ValuesPrimary.Description = ""
		Me.grpDetalles.ValuesPrimary.Heading = "Detalle de la Factura"
		Me.grpDetalles.ValuesPrimary.Image = Nothing
		Me.grpDetalles.ValuesSecondary.Description = ""
		Me.grpDetalles.ValuesSecondary.Heading = ""
		Me.grpDetalles.ValuesSecondary.Image = Nothing
		'
		'FacturaDetalleInfoListDataGridView
		'
		Me.FacturaDetalleInfoListDataGridView.AllowUserToAddRows = False
		Me.FacturaDetalleInfoListDataGridView.AllowUserToDeleteRows = False
		Me.FacturaDetalleInfoListDataGridView.AutoGenerateColumns = False
		Me.FacturaDetalleInfoListDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
		Me.FacturaDetalleInfoListDataGridView.DataSource = Me.FacturaDetalleInfoListBindingSource
		Me.FacturaDetalleInfoListDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
		Me.FacturaDetalleInfoListDataGridView.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Sheet
		Me.FacturaDetalleInfoListDataGridView.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
		Me.FacturaDetalleInfoListDataGridView.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
		Me.FacturaDetalleInfoListDataGridView.GridStyles.StyleDataCells = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
		Me.FacturaDetalleInfoListDataGridView.GridStyles.StyleRow = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
		Me.FacturaDetalleInfoListDataGridView.Location = New System.Drawing.Point(0, 0)
		Me.FacturaDetalleInfoListDataGridView.Name = "FacturaDetalleInfoListDataGridView"
		Me.FacturaDetalleInfoListDataGridView.ReadOnly = True
		Me.FacturaDetalleInfoListDataGridView.RowHeadersVisible = False
		Me.FacturaDetalleInfoListDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.FacturaDetalleInfoListDataGridView.Size = New System.Drawing.Size(678, 117)
		Me.FacturaDetalleInfoListDataGridView.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
		Me.FacturaDetalleInfoListDataGridView.TabIndex = 0
		'
		'DataGridViewTextBoxColumn10
		'
		Me.DataGridViewTextBoxColumn10.DataPropertyName = "Producto"
		Me.DataGridViewTextBoxColumn10.HeaderText = "Producto"
		Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
		Me.DataGridViewTextBoxColumn10.ReadOnly = True
		'
		'DataGridViewTextBoxColumn11
		'
		Me.DataGridViewTextBoxColumn11.DataPropertyName = "Cantidad"
		Me.DataGridViewTextBoxColumn11.HeaderText = "Cantidad"
		Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
		Me.DataGridViewTextBoxColumn11.ReadOnly = True
		'
		'DataGridViewTextBoxColumn12
		'
		Me.DataGridViewTextBoxColumn12.DataPropertyName = "PrecioUnitario"
		DataGridViewCellStyle1.Format = "C2"
		DataGridViewCellStyle1.NullValue = Nothing
		Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle1
		Me.DataGridViewTextBoxColumn12.HeaderText = "Precio Unitario"
		Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
		Me.DataGridViewTextBoxColumn12.ReadOnly = True
		'
		'DataGridViewTextBoxColumn13
		'
		Me.DataGridViewTextBoxColumn13.DataPropertyName = "Total"
		DataGridViewCellStyle2.Format = "C2"
		DataGridViewCellStyle2.NullValue = Nothing
		Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle2
		Me.DataGridViewTextBoxColumn13.HeaderText = "Total"
		Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
		Me.DataGridViewTextBoxColumn13.ReadOnly = True
		'
		'rbNumero
		'
		Me.rbNumero.Location = New System.Drawing.Point(204, 30)
		Me.rbNumero.Name = "rbNumero"
		Me.rbNumero.Size = New System.Drawing.Size(63, 19)
		Me.rbNumero.TabIndex = 2
		Me.rbNumero.Text = "Numero"
		Me.rbNumero.Values.ExtraText = ""
		Me.rbNumero.Values.Image = Nothing
		Me.rbNumero.Values.Text = "Numero"
		'
		'rbClientes
		'
		Me.rbClientes.Checked = True
		Me.rbClientes.Location = New System.Drawing.Point(48, 29)
		Me.rbClientes.Name = "rbClientes"
		Me.rbClientes.Size = New System.Drawing.Size(62, 19)
		Me.rbClientes.TabIndex = 1
		Me.rbClientes.Text = "Clientes"
		Me.rbClientes.Values.ExtraText = ""
		Me.rbClientes.Values.Image = Nothing
		Me.rbClientes.Values.Text = "Clientes"
		'
		'frmLstFactura
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(682, 467)
		Me.CriterioBusqueda = "Nombres"
		Me.InfoListDataGridView = Me.FacturaCabeceraInfoListKryptonDataGridView
		Me.ListaCriterios.Add(CType(resources.GetObject("$this.ListaCriterios"), Csla.Tools.Criterios))
		Me.ListaCriterios.Add(CType(resources.GetObject("$this.ListaCriterios1"), Csla.Tools.Criterios))
		Me.Name = "frmLstFactura"
		Me.Text = "Facturas"
		CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonSplitContainer1.Panel1.ResumeLayout(False)
		CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonSplitContainer1.Panel2.ResumeLayout(False)
		CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonSplitContainer1.ResumeLayout(False)
		CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
		Me.KryptonHeaderGroup1.Panel.PerformLayout()
		CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonHeaderGroup1.ResumeLayout(False)
		CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
		Me.KryptonHeaderGroup2.Panel.PerformLayout()
		CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonHeaderGroup2.ResumeLayout(False)
		CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonHeaderGroup3.Panel.ResumeLayout(False)
		CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonHeaderGroup3.ResumeLayout(False)
		CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonPanel1.ResumeLayout(False)
		CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonSplitContainer2.Panel1.ResumeLayout(False)
		CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonSplitContainer2.Panel2.ResumeLayout(False)
		CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonSplitContainer2.ResumeLayout(False)
		CType(Me.FacturaCabeceraInfoListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FacturaDetalleInfoListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Division.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Division.Panel1.ResumeLayout(False)
		CType(Me.Division.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Division.Panel2.ResumeLayout(False)
		CType(Me.Division, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Division.ResumeLayout(False)
		CType(Me.FacturaCabeceraInfoListKryptonDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grpDetalles.Panel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpDetalles.Panel.ResumeLayout(False)
		CType(Me.grpDetalles, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpDetalles.ResumeLayout(False)
		CType(Me.FacturaDetalleInfoListDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents FacturaCabeceraInfoListBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents FacturaDetalleInfoListBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents Division As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
	Friend WithEvents FacturaCabeceraInfoListKryptonDataGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
	Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents grpDetalles As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
	Friend WithEvents FacturaDetalleInfoListDataGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
	Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents rbNumero As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
	Friend WithEvents rbClientes As ComponentFactory.Krypton.Toolkit.KryptonRadioButton

End Class
