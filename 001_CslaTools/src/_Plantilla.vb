' Holds the key of the selected row of an assigned grid, shows the grid's row count when binding
' finishes, and restyles grids when the form loads. Callers assign InfoListDataGridView before
' binding so the binding-complete handler is attached. They then bind through CargaControl and
' read the key with CargaDatosActuales. That handler writes the row count to lblEstado and then
' raises DataGridCompleto.
Imports Csla
Imports ComponentFactory.Krypton.Toolkit
Imports System.ComponentModel
Imports Csla.Server

Public Class _Plantilla
    ''' <summary>
    ''' Filled from the first cell of the current row by CargaDatosActuales, or set directly through
    ''' Clave.
    ''' </summary>
    Private m_Clave As String
    ''' <summary>
    ''' Declared WithEvents so that each assignment through InfoListDataGridView moves the
    ''' DataBindingComplete handler to the new grid.
    ''' </summary>
    Private WithEvents m_InfoListDataGridView As DataGridView
    ''' <summary>
    ''' Raised only after the status label shows the new row count, so handlers can read the
    ''' finished grid.
    ''' </summary>
    Protected Event DataGridCompleto()
    Private Sub m_InfoListDataGridView_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles m_InfoListDataGridView.DataBindingComplete
        'Cuando se detecta que se carga Total la Grilla, se reemplaza el estado.
        If Not m_InfoListDataGridView Is Nothing Then
            lblEstado.Text = "Nro de Filas: {0}"
            ' The placeholder is filled in, so 25 rows gives "Nro de Filas: 25". RowCount also
            ' counts the blank new-row line when the grid allows adding rows.
            lblEstado.Text = String.Format(lblEstado.Text, m_InfoListDataGridView.RowCount.ToString)
            RaiseEvent DataGridCompleto()
        End If
    End Sub

    ''' <summary>
    ''' Metodo para cargar los datos desde el Servidor
    ''' </summary>
    Public Overridable Sub CargaDatosActuales()
        'Se verifica si el control no esta nulo.
        If Me.InfoListDataGridView Is Nothing Then
            Throw New CslaToolsException(My.Resources.InfoListDiseñador, CslaToolsException.TipoDeExcepcion.Plantilla)
        Else
            If Not Me.InfoListDataGridView.CurrentRow Is Nothing Then
                Try
                    ' Column 0 is taken as the key. An empty cell makes ToString throw, which is
                    ' reported as the CargaDatos error.
                    m_Clave = Me.InfoListDataGridView.CurrentRow.Cells.Item(0).Value.ToString
                Catch ex As Exception
                    Throw New CslaToolsException(My.Resources.CargaDatos, CslaToolsException.TipoDeExcepcion.Plantilla)
                End Try
            Else
                ' Reached when the grid has no current row, for example when it is empty.
                Throw New CslaToolsException(My.Resources.EscogerRegistros, CslaToolsException.TipoDeExcepcion.Plantilla)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Metodo que carga controles
    ''' </summary>
    Public Overridable Sub CargaControl(ByVal InfoListBindingSource As BindingSource, ByVal GetInfoList As Object)
        ' A DataPortalException is reported with its business exception's message. Any other
        ' failure gets a fixed text, and its details are not passed on.
        Try
            InfoListBindingSource.DataSource = GetInfoList
        Catch DEx As DataPortalException
            Throw New CslaToolsException(DEx.BusinessException.Message)
        Catch ex As Exception
            Throw New CslaToolsException("Cargar Control")
        End Try
    End Sub


    <Description("Campo Clave que se obtiene desde un DataGridView"), Category("Plantilla")> _
    Public Property Clave() As String
        Get
            Return m_Clave
        End Get
        Set(ByVal value As String)
            m_Clave = value
        End Set
    End Property

    <Category("Plantilla"), Description("Control DataGridView que se usará en el Formulario")> _
    Public Property InfoListDataGridView() As DataGridView
        Get
            Return Me.m_InfoListDataGridView
        End Get
        Set(ByVal value As DataGridView)
            m_InfoListDataGridView = value
        End Set
    End Property
    Public Overridable Sub Formulario(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiaGrillas()
    End Sub

    Private Sub CambiaGrillas()
        Dim ctl As Control, kryptongroup As KryptonHeaderGroup, kryptonPanel As KryptonPanel, ctlg As Control
        ' Only three levels are searched: grids placed directly on the form, grids inside a
        ' KryptonPanel, and grids inside a KryptonHeaderGroup's panel within such a panel. Deeper
        ' grids keep their style.
        For Each ctl In Me.Controls
            If TypeOf ctl Is KryptonDataGridView Then
                CType(ctl, KryptonDataGridView).GridStyles.Style = DataGridViewStyle.Sheet
            End If
            If TypeOf ctl Is KryptonPanel Then
                kryptonPanel = CType(ctl, KryptonPanel)
                For Each ctlg In kryptonPanel.Controls
                    If TypeOf ctlg Is KryptonHeaderGroup Then
                        kryptongroup = CType(ctlg, KryptonHeaderGroup)
                        If Not kryptongroup.Panel Is Nothing Then
                            For Each ctlc As Control In kryptongroup.Panel.Controls
                                If TypeOf ctlc Is KryptonDataGridView Then
                                    CType(ctlc, KryptonDataGridView).GridStyles.Style = DataGridViewStyle.Sheet
                                End If
                            Next
                        End If
                    End If
                    If TypeOf ctlg Is KryptonDataGridView Then
                        CType(ctlg, KryptonDataGridView).GridStyles.Style = DataGridViewStyle.Sheet
                    End If
                Next
            End If
        Next

    End Sub
End Class
