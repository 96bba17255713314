Partial Class ContabilidadAsientosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomTableRow9 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow10 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContabilidadAsientosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.uxgbxLeyenda = New System.Windows.Forms.GroupBox()
        Me.uxlblDescuadradoColor = New System.Windows.Forms.Label()
        Me.uxlblDescuadrado = New System.Windows.Forms.Label()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdAsientoLinea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroAsientoProvisional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroIntroduccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigoCuentaCotable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDebe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHaber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigoCuentaCotableContrapartida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescuadradoAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoDiario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCreadoPor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCreador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltNumeroIntroduccionDesde = New Recursos.FiltroNumeric()
        Me.uxnudNumeroIntroduccionHasta = New Recursos.LabelNumeric()
        Me.uxfltTipoPropietarioCreador = New Recursos.FiltroCombo()
        Me.uxfltCreado = New Recursos.FiltroCombo()
        Me.uxfltAsientos = New Recursos.FiltroCombo()
        Me.uxfltTipoDeDiario = New Recursos.FiltroCombo()
        Me.uxfltDescuadrado = New Recursos.FiltroCombo()
        Me.uxfltTrimestreHasta = New Recursos.FiltroCombo()
        Me.uxfltDebeDesde = New Recursos.FiltroNumeric()
        Me.uxfltHaberDesde = New Recursos.FiltroNumeric()
        Me.uxfltNumeroDesde = New Recursos.FiltroNumeric()
        Me.uxfltContrapartidaDesde = New Recursos.FiltroText()
        Me.uxfltCuentaContableDesde = New Recursos.FiltroText()
        Me.uxtxtContrapartidaHasta = New Recursos.LabelText()
        Me.uxtxtCuentaContableHasta = New Recursos.LabelText()
        Me.uxnudHaberHasta = New Recursos.LabelNumeric()
        Me.uxnudDebeHasta = New Recursos.LabelNumeric()
        Me.uxnudNumeroHasta = New Recursos.LabelNumeric()
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta()
        Me.uxfltDescripcionLinea = New Recursos.FiltroText()
        Me.uxfltDescripcion = New Recursos.FiltroText()
        Me.uxfltEjercicio = New Recursos.FiltroCombo()
        Me.uxfltSociedad = New FiltroComboSociedad()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxpnlAcoplarFormulario = New System.Windows.Forms.Panel()
        Me.uxToolStripInformes = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonImpresionInformes = New System.Windows.Forms.ToolStripButton()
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
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonRenumerarAsientos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVisibilidadAsientos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerLibroMayor = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonDuplicar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerDocumentoOrigen = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificarDocumentoOrigen = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificarTiposDeDiario = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxSplitContainer.Panel1.SuspendLayout()
        Me.uxSplitContainer.Panel2.SuspendLayout()
        Me.uxSplitContainer.SuspendLayout()
        Me.uxgbxLeyenda.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripInformes.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxSplitContainer)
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripInformes)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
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
        Me.uxToolStripStatusLabelFiltro.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me.uxToolStripStatusLabelRegistros.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        'uxSplitContainer
        '
        Me.uxSplitContainer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxSplitContainer.Location = New System.Drawing.Point(3, 1)
        Me.uxSplitContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.uxSplitContainer.Name = "uxSplitContainer"
        Me.uxSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'uxSplitContainer.Panel1
        '
        Me.uxSplitContainer.Panel1.Controls.Add(Me.uxgbxLeyenda)
        Me.uxSplitContainer.Panel1.Controls.Add(Me.uxgrd)
        Me.uxSplitContainer.Panel1.Controls.Add(Me.uxgbxFiltros)
        Me.uxSplitContainer.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'uxSplitContainer.Panel2
        '
        Me.uxSplitContainer.Panel2.Controls.Add(Me.uxpnlAcoplarFormulario)
        Me.uxSplitContainer.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxSplitContainer.Panel2MinSize = 0
        Me.uxSplitContainer.Size = New System.Drawing.Size(1006, 677)
        Me.uxSplitContainer.SplitterDistance = 377
        Me.uxSplitContainer.TabIndex = 0
        '
        'uxgbxLeyenda
        '
        Me.uxgbxLeyenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblDescuadradoColor)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblDescuadrado)
        Me.uxgbxLeyenda.Location = New System.Drawing.Point(3, 338)
        Me.uxgbxLeyenda.Name = "uxgbxLeyenda"
        Me.uxgbxLeyenda.Size = New System.Drawing.Size(171, 35)
        Me.uxgbxLeyenda.TabIndex = 2
        Me.uxgbxLeyenda.TabStop = False
        Me.uxgbxLeyenda.Text = "Leyenda"
        '
        'uxlblDescuadradoColor
        '
        Me.uxlblDescuadradoColor.AutoSize = True
        Me.uxlblDescuadradoColor.BackColor = System.Drawing.Color.White
        Me.uxlblDescuadradoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblDescuadradoColor.ForeColor = System.Drawing.Color.Red
        Me.uxlblDescuadradoColor.Location = New System.Drawing.Point(7, 15)
        Me.uxlblDescuadradoColor.Name = "uxlblDescuadradoColor"
        Me.uxlblDescuadradoColor.Size = New System.Drawing.Size(39, 15)
        Me.uxlblDescuadradoColor.TabIndex = 0
        Me.uxlblDescuadradoColor.Text = "12345"
        '
        'uxlblDescuadrado
        '
        Me.uxlblDescuadrado.AutoSize = True
        Me.uxlblDescuadrado.Location = New System.Drawing.Point(48, 17)
        Me.uxlblDescuadrado.Name = "uxlblDescuadrado"
        Me.uxlblDescuadrado.Size = New System.Drawing.Size(108, 13)
        Me.uxlblDescuadrado.TabIndex = 1
        Me.uxlblDescuadrado.Text = "Asiento descuadrado"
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAsientoLinea, Me.uxColumnIdAsiento, Me.uxColumnIdSociedad, Me.uxColumnIdEjercicio, Me.uxColumnNumeroAsiento, Me.uxColumnNumeroAsientoProvisional, Me.uxColumnNumeroIntroduccion, Me.uxColumnFechaAsiento, Me.uxColumnDescripcionAsiento, Me.uxColumnNumeroOrden, Me.uxColumnIdCuentaContable, Me.uxColumnCodigoCuentaCotable, Me.uColumnDescripcion, Me.uxColumnDebe, Me.uxColumnHaber, Me.uxColumnCodigoCuentaCotableContrapartida, Me.uxColumnDescuadradoAsiento, Me.uxColumnTipoDiario, Me.uxColumnIdPropietario, Me.uxColumnIdTipoPropietario, Me.uxColumnCreadoPor, Me.uxColumnCreador})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(2, 167)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1003, 170)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdAsientoLinea
        '
        Me.uxColumnIdAsientoLinea.DataPropertyName = "IdAsientoLinea"
        Me.uxColumnIdAsientoLinea.HeaderText = "IdAsientoLinea"
        Me.uxColumnIdAsientoLinea.Name = "uxColumnIdAsientoLinea"
        Me.uxColumnIdAsientoLinea.ReadOnly = True
        Me.uxColumnIdAsientoLinea.Visible = False
        '
        'uxColumnIdAsiento
        '
        Me.uxColumnIdAsiento.DataPropertyName = "IdAsiento"
        Me.uxColumnIdAsiento.HeaderText = "IdAsiento"
        Me.uxColumnIdAsiento.Name = "uxColumnIdAsiento"
        Me.uxColumnIdAsiento.ReadOnly = True
        Me.uxColumnIdAsiento.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnIdEjercicio
        '
        Me.uxColumnIdEjercicio.DataPropertyName = "IdEjercicio"
        Me.uxColumnIdEjercicio.HeaderText = "IdEjercicio"
        Me.uxColumnIdEjercicio.Name = "uxColumnIdEjercicio"
        Me.uxColumnIdEjercicio.ReadOnly = True
        Me.uxColumnIdEjercicio.Visible = False
        '
        'uxColumnNumeroAsiento
        '
        Me.uxColumnNumeroAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnNumeroAsiento.HeaderText = "Nº asiento"
        Me.uxColumnNumeroAsiento.Name = "uxColumnNumeroAsiento"
        Me.uxColumnNumeroAsiento.ReadOnly = True
        Me.uxColumnNumeroAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNumeroAsiento.Width = 65
        '
        'uxColumnNumeroAsientoProvisional
        '
        Me.uxColumnNumeroAsientoProvisional.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroAsientoProvisional.DataPropertyName = "NumeroAsientoProvisional"
        Me.uxColumnNumeroAsientoProvisional.HeaderText = "Nº as. prov."
        Me.uxColumnNumeroAsientoProvisional.Name = "uxColumnNumeroAsientoProvisional"
        Me.uxColumnNumeroAsientoProvisional.ReadOnly = True
        Me.uxColumnNumeroAsientoProvisional.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNumeroAsientoProvisional.Width = 75
        '
        'uxColumnNumeroIntroduccion
        '
        Me.uxColumnNumeroIntroduccion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroIntroduccion.DataPropertyName = "NumeroIntroduccion"
        Me.uxColumnNumeroIntroduccion.HeaderText = "Nº introd."
        Me.uxColumnNumeroIntroduccion.Name = "uxColumnNumeroIntroduccion"
        Me.uxColumnNumeroIntroduccion.ReadOnly = True
        Me.uxColumnNumeroIntroduccion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNumeroIntroduccion.Width = 65
        '
        'uxColumnFechaAsiento
        '
        Me.uxColumnFechaAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaAsiento.DataPropertyName = "FechaAsiento"
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.uxColumnFechaAsiento.DefaultCellStyle = DataGridViewCellStyle8
        Me.uxColumnFechaAsiento.HeaderText = "Fecha"
        Me.uxColumnFechaAsiento.Name = "uxColumnFechaAsiento"
        Me.uxColumnFechaAsiento.ReadOnly = True
        Me.uxColumnFechaAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaAsiento.Width = 65
        '
        'uxColumnDescripcionAsiento
        '
        Me.uxColumnDescripcionAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnDescripcionAsiento.HeaderText = "Descripción"
        Me.uxColumnDescripcionAsiento.Name = "uxColumnDescripcionAsiento"
        Me.uxColumnDescripcionAsiento.ReadOnly = True
        Me.uxColumnDescripcionAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnDescripcionAsiento.Width = 200
        '
        'uxColumnNumeroOrden
        '
        Me.uxColumnNumeroOrden.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroOrden.DataPropertyName = "NumeroOrden"
        Me.uxColumnNumeroOrden.HeaderText = "Apunte"
        Me.uxColumnNumeroOrden.Name = "uxColumnNumeroOrden"
        Me.uxColumnNumeroOrden.ReadOnly = True
        Me.uxColumnNumeroOrden.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNumeroOrden.Width = 50
        '
        'uxColumnIdCuentaContable
        '
        Me.uxColumnIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.Name = "uxColumnIdCuentaContable"
        Me.uxColumnIdCuentaContable.ReadOnly = True
        Me.uxColumnIdCuentaContable.Visible = False
        '
        'uxColumnCodigoCuentaCotable
        '
        Me.uxColumnCodigoCuentaCotable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoCuentaCotable.DataPropertyName = "CodigoNombreCuentaCotable"
        Me.uxColumnCodigoCuentaCotable.HeaderText = "Cuenta contable"
        Me.uxColumnCodigoCuentaCotable.Name = "uxColumnCodigoCuentaCotable"
        Me.uxColumnCodigoCuentaCotable.ReadOnly = True
        Me.uxColumnCodigoCuentaCotable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnCodigoCuentaCotable.Width = 150
        '
        'uColumnDescripcion
        '
        Me.uColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uColumnDescripcion.HeaderText = "Concepto"
        Me.uColumnDescripcion.Name = "uColumnDescripcion"
        Me.uColumnDescripcion.ReadOnly = True
        Me.uColumnDescripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uColumnDescripcion.Width = 190
        '
        'uxColumnDebe
        '
        Me.uxColumnDebe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDebe.DataPropertyName = "Debe"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.uxColumnDebe.DefaultCellStyle = DataGridViewCellStyle9
        Me.uxColumnDebe.HeaderText = "Debe €"
        Me.uxColumnDebe.Name = "uxColumnDebe"
        Me.uxColumnDebe.ReadOnly = True
        Me.uxColumnDebe.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnDebe.Width = 80
        '
        'uxColumnHaber
        '
        Me.uxColumnHaber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHaber.DataPropertyName = "Haber"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.uxColumnHaber.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnHaber.HeaderText = "Haber €"
        Me.uxColumnHaber.Name = "uxColumnHaber"
        Me.uxColumnHaber.ReadOnly = True
        Me.uxColumnHaber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnHaber.Width = 80
        '
        'uxColumnCodigoCuentaCotableContrapartida
        '
        Me.uxColumnCodigoCuentaCotableContrapartida.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoCuentaCotableContrapartida.DataPropertyName = "CodigoNombreCuentaCotableContrapartida"
        Me.uxColumnCodigoCuentaCotableContrapartida.HeaderText = "Contrapartida"
        Me.uxColumnCodigoCuentaCotableContrapartida.Name = "uxColumnCodigoCuentaCotableContrapartida"
        Me.uxColumnCodigoCuentaCotableContrapartida.ReadOnly = True
        Me.uxColumnCodigoCuentaCotableContrapartida.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnCodigoCuentaCotableContrapartida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnDescuadradoAsiento
        '
        Me.uxColumnDescuadradoAsiento.DataPropertyName = "DescuadradoAsiento"
        Me.uxColumnDescuadradoAsiento.HeaderText = "DescuadradoAsiento"
        Me.uxColumnDescuadradoAsiento.Name = "uxColumnDescuadradoAsiento"
        Me.uxColumnDescuadradoAsiento.ReadOnly = True
        Me.uxColumnDescuadradoAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnDescuadradoAsiento.Visible = False
        '
        'uxColumnTipoDiario
        '
        Me.uxColumnTipoDiario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoDiario.DataPropertyName = "TipoDiario"
        Me.uxColumnTipoDiario.HeaderText = "Tipo de diario"
        Me.uxColumnTipoDiario.Name = "uxColumnTipoDiario"
        Me.uxColumnTipoDiario.ReadOnly = True
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.ReadOnly = True
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxColumnCreadoPor
        '
        Me.uxColumnCreadoPor.DataPropertyName = "CreadoPor"
        Me.uxColumnCreadoPor.HeaderText = "Creado por"
        Me.uxColumnCreadoPor.Name = "uxColumnCreadoPor"
        Me.uxColumnCreadoPor.ReadOnly = True
        '
        'uxColumnCreador
        '
        Me.uxColumnCreador.DataPropertyName = "Creador"
        Me.uxColumnCreador.HeaderText = "Creador"
        Me.uxColumnCreador.Name = "uxColumnCreador"
        Me.uxColumnCreador.ReadOnly = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.InsertarElementosOrdenacion = False
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNumeroIntroduccionDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxnudNumeroIntroduccionHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietarioCreador)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCreado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAsientos)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoDeDiario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescuadrado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTrimestreHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDebeDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltHaberDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNumeroDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltContrapartidaDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxtxtContrapartidaHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxtxtCuentaContableHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxnudHaberHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxnudDebeHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxnudNumeroHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcionLinea)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEjercicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(2, -1)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1004, 162)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltNumeroIntroduccionDesde
        '
        Me.uxfltNumeroIntroduccionDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroIntroduccionDesde.CheckBox.AutoSize = True
        Me.uxfltNumeroIntroduccionDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroIntroduccionDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNumeroIntroduccionDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNumeroIntroduccionDesde.CheckBox.Size = New System.Drawing.Size(73, 17)
        Me.uxfltNumeroIntroduccionDesde.CheckBox.TabIndex = 0
        Me.uxfltNumeroIntroduccionDesde.CheckBox.Text = "Nº introd."
        Me.uxfltNumeroIntroduccionDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNumeroIntroduccionDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNumeroIntroduccionDesde.DecimalPlaces = 0
        Me.uxfltNumeroIntroduccionDesde.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltNumeroIntroduccionDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltNumeroIntroduccionDesde.Location = New System.Drawing.Point(6, 132)
        Me.uxfltNumeroIntroduccionDesde.MargenPanelControles = -30
        Me.uxfltNumeroIntroduccionDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNumeroIntroduccionDesde.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.uxfltNumeroIntroduccionDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltNumeroIntroduccionDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNumeroIntroduccionDesde.Name = "uxfltNumeroIntroduccionDesde"
        Me.uxfltNumeroIntroduccionDesde.NombreParametro = "@NumeroIntroduccionDesde"
        Me.uxfltNumeroIntroduccionDesde.SeleccionarTodoEnFoco = True
        Me.uxfltNumeroIntroduccionDesde.Size = New System.Drawing.Size(139, 24)
        Me.uxfltNumeroIntroduccionDesde.TabIndex = 22
        Me.uxfltNumeroIntroduccionDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltNumeroIntroduccionDesde.ThousandsSeparator = False
        Me.uxfltNumeroIntroduccionDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltNumeroIntroduccionDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudNumeroIntroduccionHasta
        '
        Me.uxnudNumeroIntroduccionHasta.AutoCubrir = False
        Me.uxnudNumeroIntroduccionHasta.AutoGuardar = False
        Me.uxnudNumeroIntroduccionHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroIntroduccionHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroIntroduccionHasta.DecimalPlaces = 0
        Me.uxnudNumeroIntroduccionHasta.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxnudNumeroIntroduccionHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxnudNumeroIntroduccionHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroIntroduccionHasta.Label.AutoSize = True
        Me.uxnudNumeroIntroduccionHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroIntroduccionHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudNumeroIntroduccionHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroIntroduccionHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroIntroduccionHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudNumeroIntroduccionHasta.Label.TabIndex = 0
        Me.uxnudNumeroIntroduccionHasta.Label.Text = "a"
        Me.uxnudNumeroIntroduccionHasta.Location = New System.Drawing.Point(143, 132)
        Me.uxnudNumeroIntroduccionHasta.MargenPanelControles = -98
        Me.uxnudNumeroIntroduccionHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroIntroduccionHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudNumeroIntroduccionHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudNumeroIntroduccionHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroIntroduccionHasta.Name = "uxnudNumeroIntroduccionHasta"
        Me.uxnudNumeroIntroduccionHasta.NombreCampo = Nothing
        Me.uxnudNumeroIntroduccionHasta.NombreParametro = "@NumeroIntroduccionHasta"
        Me.uxnudNumeroIntroduccionHasta.SeleccionarTodoEnFoco = True
        Me.uxnudNumeroIntroduccionHasta.Size = New System.Drawing.Size(71, 24)
        Me.uxnudNumeroIntroduccionHasta.TabIndex = 23
        Me.uxnudNumeroIntroduccionHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroIntroduccionHasta.ThousandsSeparator = False
        Me.uxnudNumeroIntroduccionHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudNumeroIntroduccionHasta.Visible = False
        '
        'uxfltTipoPropietarioCreador
        '
        Me.uxfltTipoPropietarioCreador.AnadirElementoSinAsignar = True
        Me.uxfltTipoPropietarioCreador.AutoCargarDatos = True
        Me.uxfltTipoPropietarioCreador.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietarioCreador.CheckBox.AutoSize = True
        Me.uxfltTipoPropietarioCreador.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietarioCreador.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietarioCreador.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietarioCreador.CheckBox.Size = New System.Drawing.Size(56, 17)
        Me.uxfltTipoPropietarioCreador.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietarioCreador.CheckBox.Text = "Desde"
        Me.uxfltTipoPropietarioCreador.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietarioCreador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietarioCreador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietarioCreador.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltTipoPropietarioCreador.Location = New System.Drawing.Point(557, 132)
        Me.uxfltTipoPropietarioCreador.MargenPanelControles = -20
        Me.uxfltTipoPropietarioCreador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietarioCreador.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietarioCreador.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietarioCreador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietarioCreador.Name = "uxfltTipoPropietarioCreador"
        Me.uxfltTipoPropietarioCreador.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietarioCreador.ProcSelect = "up_cb_TiposPropietarios_Select"
        Me.uxfltTipoPropietarioCreador.SeleccionarSiempre = True
        Me.uxfltTipoPropietarioCreador.Size = New System.Drawing.Size(242, 24)
        Me.uxfltTipoPropietarioCreador.TabIndex = 21
        Me.uxfltTipoPropietarioCreador.UsarComboEscribe = True
        '
        'uxfltCreado
        '
        Me.uxfltCreado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCreado.CheckBox.AutoSize = True
        Me.uxfltCreado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCreado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCreado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCreado.CheckBox.Size = New System.Drawing.Size(61, 17)
        Me.uxfltCreado.CheckBox.TabIndex = 0
        Me.uxfltCreado.CheckBox.Text = "Creado"
        Me.uxfltCreado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCreado.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow9.Nombre = "Automáticamente"
        CustomTableRow9.Valor = 1
        CustomTableRow10.Nombre = "Manual"
        CustomTableRow10.Valor = 0
        Me.uxfltCreado.CustomTable.Add(CustomTableRow9)
        Me.uxfltCreado.CustomTable.Add(CustomTableRow10)
        Me.uxfltCreado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltCreado.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltCreado.Location = New System.Drawing.Point(300, 132)
        Me.uxfltCreado.MargenPanelControles = 0
        Me.uxfltCreado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCreado.MiembroMostrar = Nothing
        Me.uxfltCreado.MiembroValor = Nothing
        Me.uxfltCreado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCreado.Name = "uxfltCreado"
        Me.uxfltCreado.NombreParametro = "@Creado"
        Me.uxfltCreado.ProcSelect = Nothing
        Me.uxfltCreado.Size = New System.Drawing.Size(242, 24)
        Me.uxfltCreado.TabIndex = 20
        Me.uxfltCreado.UsarCustomTable = True
        '
        'uxfltAsientos
        '
        Me.uxfltAsientos.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsientos.CheckBox.AutoSize = True
        Me.uxfltAsientos.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsientos.CheckBox.Checked = True
        Me.uxfltAsientos.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltAsientos.CheckBox.Enabled = False
        Me.uxfltAsientos.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAsientos.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAsientos.CheckBox.Size = New System.Drawing.Size(67, 17)
        Me.uxfltAsientos.CheckBox.TabIndex = 0
        Me.uxfltAsientos.CheckBox.Text = "Asientos"
        Me.uxfltAsientos.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAsientos.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Reales"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Provisionales"
        CustomTableRow2.Valor = 1
        CustomTableRow3.Nombre = "Todos"
        CustomTableRow3.Valor = 2
        Me.uxfltAsientos.CustomTable.Add(CustomTableRow1)
        Me.uxfltAsientos.CustomTable.Add(CustomTableRow2)
        Me.uxfltAsientos.CustomTable.Add(CustomTableRow3)
        Me.uxfltAsientos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltAsientos.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltAsientos.GenerarParametros = False
        Me.uxfltAsientos.Location = New System.Drawing.Point(386, 39)
        Me.uxfltAsientos.MargenPanelControles = -45
        Me.uxfltAsientos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAsientos.MiembroMostrar = Nothing
        Me.uxfltAsientos.MiembroValor = Nothing
        Me.uxfltAsientos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAsientos.Name = "uxfltAsientos"
        Me.uxfltAsientos.NombreParametro = "@Provisional"
        Me.uxfltAsientos.ProcSelect = Nothing
        Me.uxfltAsientos.SeleccionarSiempre = True
        Me.uxfltAsientos.Size = New System.Drawing.Size(156, 24)
        Me.uxfltAsientos.TabIndex = 19
        Me.uxfltAsientos.UsarComboEscribe = True
        Me.uxfltAsientos.UsarCustomTable = True
        '
        'uxfltTipoDeDiario
        '
        Me.uxfltTipoDeDiario.AnadirElementoSinAsignar = True
        Me.uxfltTipoDeDiario.AutoCargarDatos = True
        Me.uxfltTipoDeDiario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoDeDiario.CheckBox.AutoSize = True
        Me.uxfltTipoDeDiario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoDeDiario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoDeDiario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoDeDiario.CheckBox.Size = New System.Drawing.Size(90, 17)
        Me.uxfltTipoDeDiario.CheckBox.TabIndex = 0
        Me.uxfltTipoDeDiario.CheckBox.Text = "Tipo de diario"
        Me.uxfltTipoDeDiario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoDeDiario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoDeDiario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoDeDiario.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltTipoDeDiario.Location = New System.Drawing.Point(300, 111)
        Me.uxfltTipoDeDiario.MargenPanelControles = -20
        Me.uxfltTipoDeDiario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoDeDiario.MiembroMostrar = "Nombre"
        Me.uxfltTipoDeDiario.MiembroValor = "IdTipo"
        Me.uxfltTipoDeDiario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoDeDiario.Name = "uxfltTipoDeDiario"
        Me.uxfltTipoDeDiario.NombreParametro = "@IdTipoDiario"
        Me.uxfltTipoDeDiario.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipodefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "14"))
        Me.uxfltTipoDeDiario.ProcSelect = "up_Tipos_Select"
        Me.uxfltTipoDeDiario.SeleccionarSiempre = True
        Me.uxfltTipoDeDiario.Size = New System.Drawing.Size(242, 24)
        Me.uxfltTipoDeDiario.TabIndex = 18
        Me.uxfltTipoDeDiario.UsarComboEscribe = True
        '
        'uxfltDescuadrado
        '
        Me.uxfltDescuadrado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescuadrado.CargarConSiNo = True
        Me.uxfltDescuadrado.CheckBox.AutoSize = True
        Me.uxfltDescuadrado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescuadrado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDescuadrado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDescuadrado.CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.uxfltDescuadrado.CheckBox.TabIndex = 0
        Me.uxfltDescuadrado.CheckBox.Text = "Descuadre"
        Me.uxfltDescuadrado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDescuadrado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDescuadrado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltDescuadrado.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltDescuadrado.Location = New System.Drawing.Point(799, 15)
        Me.uxfltDescuadrado.MargenPanelControles = -40
        Me.uxfltDescuadrado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescuadrado.MiembroMostrar = Nothing
        Me.uxfltDescuadrado.MiembroValor = Nothing
        Me.uxfltDescuadrado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescuadrado.Name = "uxfltDescuadrado"
        Me.uxfltDescuadrado.NombreParametro = "@Descuadrado"
        Me.uxfltDescuadrado.ProcSelect = Nothing
        Me.uxfltDescuadrado.SeleccionarSiempre = True
        Me.uxfltDescuadrado.Size = New System.Drawing.Size(126, 24)
        Me.uxfltDescuadrado.TabIndex = 17
        Me.uxfltDescuadrado.UsarComboEscribe = True
        '
        'uxfltTrimestreHasta
        '
        Me.uxfltTrimestreHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.AutoSize = True
        Me.uxfltTrimestreHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.Checked = True
        Me.uxfltTrimestreHasta.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltTrimestreHasta.CheckBox.Enabled = False
        Me.uxfltTrimestreHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTrimestreHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTrimestreHasta.CheckBox.Size = New System.Drawing.Size(111, 17)
        Me.uxfltTrimestreHasta.CheckBox.TabIndex = 0
        Me.uxfltTrimestreHasta.CheckBox.Text = "Tipo de búsqueda"
        Me.uxfltTrimestreHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTrimestreHasta.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow4.Nombre = "Ver apunte"
        CustomTableRow4.Valor = 1
        CustomTableRow5.Nombre = "Ver asiento completo"
        CustomTableRow5.Valor = 2
        Me.uxfltTrimestreHasta.CustomTable.Add(CustomTableRow4)
        Me.uxfltTrimestreHasta.CustomTable.Add(CustomTableRow5)
        Me.uxfltTrimestreHasta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTrimestreHasta.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltTrimestreHasta.Location = New System.Drawing.Point(557, 15)
        Me.uxfltTrimestreHasta.MargenPanelControles = -5
        Me.uxfltTrimestreHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTrimestreHasta.MiembroMostrar = ""
        Me.uxfltTrimestreHasta.MiembroValor = ""
        Me.uxfltTrimestreHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTrimestreHasta.Name = "uxfltTrimestreHasta"
        Me.uxfltTrimestreHasta.NombreParametro = "@TipoBusqueda"
        Me.uxfltTrimestreHasta.ProcSelect = ""
        Me.uxfltTrimestreHasta.SeleccionarSiempre = True
        Me.uxfltTrimestreHasta.Size = New System.Drawing.Size(229, 24)
        Me.uxfltTrimestreHasta.TabIndex = 7
        Me.uxfltTrimestreHasta.UsarComboEscribe = True
        Me.uxfltTrimestreHasta.UsarCustomTable = True
        '
        'uxfltDebeDesde
        '
        Me.uxfltDebeDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDebeDesde.CheckBox.AutoSize = True
        Me.uxfltDebeDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDebeDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDebeDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDebeDesde.CheckBox.Size = New System.Drawing.Size(51, 17)
        Me.uxfltDebeDesde.CheckBox.TabIndex = 0
        Me.uxfltDebeDesde.CheckBox.Text = "Debe"
        Me.uxfltDebeDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDebeDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDebeDesde.DecimalPlaces = 2
        Me.uxfltDebeDesde.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltDebeDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltDebeDesde.Location = New System.Drawing.Point(557, 39)
        Me.uxfltDebeDesde.MargenPanelControles = -5
        Me.uxfltDebeDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDebeDesde.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.uxfltDebeDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltDebeDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDebeDesde.Name = "uxfltDebeDesde"
        Me.uxfltDebeDesde.NombreParametro = "@DebeDesde"
        Me.uxfltDebeDesde.SeleccionarTodoEnFoco = True
        Me.uxfltDebeDesde.Size = New System.Drawing.Size(225, 24)
        Me.uxfltDebeDesde.TabIndex = 8
        Me.uxfltDebeDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltDebeDesde.ThousandsSeparator = False
        Me.uxfltDebeDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltDebeDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltHaberDesde
        '
        Me.uxfltHaberDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltHaberDesde.CheckBox.AutoSize = True
        Me.uxfltHaberDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltHaberDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltHaberDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltHaberDesde.CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.uxfltHaberDesde.CheckBox.TabIndex = 0
        Me.uxfltHaberDesde.CheckBox.Text = "Haber"
        Me.uxfltHaberDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltHaberDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltHaberDesde.DecimalPlaces = 2
        Me.uxfltHaberDesde.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltHaberDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltHaberDesde.Location = New System.Drawing.Point(557, 63)
        Me.uxfltHaberDesde.MargenPanelControles = -5
        Me.uxfltHaberDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltHaberDesde.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.uxfltHaberDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltHaberDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltHaberDesde.Name = "uxfltHaberDesde"
        Me.uxfltHaberDesde.NombreParametro = "@HaberDesde"
        Me.uxfltHaberDesde.SeleccionarTodoEnFoco = True
        Me.uxfltHaberDesde.Size = New System.Drawing.Size(225, 24)
        Me.uxfltHaberDesde.TabIndex = 10
        Me.uxfltHaberDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltHaberDesde.ThousandsSeparator = False
        Me.uxfltHaberDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltHaberDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltNumeroDesde
        '
        Me.uxfltNumeroDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroDesde.CheckBox.AutoSize = True
        Me.uxfltNumeroDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNumeroDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNumeroDesde.CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.uxfltNumeroDesde.CheckBox.TabIndex = 0
        Me.uxfltNumeroDesde.CheckBox.Text = "Nº Asiento"
        Me.uxfltNumeroDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNumeroDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNumeroDesde.DecimalPlaces = 0
        Me.uxfltNumeroDesde.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltNumeroDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltNumeroDesde.Location = New System.Drawing.Point(6, 63)
        Me.uxfltNumeroDesde.MargenPanelControles = -30
        Me.uxfltNumeroDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNumeroDesde.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.uxfltNumeroDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltNumeroDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNumeroDesde.Name = "uxfltNumeroDesde"
        Me.uxfltNumeroDesde.NombreParametro = "@NumeroAsientoDesde"
        Me.uxfltNumeroDesde.SeleccionarTodoEnFoco = True
        Me.uxfltNumeroDesde.Size = New System.Drawing.Size(139, 24)
        Me.uxfltNumeroDesde.TabIndex = 2
        Me.uxfltNumeroDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltNumeroDesde.ThousandsSeparator = False
        Me.uxfltNumeroDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltNumeroDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltContrapartidaDesde
        '
        Me.uxfltContrapartidaDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltContrapartidaDesde.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltContrapartidaDesde.CheckBox.AutoSize = True
        Me.uxfltContrapartidaDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltContrapartidaDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltContrapartidaDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltContrapartidaDesde.CheckBox.Size = New System.Drawing.Size(93, 17)
        Me.uxfltContrapartidaDesde.CheckBox.TabIndex = 0
        Me.uxfltContrapartidaDesde.CheckBox.Text = "Contrapartida"
        Me.uxfltContrapartidaDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltContrapartidaDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltContrapartidaDesde.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltContrapartidaDesde.GenerarParametros = False
        Me.uxfltContrapartidaDesde.Location = New System.Drawing.Point(557, 111)
        Me.uxfltContrapartidaDesde.MargenPanelControles = -5
        Me.uxfltContrapartidaDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltContrapartidaDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltContrapartidaDesde.Name = "uxfltContrapartidaDesde"
        Me.uxfltContrapartidaDesde.NombreParametro = "@ContrapartidaDesde"
        Me.uxfltContrapartidaDesde.SeleccionarTodoEnFoco = True
        Me.uxfltContrapartidaDesde.Size = New System.Drawing.Size(225, 24)
        Me.uxfltContrapartidaDesde.TabIndex = 14
        Me.uxfltContrapartidaDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltContrapartidaDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltContrapartidaDesde.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.AlfaNumerico
        '
        'uxfltCuentaContableDesde
        '
        Me.uxfltCuentaContableDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableDesde.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableDesde.CheckBox.AutoSize = True
        Me.uxfltCuentaContableDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableDesde.CheckBox.Size = New System.Drawing.Size(105, 17)
        Me.uxfltCuentaContableDesde.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableDesde.CheckBox.Text = "Cuenta contable"
        Me.uxfltCuentaContableDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableDesde.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltCuentaContableDesde.GenerarParametros = False
        Me.uxfltCuentaContableDesde.Location = New System.Drawing.Point(557, 87)
        Me.uxfltCuentaContableDesde.MargenPanelControles = -5
        Me.uxfltCuentaContableDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableDesde.Name = "uxfltCuentaContableDesde"
        Me.uxfltCuentaContableDesde.NombreParametro = "@CuentaContableDesde"
        Me.uxfltCuentaContableDesde.SeleccionarTodoEnFoco = True
        Me.uxfltCuentaContableDesde.Size = New System.Drawing.Size(225, 24)
        Me.uxfltCuentaContableDesde.TabIndex = 12
        Me.uxfltCuentaContableDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltCuentaContableDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableDesde.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.AlfaNumerico
        '
        'uxtxtContrapartidaHasta
        '
        Me.uxtxtContrapartidaHasta.AutoCubrir = False
        Me.uxtxtContrapartidaHasta.AutoGuardar = False
        Me.uxtxtContrapartidaHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContrapartidaHasta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContrapartidaHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContrapartidaHasta.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtContrapartidaHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtContrapartidaHasta.Formato = Nothing
        Me.uxtxtContrapartidaHasta.Label.AutoSize = True
        Me.uxtxtContrapartidaHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContrapartidaHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtContrapartidaHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContrapartidaHasta.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContrapartidaHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxtxtContrapartidaHasta.Label.TabIndex = 0
        Me.uxtxtContrapartidaHasta.Label.Text = "a"
        Me.uxtxtContrapartidaHasta.Location = New System.Drawing.Point(784, 111)
        Me.uxtxtContrapartidaHasta.MargenPanelControles = -98
        Me.uxtxtContrapartidaHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContrapartidaHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContrapartidaHasta.Name = "uxtxtContrapartidaHasta"
        Me.uxtxtContrapartidaHasta.NombreCampo = Nothing
        Me.uxtxtContrapartidaHasta.NombreParametro = "@ContrapartidaHasta"
        Me.uxtxtContrapartidaHasta.SeleccionarTodoEnFoco = True
        Me.uxtxtContrapartidaHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxtxtContrapartidaHasta.TabIndex = 15
        Me.uxtxtContrapartidaHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtContrapartidaHasta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.AlfaNumerico
        Me.uxtxtContrapartidaHasta.Visible = False
        '
        'uxtxtCuentaContableHasta
        '
        Me.uxtxtCuentaContableHasta.AutoCubrir = False
        Me.uxtxtCuentaContableHasta.AutoGuardar = False
        Me.uxtxtCuentaContableHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCuentaContableHasta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCuentaContableHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCuentaContableHasta.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtCuentaContableHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtCuentaContableHasta.Formato = Nothing
        Me.uxtxtCuentaContableHasta.Label.AutoSize = True
        Me.uxtxtCuentaContableHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCuentaContableHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtCuentaContableHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCuentaContableHasta.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCuentaContableHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxtxtCuentaContableHasta.Label.TabIndex = 0
        Me.uxtxtCuentaContableHasta.Label.Text = "a"
        Me.uxtxtCuentaContableHasta.Location = New System.Drawing.Point(784, 87)
        Me.uxtxtCuentaContableHasta.MargenPanelControles = -98
        Me.uxtxtCuentaContableHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCuentaContableHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCuentaContableHasta.Name = "uxtxtCuentaContableHasta"
        Me.uxtxtCuentaContableHasta.NombreCampo = Nothing
        Me.uxtxtCuentaContableHasta.NombreParametro = "@CuentaContableHasta"
        Me.uxtxtCuentaContableHasta.SeleccionarTodoEnFoco = True
        Me.uxtxtCuentaContableHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxtxtCuentaContableHasta.TabIndex = 13
        Me.uxtxtCuentaContableHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtCuentaContableHasta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.AlfaNumerico
        Me.uxtxtCuentaContableHasta.Visible = False
        '
        'uxnudHaberHasta
        '
        Me.uxnudHaberHasta.AutoCubrir = False
        Me.uxnudHaberHasta.AutoGuardar = False
        Me.uxnudHaberHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHaberHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHaberHasta.DecimalPlaces = 2
        Me.uxnudHaberHasta.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxnudHaberHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxnudHaberHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHaberHasta.Label.AutoSize = True
        Me.uxnudHaberHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHaberHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHaberHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHaberHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudHaberHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudHaberHasta.Label.TabIndex = 0
        Me.uxnudHaberHasta.Label.Text = "a"
        Me.uxnudHaberHasta.Location = New System.Drawing.Point(784, 63)
        Me.uxnudHaberHasta.MargenPanelControles = -98
        Me.uxnudHaberHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHaberHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudHaberHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHaberHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHaberHasta.Name = "uxnudHaberHasta"
        Me.uxnudHaberHasta.NombreCampo = Nothing
        Me.uxnudHaberHasta.NombreParametro = "@HaberHasta"
        Me.uxnudHaberHasta.SeleccionarTodoEnFoco = True
        Me.uxnudHaberHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxnudHaberHasta.TabIndex = 11
        Me.uxnudHaberHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHaberHasta.ThousandsSeparator = False
        Me.uxnudHaberHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudHaberHasta.Visible = False
        '
        'uxnudDebeHasta
        '
        Me.uxnudDebeHasta.AutoCubrir = False
        Me.uxnudDebeHasta.AutoGuardar = False
        Me.uxnudDebeHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDebeHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudDebeHasta.DecimalPlaces = 2
        Me.uxnudDebeHasta.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxnudDebeHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxnudDebeHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudDebeHasta.Label.AutoSize = True
        Me.uxnudDebeHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDebeHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudDebeHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudDebeHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudDebeHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudDebeHasta.Label.TabIndex = 0
        Me.uxnudDebeHasta.Label.Text = "a"
        Me.uxnudDebeHasta.Location = New System.Drawing.Point(784, 39)
        Me.uxnudDebeHasta.MargenPanelControles = -98
        Me.uxnudDebeHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudDebeHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudDebeHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudDebeHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudDebeHasta.Name = "uxnudDebeHasta"
        Me.uxnudDebeHasta.NombreCampo = Nothing
        Me.uxnudDebeHasta.NombreParametro = "@DebeHasta"
        Me.uxnudDebeHasta.SeleccionarTodoEnFoco = True
        Me.uxnudDebeHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxnudDebeHasta.TabIndex = 9
        Me.uxnudDebeHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudDebeHasta.ThousandsSeparator = False
        Me.uxnudDebeHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudDebeHasta.Visible = False
        '
        'uxnudNumeroHasta
        '
        Me.uxnudNumeroHasta.AutoCubrir = False
        Me.uxnudNumeroHasta.AutoGuardar = False
        Me.uxnudNumeroHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroHasta.DecimalPlaces = 0
        Me.uxnudNumeroHasta.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxnudNumeroHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxnudNumeroHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroHasta.Label.AutoSize = True
        Me.uxnudNumeroHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudNumeroHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudNumeroHasta.Label.TabIndex = 0
        Me.uxnudNumeroHasta.Label.Text = "a"
        Me.uxnudNumeroHasta.Location = New System.Drawing.Point(143, 63)
        Me.uxnudNumeroHasta.MargenPanelControles = -98
        Me.uxnudNumeroHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudNumeroHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudNumeroHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroHasta.Name = "uxnudNumeroHasta"
        Me.uxnudNumeroHasta.NombreCampo = Nothing
        Me.uxnudNumeroHasta.NombreParametro = "@NumeroAsientoHasta"
        Me.uxnudNumeroHasta.SeleccionarTodoEnFoco = True
        Me.uxnudNumeroHasta.Size = New System.Drawing.Size(71, 24)
        Me.uxnudNumeroHasta.TabIndex = 3
        Me.uxnudNumeroHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroHasta.ThousandsSeparator = False
        Me.uxnudNumeroHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudNumeroHasta.Visible = False
        '
        'uxfltFecha
        '
        Me.uxfltFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.AutoSize = True
        Me.uxfltFecha.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFecha.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFecha.CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.uxfltFecha.CheckBox.TabIndex = 0
        Me.uxfltFecha.CheckBox.Text = "Fecha"
        Me.uxfltFecha.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFecha.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFecha.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(222, 63)
        Me.uxfltFecha.MargenPanelControles = -60
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaAsientoDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaAsientoHasta"
        Me.uxfltFecha.ShowCheckBoxDesde = False
        Me.uxfltFecha.ShowCheckBoxHasta = False
        Me.uxfltFecha.Size = New System.Drawing.Size(320, 24)
        Me.uxfltFecha.TabIndex = 4
        '
        'uxfltDescripcionLinea
        '
        Me.uxfltDescripcionLinea.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcionLinea.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDescripcionLinea.CheckBox.AutoSize = True
        Me.uxfltDescripcionLinea.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcionLinea.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDescripcionLinea.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDescripcionLinea.CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.uxfltDescripcionLinea.CheckBox.TabIndex = 0
        Me.uxfltDescripcionLinea.CheckBox.Text = "Concepto"
        Me.uxfltDescripcionLinea.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDescripcionLinea.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDescripcionLinea.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltDescripcionLinea.Location = New System.Drawing.Point(6, 111)
        Me.uxfltDescripcionLinea.MargenPanelControles = -20
        Me.uxfltDescripcionLinea.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescripcionLinea.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescripcionLinea.Name = "uxfltDescripcionLinea"
        Me.uxfltDescripcionLinea.NombreParametro = "@Descripcion"
        Me.uxfltDescripcionLinea.Size = New System.Drawing.Size(284, 24)
        Me.uxfltDescripcionLinea.TabIndex = 6
        Me.uxfltDescripcionLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDescripcionLinea.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltDescripcionLinea.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfltDescripcion
        '
        Me.uxfltDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDescripcion.CheckBox.AutoSize = True
        Me.uxfltDescripcion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDescripcion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDescripcion.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltDescripcion.CheckBox.TabIndex = 0
        Me.uxfltDescripcion.CheckBox.Text = "Descripción"
        Me.uxfltDescripcion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDescripcion.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltDescripcion.Location = New System.Drawing.Point(6, 87)
        Me.uxfltDescripcion.MargenPanelControles = -30
        Me.uxfltDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescripcion.Name = "uxfltDescripcion"
        Me.uxfltDescripcion.NombreParametro = "@DescripcionAsiento"
        Me.uxfltDescripcion.Size = New System.Drawing.Size(536, 24)
        Me.uxfltDescripcion.TabIndex = 5
        Me.uxfltDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDescripcion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfltEjercicio
        '
        Me.uxfltEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.AutoSize = True
        Me.uxfltEjercicio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.Checked = True
        Me.uxfltEjercicio.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltEjercicio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEjercicio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEjercicio.CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.uxfltEjercicio.CheckBox.TabIndex = 0
        Me.uxfltEjercicio.CheckBox.Text = "Ejercicio"
        Me.uxfltEjercicio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEjercicio.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltEjercicio.Location = New System.Drawing.Point(6, 39)
        Me.uxfltEjercicio.MargenPanelControles = -30
        Me.uxfltEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxfltEjercicio.MiembroValor = "IdEjercicio"
        Me.uxfltEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEjercicio.Name = "uxfltEjercicio"
        Me.uxfltEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxfltEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxfltEjercicio.SeleccionarSiempre = True
        Me.uxfltEjercicio.Size = New System.Drawing.Size(372, 24)
        Me.uxfltEjercicio.TabIndex = 1
        Me.uxfltEjercicio.UsarComboEscribe = True
        '
        'uxfltSociedad
        '
        Me.uxfltSociedad.BackColor = System.Drawing.Color.Transparent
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Interno
        Me.uxfltSociedad.Location = New System.Drawing.Point(6, 15)
        Me.uxfltSociedad.MargenPanelControles = -30
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(536, 24)
        Me.uxfltSociedad.TabIndex = 0
        Me.uxfltSociedad.UsarComboEscribe = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(937, 101)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 16
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxpnlAcoplarFormulario
        '
        Me.uxpnlAcoplarFormulario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpnlAcoplarFormulario.AutoScroll = True
        Me.uxpnlAcoplarFormulario.Location = New System.Drawing.Point(0, 3)
        Me.uxpnlAcoplarFormulario.Name = "uxpnlAcoplarFormulario"
        Me.uxpnlAcoplarFormulario.Size = New System.Drawing.Size(1003, 290)
        Me.uxpnlAcoplarFormulario.TabIndex = 0
        '
        'uxToolStripInformes
        '
        Me.uxToolStripInformes.BackgroundImage = CType(resources.GetObject("uxToolStripInformes.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripInformes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripInformes.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripInformes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripInformes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonImpresionInformes})
        Me.uxToolStripInformes.Location = New System.Drawing.Point(182, 0)
        Me.uxToolStripInformes.Name = "uxToolStripInformes"
        Me.uxToolStripInformes.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripInformes.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripInformes.TabIndex = 13
        Me.uxToolStripInformes.Text = "Informes"
        '
        'uxToolStripButtonImpresionInformes
        '
        Me.uxToolStripButtonImpresionInformes.AutoSize = False
        Me.uxToolStripButtonImpresionInformes.AutoToolTip = False
        Me.uxToolStripButtonImpresionInformes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonImpresionInformes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonImpresionInformes.Name = "uxToolStripButtonImpresionInformes"
        Me.uxToolStripButtonImpresionInformes.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonImpresionInformes.Text = "Hoja16"
        Me.uxToolStripButtonImpresionInformes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonImpresionInformes.ToolTipText = "Impresión de informes"
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.BackgroundImage = CType(resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripGeneral.Location = New System.Drawing.Point(3, 0)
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
        Me.uxToolStripDatos.Location = New System.Drawing.Point(131, 0)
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
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonRenumerarAsientos, Me.uxToolStripButtonVisibilidadAsientos, Me.uxToolStripButtonVerLibroMayor, Me.uxToolStripButtonDuplicar, Me.uxToolStripButtonVerDocumentoOrigen, Me.uxToolStripButtonModificarDocumentoOrigen, Me.uxToolStripButtonModificarTiposDeDiario})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(646, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(167, 27)
        Me.uxToolStripOtros.TabIndex = 2
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonRenumerarAsientos
        '
        Me.uxToolStripButtonRenumerarAsientos.AutoSize = False
        Me.uxToolStripButtonRenumerarAsientos.AutoToolTip = False
        Me.uxToolStripButtonRenumerarAsientos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonRenumerarAsientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonRenumerarAsientos.Name = "uxToolStripButtonRenumerarAsientos"
        Me.uxToolStripButtonRenumerarAsientos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonRenumerarAsientos.Text = "OrdenarDesc16"
        Me.uxToolStripButtonRenumerarAsientos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonRenumerarAsientos.ToolTipText = "Renumerar asientos"
        '
        'uxToolStripButtonVisibilidadAsientos
        '
        Me.uxToolStripButtonVisibilidadAsientos.AutoSize = False
        Me.uxToolStripButtonVisibilidadAsientos.AutoToolTip = False
        Me.uxToolStripButtonVisibilidadAsientos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVisibilidadAsientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVisibilidadAsientos.Name = "uxToolStripButtonVisibilidadAsientos"
        Me.uxToolStripButtonVisibilidadAsientos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVisibilidadAsientos.Text = "Abajo16"
        Me.uxToolStripButtonVisibilidadAsientos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVisibilidadAsientos.ToolTipText = "Mostrar / Ocultar datos del asiento"
        '
        'uxToolStripButtonVerLibroMayor
        '
        Me.uxToolStripButtonVerLibroMayor.AutoSize = False
        Me.uxToolStripButtonVerLibroMayor.AutoToolTip = False
        Me.uxToolStripButtonVerLibroMayor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerLibroMayor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerLibroMayor.Name = "uxToolStripButtonVerLibroMayor"
        Me.uxToolStripButtonVerLibroMayor.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerLibroMayor.Text = "Libros16"
        Me.uxToolStripButtonVerLibroMayor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerLibroMayor.ToolTipText = "Ver libro mayor"
        '
        'uxToolStripButtonDuplicar
        '
        Me.uxToolStripButtonDuplicar.AutoSize = False
        Me.uxToolStripButtonDuplicar.AutoToolTip = False
        Me.uxToolStripButtonDuplicar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonDuplicar.Name = "uxToolStripButtonDuplicar"
        Me.uxToolStripButtonDuplicar.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonDuplicar.Text = "Duplicar16"
        Me.uxToolStripButtonDuplicar.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.uxToolStripButtonDuplicar.ToolTipText = "Duplicar"
        '
        'uxToolStripButtonVerDocumentoOrigen
        '
        Me.uxToolStripButtonVerDocumentoOrigen.AutoSize = False
        Me.uxToolStripButtonVerDocumentoOrigen.AutoToolTip = False
        Me.uxToolStripButtonVerDocumentoOrigen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerDocumentoOrigen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerDocumentoOrigen.Name = "uxToolStripButtonVerDocumentoOrigen"
        Me.uxToolStripButtonVerDocumentoOrigen.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonVerDocumentoOrigen.Text = "Ver16"
        Me.uxToolStripButtonVerDocumentoOrigen.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.uxToolStripButtonVerDocumentoOrigen.ToolTipText = "Ver documento de origen"
        '
        'uxToolStripButtonModificarDocumentoOrigen
        '
        Me.uxToolStripButtonModificarDocumentoOrigen.AutoSize = False
        Me.uxToolStripButtonModificarDocumentoOrigen.AutoToolTip = False
        Me.uxToolStripButtonModificarDocumentoOrigen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificarDocumentoOrigen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificarDocumentoOrigen.Name = "uxToolStripButtonModificarDocumentoOrigen"
        Me.uxToolStripButtonModificarDocumentoOrigen.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonModificarDocumentoOrigen.Text = "Modificar16"
        Me.uxToolStripButtonModificarDocumentoOrigen.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.uxToolStripButtonModificarDocumentoOrigen.ToolTipText = "Modificar documento de origen"
        '
        'uxToolStripButtonModificarTiposDeDiario
        '
        Me.uxToolStripButtonModificarTiposDeDiario.AutoSize = False
        Me.uxToolStripButtonModificarTiposDeDiario.AutoToolTip = False
        Me.uxToolStripButtonModificarTiposDeDiario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificarTiposDeDiario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificarTiposDeDiario.Name = "uxToolStripButtonModificarTiposDeDiario"
        Me.uxToolStripButtonModificarTiposDeDiario.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonModificarTiposDeDiario.Text = "LibroLapiz16"
        Me.uxToolStripButtonModificarTiposDeDiario.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.uxToolStripButtonModificarTiposDeDiario.ToolTipText = "Modificar tipos de diario"
        '
        'ContabilidadAsientosForm
        '
        Me.Alto = 300
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.CampoFechaBloqueo = "FechaAsiento"
        Me.CampoIdSociedadBloqueo = "IdSociedad"
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ComprobarBloqueoRegistros = True
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxgrd
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.ListaPropiedadesArchivoForm = Nothing
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionArchivos.ProcSelectArbolConsulta = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoIdPropietario = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = "IdAsiento"
        Me.InformacionCriterios.IdTipoPropietario = 1
        Me.InformacionCriterios.ModuloActivo = True
        Me.InformacionDetalles.Cargado = False
        Me.InformacionDetalles.GridDetalles = Nothing
        Me.InformacionDetalles.NombreGridDetallesClaseModi = Nothing
        Me.InformacionDetalles.ProcecimientoSelect = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Me.uxfltSociedad
        Me.InformacionInformes.IdOrigenImpresion = 91
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = "IdAsiento"
        Me.InformacionPunteos.IdTipoPropietario = 1
        Me.InformacionPunteos.ModuloActivo = True
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ContabilidadAsientosForm"
        Me.NombreId = "@CadenaIdsAsiento"
        Me.NombreIdRegistro = "IdAsiento"
        Me.NombreMostrarModoSeleccion = "DescripcionAsiento"
        Me.NombreValorModoSeleccion = "IdAsiento"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_cb_Asientos_Delete"
        Me.ProcInsert = "up_cb_Asientos_Insert"
        Me.ProcSelect = "up_cb_AsientosLineas_Select"
        Me.ProcUpdate = "up_cb_Asientos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Agenda16"
        Me.Text = "Libro diario"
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
        Me.uxSplitContainer.Panel1.ResumeLayout(False)
        Me.uxSplitContainer.Panel2.ResumeLayout(False)
        Me.uxSplitContainer.ResumeLayout(False)
        Me.uxgbxLeyenda.ResumeLayout(False)
        Me.uxgbxLeyenda.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripInformes.ResumeLayout(False)
        Me.uxToolStripInformes.PerformLayout()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
