<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturaDetalle
    Inherits Csla.Tools._PlantillaMntDeGestor

    'Descartar invalidaciones de formulario generado por el Diseñador de Windows Forms 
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
        Dim PrecioUnitarioLabel As System.Windows.Forms.Label
        Dim CantidadLabel As System.Windows.Forms.Label
        Dim ProductoLabel As System.Windows.Forms.Label
        Dim TotalLabel As System.Windows.Forms.Label
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnBuscar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TotalTextBox = New System.Windows.Forms.TextBox
        Me.FacturaDetallesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FacturaCabeceraBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrecioUnitarioKryptonNumericUpDown = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.CantidadKryptonNumericUpDown = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.ProductoTextBox = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        PrecioUnitarioLabel = New System.Windows.Forms.Label
        CantidadLabel = New System.Windows.Forms.Label
        ProductoLabel = New System.Windows.Forms.Label
        TotalLabel = New System.Windows.Forms.Label
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.FacturaDetallesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FacturaCabeceraBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProductoLabel
        '
        ProductoLabel.AutoSize = True
        ProductoLabel.BackColor = System.Drawing.Color.Transparent
        ProductoLabel.Location = New System.Drawing.Point(14, 25)
        ProductoLabel.Name = "ProductoLabel"
        ProductoLabel.Size = New System.Drawing.Size(54, 13)
        ProductoLabel.TabIndex = 0
        ProductoLabel.Text = "Producto:"
        '
        'CantidadLabel
        '
        CantidadLabel.AutoSize = True
        CantidadLabel.BackColor = System.Drawing.Color.Transparent
        CantidadLabel.Location = New System.Drawing.Point(14, 63)
        CantidadLabel.Name = "CantidadLabel"
        CantidadLabel.Size = New System.Drawing.Size(54, 13)
        CantidadLabel.TabIndex = 2
        CantidadLabel.Text = "Cantidad:"
        '
        'PrecioUnitarioLabel
        '
        PrecioUnitarioLabel.AutoSize = True
        PrecioUnitarioLabel.BackColor = System.Drawing.Color.Transparent
        PrecioUnitarioLabel.Location = New System.Drawing.Point(14, 89)
        PrecioUnitarioLabel.Name = "PrecioUnitarioLabel"
        PrecioUnitarioLabel.Size = New System.Drawing.Size(80, 13)
        PrecioUnitarioLabel.TabIndex = 4
        PrecioUnitarioLabel.Text = "Precio Unitario:"
        '
        'TotalLabel
        '
        TotalLabel.AutoSize = True
        TotalLabel.BackColor = System.Drawing.Color.Transparent
        TotalLabel.Location = New System.Drawing.Point(14, 125)
        TotalLabel.Name = "TotalLabel"
        TotalLabel.Size = New System.Drawing.Size(35, 13)
        TotalLabel.TabIndex = 6
        TotalLabel.Text = "Total:"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.btnBuscar)
        Me.KryptonPanel1.Controls.Add(TotalLabel)
        Me.KryptonPanel1.Controls.Add(Me.TotalTextBox)
        Me.KryptonPanel1.Controls.Add(PrecioUnitarioLabel)
        Me.KryptonPanel1.Controls.Add(Me.PrecioUnitarioKryptonNumericUpDown)
        Me.KryptonPanel1.Controls.Add(CantidadLabel)
        Me.KryptonPanel1.Controls.Add(Me.CantidadKryptonNumericUpDown)
        Me.KryptonPanel1.Controls.Add(ProductoLabel)
        Me.KryptonPanel1.Controls.Add(Me.ProductoTextBox)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 25)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(338, 168)
        Me.KryptonPanel1.TabIndex = 10
        '
        'btnBuscar
        '
        Me.btnBuscar.Location = New System.Drawing.Point(276, 18)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 25)
        Me.btnBuscar.TabIndex = 8
        Me.btnBuscar.Values.ExtraText = ""
        Me.btnBuscar.Values.Image = Global.DemoCSLA.Windows.My.Resources.Resources.buscar
        Me.btnBuscar.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnBuscar.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnBuscar.Values.Text = ""
        '
        'TotalTextBox
        '
        Me.TotalTextBox.BackColor = System.Drawing.Color.LightYellow
        Me.TotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaDetallesBindingSource, "Total", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.TotalTextBox.Location = New System.Drawing.Point(100, 122)
        Me.TotalTextBox.Name = "TotalTextBox"
        Me.TotalTextBox.Size = New System.Drawing.Size(85, 21)
        Me.TotalTextBox.TabIndex = 7
        '
        'FacturaDetallesBindingSource
        '
        Me.FacturaDetallesBindingSource.DataMember = "FacturaDetalles"
        Me.FacturaDetallesBindingSource.DataSource = Me.FacturaCabeceraBindingSource
        '
        'FacturaCabeceraBindingSource
        '
        Me.FacturaCabeceraBindingSource.DataSource = GetType(DemoCSLA.Libreria.Editables.FacturaCabecera)
        '
        'PrecioUnitarioKryptonNumericUpDown
        '
        Me.PrecioUnitarioKryptonNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FacturaDetallesBindingSource, "PrecioUnitario", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "C2"))
        Me.PrecioUnitarioKryptonNumericUpDown.DecimalPlaces = 2
        Me.PrecioUnitarioKryptonNumericUpDown.Location = New System.Drawing.Point(100, 86)
        Me.PrecioUnitarioKryptonNumericUpDown.Name = "PrecioUnitarioKryptonNumericUpDown"
        Me.PrecioUnitarioKryptonNumericUpDown.Size = New System.Drawing.Size(85, 21)
        Me.PrecioUnitarioKryptonNumericUpDown.TabIndex = 5
        '
        'CantidadKryptonNumericUpDown
        '
        Me.CantidadKryptonNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FacturaDetallesBindingSource, "Cantidad", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CantidadKryptonNumericUpDown.Location = New System.Drawing.Point(100, 59)
        Me.CantidadKryptonNumericUpDown.Name = "CantidadKryptonNumericUpDown"
        Me.CantidadKryptonNumericUpDown.Size = New System.Drawing.Size(85, 21)
        Me.CantidadKryptonNumericUpDown.TabIndex = 3
        '
        'ProductoTextBox
        '
        Me.ProductoTextBox.BackColor = System.Drawing.Color.LightYellow
        Me.ProductoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FacturaDetallesBindingSource, "Producto", True))
        Me.ProductoTextBox.Location = New System.Drawing.Point(100, 22)
        Me.ProductoTextBox.Name = "ProductoTextBox"
        Me.ProductoTextBox.Size = New System.Drawing.Size(170, 21)
        Me.ProductoTextBox.TabIndex = 1
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataSource = Me.FacturaDetallesBindingSource
        '
        'frmFacturaDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(338, 215)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Name = "frmFacturaDetalle"
        Me.Text = "Detalles"
        Me.Controls.SetChildIndex(Me.KryptonPanel1, 0)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.FacturaDetallesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FacturaCabeceraBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents PrecioUnitarioKryptonNumericUpDown As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents FacturaDetallesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FacturaCabeceraBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CantidadKryptonNumericUpDown As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents ProductoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
