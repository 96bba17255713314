<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim uxColumnFechaSaldo_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim uxColumnSaldo_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim uxColumnLimiteCredito_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim uxColumnExcesoCredito_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CuentasTesoreriaForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCuentaTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminadoSN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPolizaCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPolizaCreditoSN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnLimiteCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnExcesoCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTarjetaSN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTarjeta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCuentaCorriente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIban = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSufijoOrdenante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigoPostal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltSociedad = New General.FiltroComboSociedad()
        Me.uxfltHabilitarCuenta = New Recursos.FiltroCombo()
        Me.uxfltPredeterminado = New Recursos.FiltroCombo()
        Me.uxfltProvincia = New Recursos.FiltroCombo()
        Me.uxfltPoblacion = New Recursos.FiltroText()
        Me.uxfltDireccion = New Recursos.FiltroText()
        Me.uxfltPersonaContacto = New Recursos.FiltroText()
        Me.uxfltNombre = New Recursos.FiltroText()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonVerMovimientos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerLiquidaciones = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerTraspasos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerExtracto = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContabilidad = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonCuentasContablesTodasTesorerias = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripContabilidad.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        '
        'uxToolStripContainer.BottomToolStripPanel
        '
        Me.uxToolStripContainer.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxToolStripContainer.ContentPanel
        '
        Me.uxToolStripContainer.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripContainer.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'uxToolStripContainer.LeftToolStripPanel
        '
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        '
        'uxToolStripContainer.RightToolStripPanel
        '
        Me.uxToolStripContainer.RightToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.RightToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.RightToolStripPanelVisible = False
        Me.uxToolStripContainer.Size = New System.Drawing.Size(1016, 734)
        Me.uxToolStripContainer.TabIndex = 0
        Me.uxToolStripContainer.Text = "ToolStripContainer1"
        '
        'uxToolStripContainer.TopToolStripPanel
        '
        Me.uxToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.TopToolStripPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripContabilidad)
        Me.uxToolStripContainer.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 55)
        Me.uxToolStripContainer.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxStatusStrip
        '
        Me.uxStatusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.uxStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripStatusLabelFiltro, Me.uxToolStripStatusLabelRegistros, Me.uxToolStripProgressBar})
        Me.uxStatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.uxStatusStrip.Name = "uxStatusStrip"
        Me.uxStatusStrip.ShowItemToolTips = True
        Me.uxStatusStrip.Size = New System.Drawing.Size(1016, 24)
        Me.uxStatusStrip.TabIndex = 0
        '
        'uxToolStripStatusLabelFiltro
        '
        Me.uxToolStripStatusLabelFiltro.AutoToolTip = True
        Me.uxToolStripStatusLabelFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelFiltro.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelFiltro.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelFiltro.Name = "uxToolStripStatusLabelFiltro"
        Me.uxToolStripStatusLabelFiltro.Size = New System.Drawing.Size(719, 19)
        Me.uxToolStripStatusLabelFiltro.Spring = True
        Me.uxToolStripStatusLabelFiltro.Text = "Sin filtro"
        Me.uxToolStripStatusLabelFiltro.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'uxToolStripStatusLabelRegistros
        '
        Me.uxToolStripStatusLabelRegistros.AutoSize = False
        Me.uxToolStripStatusLabelRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelRegistros.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelRegistros.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelRegistros.Name = "uxToolStripStatusLabelRegistros"
        Me.uxToolStripStatusLabelRegistros.Size = New System.Drawing.Size(180, 19)
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando 0 registro(s)"
        Me.uxToolStripStatusLabelRegistros.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'uxToolStripProgressBar
        '
        Me.uxToolStripProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.uxToolStripProgressBar.AutoSize = False
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        Me.uxToolStripProgressBar.Size = New System.Drawing.Size(100, 18)
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCuentaTesoreria, Me.uxColumnIdSociedad, Me.uxColumnNombre, Me.uxColumnPredeterminadoSN, Me.uxColumnPredeterminado, Me.uxColumnFechaSaldo, Me.uxColumnSaldo, Me.uxColumnPolizaCredito, Me.uxColumnPolizaCreditoSN, Me.uxColumnLimiteCredito, Me.uxColumnExcesoCredito, Me.uxColumnTarjetaSN, Me.uxColumnTarjeta, Me.uxColumnCuentaCorriente, Me.uxColumnIban, Me.uxColumnSufijoOrdenante, Me.uxColumnDireccion, Me.uxColumnPoblacion, Me.uxColumnCodigoPostal, Me.uxColumnProvincia, Me.uxColumnPais, Me.uxColumnObservaciones})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 129)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 547)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdCuentaTesoreria
        '
        Me.uxColumnIdCuentaTesoreria.DataPropertyName = "IdCuentaTesoreria"
        Me.uxColumnIdCuentaTesoreria.HeaderText = "IdCuentaTesoreria"
        Me.uxColumnIdCuentaTesoreria.Name = "uxColumnIdCuentaTesoreria"
        Me.uxColumnIdCuentaTesoreria.ReadOnly = True
        Me.uxColumnIdCuentaTesoreria.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnPredeterminadoSN
        '
        Me.uxColumnPredeterminadoSN.DataPropertyName = "PredeterminadoSN"
        Me.uxColumnPredeterminadoSN.HeaderText = "Predeterminada"
        Me.uxColumnPredeterminadoSN.Name = "uxColumnPredeterminadoSN"
        Me.uxColumnPredeterminadoSN.ReadOnly = True
        Me.uxColumnPredeterminadoSN.Width = 63
        '
        'uxColumnPredeterminado
        '
        Me.uxColumnPredeterminado.DataPropertyName = "Predeterminado"
        Me.uxColumnPredeterminado.HeaderText = "Predeterminado"
        Me.uxColumnPredeterminado.Name = "uxColumnPredeterminado"
        Me.uxColumnPredeterminado.ReadOnly = True
        Me.uxColumnPredeterminado.Visible = False
        '
        'uxColumnFechaSaldo
        '
        Me.uxColumnFechaSaldo.DataPropertyName = "FechaSaldo"
        uxColumnFechaSaldo_DefaultCellStyle.Format = "d"
        uxColumnFechaSaldo_DefaultCellStyle.NullValue = Nothing
        Me.uxColumnFechaSaldo.DefaultCellStyle = uxColumnFechaSaldo_DefaultCellStyle
        Me.uxColumnFechaSaldo.HeaderText = "Fecha última verificación"
        Me.uxColumnFechaSaldo.Name = "uxColumnFechaSaldo"
        Me.uxColumnFechaSaldo.ReadOnly = True
        '
        'uxColumnSaldo
        '
        Me.uxColumnSaldo.DataPropertyName = "Saldo"
        uxColumnSaldo_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnSaldo_DefaultCellStyle.Format = "N2"
        uxColumnSaldo_DefaultCellStyle.NullValue = Nothing
        Me.uxColumnSaldo.DefaultCellStyle = uxColumnSaldo_DefaultCellStyle
        Me.uxColumnSaldo.HeaderText = "Saldo última verificación"
        Me.uxColumnSaldo.Name = "uxColumnSaldo"
        Me.uxColumnSaldo.ReadOnly = True
        '
        'uxColumnPolizaCredito
        '
        Me.uxColumnPolizaCredito.DataPropertyName = "PolizaCredito"
        Me.uxColumnPolizaCredito.HeaderText = "PolizaCredito"
        Me.uxColumnPolizaCredito.Name = "uxColumnPolizaCredito"
        Me.uxColumnPolizaCredito.ReadOnly = True
        Me.uxColumnPolizaCredito.Visible = False
        '
        'uxColumnPolizaCreditoSN
        '
        Me.uxColumnPolizaCreditoSN.DataPropertyName = "PolizaCreditoSN"
        Me.uxColumnPolizaCreditoSN.HeaderText = "Póliza crédito"
        Me.uxColumnPolizaCreditoSN.Name = "uxColumnPolizaCreditoSN"
        Me.uxColumnPolizaCreditoSN.ReadOnly = True
        '
        'uxColumnLimiteCredito
        '
        Me.uxColumnLimiteCredito.DataPropertyName = "LimiteCredito"
        uxColumnLimiteCredito_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnLimiteCredito_DefaultCellStyle.Format = "N2"
        uxColumnLimiteCredito_DefaultCellStyle.NullValue = Nothing
        Me.uxColumnLimiteCredito.DefaultCellStyle = uxColumnLimiteCredito_DefaultCellStyle
        Me.uxColumnLimiteCredito.HeaderText = "Límite de crédito"
        Me.uxColumnLimiteCredito.Name = "uxColumnLimiteCredito"
        Me.uxColumnLimiteCredito.ReadOnly = True
        '
        'uxColumnExcesoCredito
        '
        Me.uxColumnExcesoCredito.DataPropertyName = "ExcesoCredito"
        uxColumnExcesoCredito_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnExcesoCredito_DefaultCellStyle.Format = "N2"
        uxColumnExcesoCredito_DefaultCellStyle.NullValue = Nothing
        Me.uxColumnExcesoCredito.DefaultCellStyle = uxColumnExcesoCredito_DefaultCellStyle
        Me.uxColumnExcesoCredito.HeaderText = "Exceso"
        Me.uxColumnExcesoCredito.Name = "uxColumnExcesoCredito"
        Me.uxColumnExcesoCredito.ReadOnly = True
        '
        'uxColumnTarjetaSN
        '
        Me.uxColumnTarjetaSN.DataPropertyName = "TarjetaSN"
        Me.uxColumnTarjetaSN.HeaderText = "Tarjeta"
        Me.uxColumnTarjetaSN.Name = "uxColumnTarjetaSN"
        Me.uxColumnTarjetaSN.ReadOnly = True
        '
        'uxColumnTarjeta
        '
        Me.uxColumnTarjeta.DataPropertyName = "Tarjeta"
        Me.uxColumnTarjeta.HeaderText = "Tarjeta"
        Me.uxColumnTarjeta.Name = "uxColumnTarjeta"
        Me.uxColumnTarjeta.ReadOnly = True
        Me.uxColumnTarjeta.Visible = False
        '
        'uxColumnCuentaCorriente
        '
        Me.uxColumnCuentaCorriente.DataPropertyName = "CuentaCorriente"
        Me.uxColumnCuentaCorriente.HeaderText = "Cuenta corriente"
        Me.uxColumnCuentaCorriente.Name = "uxColumnCuentaCorriente"
        Me.uxColumnCuentaCorriente.ReadOnly = True
        Me.uxColumnCuentaCorriente.Width = 64
        '
        'uxColumnIban
        '
        Me.uxColumnIban.DataPropertyName = "IBAN"
        Me.uxColumnIban.HeaderText = "Iban"
        Me.uxColumnIban.Name = "uxColumnIban"
        Me.uxColumnIban.ReadOnly = True
        Me.uxColumnIban.Width = 63
        '
        'uxColumnSufijoOrdenante
        '
        Me.uxColumnSufijoOrdenante.DataPropertyName = "SufijoOrdenante"
        Me.uxColumnSufijoOrdenante.HeaderText = "Sufijo ordenante"
        Me.uxColumnSufijoOrdenante.Name = "uxColumnSufijoOrdenante"
        Me.uxColumnSufijoOrdenante.ReadOnly = True
        Me.uxColumnSufijoOrdenante.Width = 64
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Dirección"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        Me.uxColumnDireccion.Width = 64
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        Me.uxColumnPoblacion.Width = 63
        '
        'uxColumnCodigoPostal
        '
        Me.uxColumnCodigoPostal.DataPropertyName = "CP"
        Me.uxColumnCodigoPostal.HeaderText = "C.P."
        Me.uxColumnCodigoPostal.Name = "uxColumnCodigoPostal"
        Me.uxColumnCodigoPostal.ReadOnly = True
        Me.uxColumnCodigoPostal.Width = 64
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.DataPropertyName = "Provincia"
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        Me.uxColumnProvincia.ReadOnly = True
        Me.uxColumnProvincia.Width = 63
        '
        'uxColumnPais
        '
        Me.uxColumnPais.DataPropertyName = "Pais"
        Me.uxColumnPais.HeaderText = "País"
        Me.uxColumnPais.Name = "uxColumnPais"
        Me.uxColumnPais.ReadOnly = True
        Me.uxColumnPais.Width = 64
        '
        'uxColumnObservaciones
        '
        Me.uxColumnObservaciones.DataPropertyName = "Observaciones"
        Me.uxColumnObservaciones.HeaderText = "Observaciones"
        Me.uxColumnObservaciones.Name = "uxColumnObservaciones"
        Me.uxColumnObservaciones.ReadOnly = True
        Me.uxColumnObservaciones.Width = 64
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltHabilitarCuenta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPredeterminado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltProvincia)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPoblacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDireccion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPersonaContacto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 120)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltSociedad
        '
        Me.uxfltSociedad.AutoCargarDatos = True
        Me.uxfltSociedad.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltSociedad.CheckBox
        '
        Me.uxfltSociedad.CheckBox.AutoSize = True
        Me.uxfltSociedad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSociedad.CheckBox.Checked = True
        Me.uxfltSociedad.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltSociedad.CheckBox.Enabled = False
        Me.uxfltSociedad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSociedad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSociedad.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltSociedad.CheckBox.TabIndex = 0
        Me.uxfltSociedad.CheckBox.Text = "Sociedad"
        Me.uxfltSociedad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltSociedad.Location = New System.Drawing.Point(18, 17)
        Me.uxfltSociedad.MargenPanelControles = 10
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = "RazonSocial"
        Me.uxfltSociedad.MiembroValor = "IdSociedad"
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = "up_Sociedades_Select"
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(441, 24)
        Me.uxfltSociedad.TabIndex = 0
        Me.uxfltSociedad.UsarComboEscribe = True
        '
        'uxfltHabilitarCuenta
        '
        Me.uxfltHabilitarCuenta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltHabilitarCuenta.CargarConSiNo = True
        '
        'uxfltHabilitarCuenta.CheckBox
        '
        Me.uxfltHabilitarCuenta.CheckBox.AutoSize = True
        Me.uxfltHabilitarCuenta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltHabilitarCuenta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltHabilitarCuenta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltHabilitarCuenta.CheckBox.Size = New System.Drawing.Size(106, 17)
        Me.uxfltHabilitarCuenta.CheckBox.TabIndex = 0
        Me.uxfltHabilitarCuenta.CheckBox.Text = "Cuenta asociada"
        Me.uxfltHabilitarCuenta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltHabilitarCuenta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltHabilitarCuenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltHabilitarCuenta.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltHabilitarCuenta.Location = New System.Drawing.Point(502, 89)
        Me.uxfltHabilitarCuenta.MargenPanelControles = 0
        Me.uxfltHabilitarCuenta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltHabilitarCuenta.MiembroMostrar = Nothing
        Me.uxfltHabilitarCuenta.MiembroValor = Nothing
        Me.uxfltHabilitarCuenta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltHabilitarCuenta.Name = "uxfltHabilitarCuenta"
        Me.uxfltHabilitarCuenta.NombreParametro = "@HabilitarDatosBancarios"
        Me.uxfltHabilitarCuenta.ProcSelect = Nothing
        Me.uxfltHabilitarCuenta.Size = New System.Drawing.Size(250, 24)
        Me.uxfltHabilitarCuenta.TabIndex = 7
        Me.uxfltHabilitarCuenta.UsarComboEscribe = True
        '
        'uxfltPredeterminado
        '
        Me.uxfltPredeterminado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPredeterminado.CargarConSiNo = True
        '
        'uxfltPredeterminado.CheckBox
        '
        Me.uxfltPredeterminado.CheckBox.AutoSize = True
        Me.uxfltPredeterminado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPredeterminado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPredeterminado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPredeterminado.CheckBox.Size = New System.Drawing.Size(102, 17)
        Me.uxfltPredeterminado.CheckBox.TabIndex = 0
        Me.uxfltPredeterminado.CheckBox.Text = "Predeterminada"
        Me.uxfltPredeterminado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPredeterminado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPredeterminado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPredeterminado.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltPredeterminado.Location = New System.Drawing.Point(18, 89)
        Me.uxfltPredeterminado.MargenPanelControles = 10
        Me.uxfltPredeterminado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPredeterminado.MiembroMostrar = Nothing
        Me.uxfltPredeterminado.MiembroValor = Nothing
        Me.uxfltPredeterminado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPredeterminado.Name = "uxfltPredeterminado"
        Me.uxfltPredeterminado.NombreParametro = "@Predeterminado"
        Me.uxfltPredeterminado.ProcSelect = Nothing
        Me.uxfltPredeterminado.Size = New System.Drawing.Size(250, 24)
        Me.uxfltPredeterminado.TabIndex = 3
        Me.uxfltPredeterminado.UsarComboEscribe = True
        '
        'uxfltProvincia
        '
        Me.uxfltProvincia.AutoCargarDatos = True
        Me.uxfltProvincia.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltProvincia.CheckBox
        '
        Me.uxfltProvincia.CheckBox.AutoSize = True
        Me.uxfltProvincia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltProvincia.CheckBox.Name = "uxchkFiltro"
        Me.uxfltProvincia.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltProvincia.CheckBox.TabIndex = 0
        Me.uxfltProvincia.CheckBox.Text = "Provincia"
        Me.uxfltProvincia.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltProvincia.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltProvincia.Location = New System.Drawing.Point(502, 65)
        Me.uxfltProvincia.MargenPanelControles = 0
        Me.uxfltProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltProvincia.MiembroMostrar = "Nombre"
        Me.uxfltProvincia.MiembroValor = "IdProvincia"
        Me.uxfltProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltProvincia.Name = "uxfltProvincia"
        Me.uxfltProvincia.NombreParametro = "@IdProvincia"
        Me.uxfltProvincia.ProcSelect = "up_Provincias_Select"
        Me.uxfltProvincia.Size = New System.Drawing.Size(401, 24)
        Me.uxfltProvincia.TabIndex = 6
        Me.uxfltProvincia.UsarComboEscribe = True
        '
        'uxfltPoblacion
        '
        Me.uxfltPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltPoblacion.CheckBox
        '
        Me.uxfltPoblacion.CheckBox.AutoSize = True
        Me.uxfltPoblacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPoblacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPoblacion.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltPoblacion.CheckBox.TabIndex = 0
        Me.uxfltPoblacion.CheckBox.Text = "Población"
        Me.uxfltPoblacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPoblacion.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltPoblacion.Location = New System.Drawing.Point(502, 41)
        Me.uxfltPoblacion.MargenPanelControles = 0
        Me.uxfltPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPoblacion.Name = "uxfltPoblacion"
        Me.uxfltPoblacion.NombreParametro = "@Poblacion"
        Me.uxfltPoblacion.Size = New System.Drawing.Size(401, 24)
        Me.uxfltPoblacion.TabIndex = 5
        Me.uxfltPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPoblacion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contenga
        Me.uxfltPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltDireccion
        '
        Me.uxfltDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltDireccion.CheckBox
        '
        Me.uxfltDireccion.CheckBox.AutoSize = True
        Me.uxfltDireccion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDireccion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDireccion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDireccion.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltDireccion.CheckBox.TabIndex = 0
        Me.uxfltDireccion.CheckBox.Text = "Dirección"
        Me.uxfltDireccion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDireccion.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltDireccion.Location = New System.Drawing.Point(502, 17)
        Me.uxfltDireccion.MargenPanelControles = 0
        Me.uxfltDireccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDireccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDireccion.Name = "uxfltDireccion"
        Me.uxfltDireccion.NombreParametro = "@Direccion"
        Me.uxfltDireccion.Size = New System.Drawing.Size(401, 24)
        Me.uxfltDireccion.TabIndex = 4
        Me.uxfltDireccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDireccion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contenga
        Me.uxfltDireccion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltPersonaContacto
        '
        Me.uxfltPersonaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPersonaContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltPersonaContacto.CheckBox
        '
        Me.uxfltPersonaContacto.CheckBox.AutoSize = True
        Me.uxfltPersonaContacto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPersonaContacto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPersonaContacto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPersonaContacto.CheckBox.Size = New System.Drawing.Size(125, 17)
        Me.uxfltPersonaContacto.CheckBox.TabIndex = 0
        Me.uxfltPersonaContacto.CheckBox.Text = "Persona de contacto"
        Me.uxfltPersonaContacto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPersonaContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPersonaContacto.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltPersonaContacto.Location = New System.Drawing.Point(18, 65)
        Me.uxfltPersonaContacto.MargenPanelControles = 10
        Me.uxfltPersonaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPersonaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPersonaContacto.Name = "uxfltPersonaContacto"
        Me.uxfltPersonaContacto.NombreParametro = "@PersonaContacto"
        Me.uxfltPersonaContacto.Size = New System.Drawing.Size(441, 24)
        Me.uxfltPersonaContacto.TabIndex = 2
        Me.uxfltPersonaContacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPersonaContacto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contenga
        Me.uxfltPersonaContacto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltNombre
        '
        Me.uxfltNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltNombre.CheckBox
        '
        Me.uxfltNombre.CheckBox.AutoSize = True
        Me.uxfltNombre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombre.CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.uxfltNombre.CheckBox.TabIndex = 0
        Me.uxfltNombre.CheckBox.Text = "Nombre"
        Me.uxfltNombre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Light
        Me.uxfltNombre.Location = New System.Drawing.Point(18, 41)
        Me.uxfltNombre.MargenPanelControles = 10
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(441, 24)
        Me.uxfltNombre.TabIndex = 1
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contenga
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 59)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 8
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerMovimientos, Me.uxToolStripButtonVerLiquidaciones, Me.uxToolStripButtonVerTraspasos, Me.uxToolStripButtonVerExtracto})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(26, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(99, 27)
        Me.uxToolStripOtros.TabIndex = 16
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonVerMovimientos
        '
        Me.uxToolStripButtonVerMovimientos.AutoSize = False
        Me.uxToolStripButtonVerMovimientos.AutoToolTip = False
        Me.uxToolStripButtonVerMovimientos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerMovimientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerMovimientos.Name = "uxToolStripButtonVerMovimientos"
        Me.uxToolStripButtonVerMovimientos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerMovimientos.Text = "MonedasPequeñas16"
        Me.uxToolStripButtonVerMovimientos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerMovimientos.ToolTipText = "Movimientos de Tesoreria"
        '
        'uxToolStripButtonVerLiquidaciones
        '
        Me.uxToolStripButtonVerLiquidaciones.AutoSize = False
        Me.uxToolStripButtonVerLiquidaciones.AutoToolTip = False
        Me.uxToolStripButtonVerLiquidaciones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerLiquidaciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerLiquidaciones.Name = "uxToolStripButtonVerLiquidaciones"
        Me.uxToolStripButtonVerLiquidaciones.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerLiquidaciones.Text = "Billetes16"
        Me.uxToolStripButtonVerLiquidaciones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerLiquidaciones.ToolTipText = "Liquidaciones (Intereses/Comisiones)"
        '
        'uxToolStripButtonVerTraspasos
        '
        Me.uxToolStripButtonVerTraspasos.AutoSize = False
        Me.uxToolStripButtonVerTraspasos.AutoToolTip = False
        Me.uxToolStripButtonVerTraspasos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerTraspasos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerTraspasos.Name = "uxToolStripButtonVerTraspasos"
        Me.uxToolStripButtonVerTraspasos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerTraspasos.Text = "Banco16"
        Me.uxToolStripButtonVerTraspasos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerTraspasos.ToolTipText = "Traspasos"
        '
        'uxToolStripButtonVerExtracto
        '
        Me.uxToolStripButtonVerExtracto.AutoSize = False
        Me.uxToolStripButtonVerExtracto.AutoToolTip = False
        Me.uxToolStripButtonVerExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerExtracto.Name = "uxToolStripButtonVerExtracto"
        Me.uxToolStripButtonVerExtracto.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerExtracto.Text = "CheckSiRojo16"
        Me.uxToolStripButtonVerExtracto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerExtracto.ToolTipText = "Ver extracto de tarjeta"
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.BackgroundImage = CType(resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripGeneral.Location = New System.Drawing.Point(260, 0)
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripGeneral.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripGeneral.Size = New System.Drawing.Size(128, 27)
        Me.uxToolStripGeneral.TabIndex = 0
        Me.uxToolStripGeneral.Text = "General"
        '
        'uxToolStripButtonNuevo
        '
        Me.uxToolStripButtonNuevo.AutoSize = False
        Me.uxToolStripButtonNuevo.AutoToolTip = False
        Me.uxToolStripButtonNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNuevo.Name = "uxToolStripButtonNuevo"
        Me.uxToolStripButtonNuevo.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonNuevo.Text = "Nuevo16"
        Me.uxToolStripButtonNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonNuevo.ToolTipText = "Nuevo"
        '
        'uxToolStripButtonVer
        '
        Me.uxToolStripButtonVer.AutoSize = False
        Me.uxToolStripButtonVer.AutoToolTip = False
        Me.uxToolStripButtonVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.uxToolStripButtonVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVer.Name = "uxToolStripButtonVer"
        Me.uxToolStripButtonVer.Size = New System.Drawing.Size(23, 24)
        Me.uxToolStripButtonVer.Text = "Ver16"
        Me.uxToolStripButtonVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVer.ToolTipText = "Ver"
        '
        'uxToolStripButtonModificar
        '
        Me.uxToolStripButtonModificar.AutoSize = False
        Me.uxToolStripButtonModificar.AutoToolTip = False
        Me.uxToolStripButtonModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificar.Name = "uxToolStripButtonModificar"
        Me.uxToolStripButtonModificar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonModificar.Text = "Modificar16"
        Me.uxToolStripButtonModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonModificar.ToolTipText = "Modificar"
        '
        'uxToolStripButtonEliminar
        '
        Me.uxToolStripButtonEliminar.AutoSize = False
        Me.uxToolStripButtonEliminar.AutoToolTip = False
        Me.uxToolStripButtonEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminar.Name = "uxToolStripButtonEliminar"
        Me.uxToolStripButtonEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminar.Text = "CheckNo16"
        Me.uxToolStripButtonEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminar.ToolTipText = "Eliminar"
        '
        'uxToolStripSeparator
        '
        Me.uxToolStripSeparator.AutoSize = False
        Me.uxToolStripSeparator.Name = "uxToolStripSeparator"
        Me.uxToolStripSeparator.Size = New System.Drawing.Size(6, 24)
        '
        'uxToolStripButtonSalir
        '
        Me.uxToolStripButtonSalir.AutoSize = False
        Me.uxToolStripButtonSalir.AutoToolTip = False
        Me.uxToolStripButtonSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonSalir.Name = "uxToolStripButtonSalir"
        Me.uxToolStripButtonSalir.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonSalir.Text = "Salir16"
        Me.uxToolStripButtonSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonSalir.ToolTipText = "Salir"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(388, 0)
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDatos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDatos.TabIndex = 1
        Me.uxToolStripDatos.Text = "Datos"
        '
        'uxToolStripButtonFiltrar
        '
        Me.uxToolStripButtonFiltrar.AutoSize = False
        Me.uxToolStripButtonFiltrar.AutoToolTip = False
        Me.uxToolStripButtonFiltrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonFiltrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonFiltrar.Name = "uxToolStripButtonFiltrar"
        Me.uxToolStripButtonFiltrar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonFiltrar.Text = "CheckSi16"
        Me.uxToolStripButtonFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonFiltrar.ToolTipText = "Mostrar/Ocultar Filtros"
        '
        'uxToolStripButtonBuscar
        '
        Me.uxToolStripButtonBuscar.AutoSize = False
        Me.uxToolStripButtonBuscar.AutoToolTip = False
        Me.uxToolStripButtonBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonBuscar.Name = "uxToolStripButtonBuscar"
        Me.uxToolStripButtonBuscar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonBuscar.Text = "Buscar16"
        Me.uxToolStripButtonBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonBuscar.ToolTipText = "Buscar"
        '
        'uxToolStripContabilidad
        '
        Me.uxToolStripContabilidad.BackgroundImage = CType(resources.GetObject("uxToolStripContabilidad.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripContabilidad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContabilidad.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContabilidad.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripContabilidad.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada, Me.uxToolStripButtonCuentasContablesTodasTesorerias})
        Me.uxToolStripContabilidad.Location = New System.Drawing.Point(741, 0)
        Me.uxToolStripContabilidad.Name = "uxToolStripContabilidad"
        Me.uxToolStripContabilidad.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContabilidad.Size = New System.Drawing.Size(49, 25)
        Me.uxToolStripContabilidad.TabIndex = 12
        Me.uxToolStripContabilidad.Text = "Contabilidad"
        '
        'uxToolStripButtonCuentasContablesTesoreriaSeleccionada
        '
        Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada.Name = "uxToolStripButtonCuentasContablesTesoreriaSeleccionada"
        Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada.Text = "BlocLapizAsignar16"
        Me.uxToolStripButtonCuentasContablesTesoreriaSeleccionada.ToolTipText = "Cuentas contables de la cuenta de tesorería seleccionada"
        '
        'uxToolStripButtonCuentasContablesTodasTesorerias
        '
        Me.uxToolStripButtonCuentasContablesTodasTesorerias.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCuentasContablesTodasTesorerias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCuentasContablesTodasTesorerias.Name = "uxToolStripButtonCuentasContablesTodasTesorerias"
        Me.uxToolStripButtonCuentasContablesTodasTesorerias.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonCuentasContablesTodasTesorerias.Text = "BlocLapizVerdeAsignar16"
        Me.uxToolStripButtonCuentasContablesTodasTesorerias.ToolTipText = "Cuentas contables de todas las cuentas de tesorería"
        '
        'CuentasTesoreriaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.ListaPropiedadesArchivoForm = Nothing
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoIdPropietario = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CuentasTesoreriaForm"
        Me.NombreId = "@IdCuentaTesoreria"
        Me.NombreIdRegistro = "IdCuentaTesoreria"
        Me.ProcDelete = "up_CuentasTesoreria_Delete"
        Me.ProcInsert = "up_CuentasTesoreria_Insert"
        Me.ProcSelect = "up_CuentasTesoreria_Select"
        Me.ProcUpdate = "up_CuentasTesoreria_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Dinero16"
        Me.Text = "Gestión de cuentas de tesorería"
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.ToolStripProgressBar = Me.uxToolStripProgressBar
        Me.ToolStripStatusLabelFiltro = Me.uxToolStripStatusLabelFiltro
        Me.ToolStripStatusLabelRegistros = Me.uxToolStripStatusLabelRegistros
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripContabilidad.ResumeLayout(False)
        Me.uxToolStripContabilidad.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxfltProvincia As Recursos.FiltroCombo
    Friend WithEvents uxfltPoblacion As Recursos.FiltroText
    Friend WithEvents uxfltDireccion As Recursos.FiltroText
    Friend WithEvents uxfltPersonaContacto As Recursos.FiltroText
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltHabilitarCuenta As Recursos.FiltroCombo
    Friend WithEvents uxfltPredeterminado As Recursos.FiltroCombo
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxToolStripContabilidad As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonCuentasContablesTesoreriaSeleccionada As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonCuentasContablesTodasTesorerias As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVerMovimientos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerTraspasos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerLiquidaciones As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerExtracto As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdCuentaTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminadoSN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPolizaCredito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPolizaCreditoSN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnLimiteCredito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnExcesoCredito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTarjetaSN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTarjeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaCorriente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIban As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSufijoOrdenante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
