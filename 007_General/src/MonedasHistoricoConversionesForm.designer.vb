<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonedasHistoricoConversionesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MonedasHistoricoConversionesForm))
        Dim uxColumnConversion_DefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim uxColumnFechaConversion_DefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltMoneda = New Recursos.FiltroCombo()
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxColumnIdMonedaHistoricoConversion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEuro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnConversion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnMoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaConversion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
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
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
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
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMonedaHistoricoConversion, Me.uxColumnEuro, Me.uxColumnConversion, Me.uxColumnMoneda, Me.uxColumnFechaConversion})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 88)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 588)
        Me.uxgrd.TabIndex = 1
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMoneda)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 79)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltMoneda
        '
        Me.uxfltMoneda.AutoCargarDatos = True
        Me.uxfltMoneda.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltMoneda.CheckBox
        '
        Me.uxfltMoneda.CheckBox.AutoSize = True
        Me.uxfltMoneda.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMoneda.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMoneda.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMoneda.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltMoneda.CheckBox.TabIndex = 0
        Me.uxfltMoneda.CheckBox.Text = "Moneda"
        Me.uxfltMoneda.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMoneda.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltMoneda.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltMoneda.Location = New System.Drawing.Point(7, 17)
        Me.uxfltMoneda.MargenPanelControles = -40
        Me.uxfltMoneda.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMoneda.MiembroMostrar = "Nombre"
        Me.uxfltMoneda.MiembroValor = "IdMoneda"
        Me.uxfltMoneda.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMoneda.Name = "uxfltMoneda"
        Me.uxfltMoneda.NombreParametro = "@IdMoneda"
        Me.uxfltMoneda.ProcSelect = "up_Monedas_Select"
        Me.uxfltMoneda.Size = New System.Drawing.Size(277, 24)
        Me.uxfltMoneda.TabIndex = 0
        '
        'uxfltFecha
        '
        Me.uxfltFecha.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltFecha.CheckBox
        '
        Me.uxfltFecha.CheckBox.AutoSize = True
        Me.uxfltFecha.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFecha.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFecha.CheckBox.Size = New System.Drawing.Size(70, 17)
        Me.uxfltFecha.CheckBox.TabIndex = 0
        Me.uxfltFecha.CheckBox.Text = "Fecha de"
        Me.uxfltFecha.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFecha.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFecha.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroMes
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroMes
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(7, 41)
        Me.uxfltFecha.MargenPanelControles = -40
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaConversionDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaConversionHasta"
        Me.uxfltFecha.Size = New System.Drawing.Size(277, 24)
        Me.uxfltFecha.TabIndex = 1
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 18)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 2
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.BackgroundImage = CType(resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripGeneral.Location = New System.Drawing.Point(3, 0)
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripGeneral.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripGeneral.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripGeneral.TabIndex = 0
        Me.uxToolStripGeneral.Text = "General"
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
        Me.uxToolStripDatos.Location = New System.Drawing.Point(30, 0)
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
        'uxColumnIdMonedaHistoricoConversion
        '
        Me.uxColumnIdMonedaHistoricoConversion.DataPropertyName = "IdMonedaHistoricoConversion"
        Me.uxColumnIdMonedaHistoricoConversion.HeaderText = "IdMonedaHistoricoConversion"
        Me.uxColumnIdMonedaHistoricoConversion.Name = "uxColumnIdMonedaHistoricoConversion"
        Me.uxColumnIdMonedaHistoricoConversion.ReadOnly = True
        Me.uxColumnIdMonedaHistoricoConversion.Visible = False
        '
        'uxColumnEuro
        '
        Me.uxColumnEuro.DataPropertyName = "Euro"
        Me.uxColumnEuro.HeaderText = "Cantidad"
        Me.uxColumnEuro.Name = "uxColumnEuro"
        Me.uxColumnEuro.ReadOnly = True
        '
        'uxColumnConversion
        '
        Me.uxColumnConversion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnConversion.DataPropertyName = "Conversion"
        uxColumnConversion_DefaultCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnConversion_DefaultCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        uxColumnConversion_DefaultCellStyle1.Format = "N4"
        uxColumnConversion_DefaultCellStyle1.NullValue = Nothing
        Me.uxColumnConversion.DefaultCellStyle = uxColumnConversion_DefaultCellStyle1
        Me.uxColumnConversion.HeaderText = "Conversion"
        Me.uxColumnConversion.Name = "uxColumnConversion"
        Me.uxColumnConversion.ReadOnly = True
        Me.uxColumnConversion.Width = 200
        '
        'uxColumnMoneda
        '
        Me.uxColumnMoneda.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnMoneda.DataPropertyName = "Moneda"
        Me.uxColumnMoneda.HeaderText = "Moneda"
        Me.uxColumnMoneda.Name = "uxColumnMoneda"
        Me.uxColumnMoneda.ReadOnly = True
        Me.uxColumnMoneda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnMoneda.Width = 200
        '
        'uxColumnFechaConversion
        '
        Me.uxColumnFechaConversion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaConversion.DataPropertyName = "FechaConversion"
        uxColumnFechaConversion_DefaultCellStyle1.Format = "d"
        uxColumnFechaConversion_DefaultCellStyle1.NullValue = Nothing
        Me.uxColumnFechaConversion.DefaultCellStyle = uxColumnFechaConversion_DefaultCellStyle1
        Me.uxColumnFechaConversion.HeaderText = "F. conversión"
        Me.uxColumnFechaConversion.Name = "uxColumnFechaConversion"
        Me.uxColumnFechaConversion.ReadOnly = True
        Me.uxColumnFechaConversion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaConversion.Width = 85
        '
        'MonedasHistoricoConversionesForm
        '
        Me.Alto = 300
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxgrd
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "MonedasHistoricoConversionesForm"
        Me.NombreId = "@IdMonedaHistoricoConversion"
        Me.NombreIdRegistro = "IdMonedaHistoricoConversion"
        Me.NombreMostrarModoSeleccion = "FechaConversion"
        Me.NombreValorModoSeleccion = "IdMonedaHistoricoConversion"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_MonedasHistoricoConversiones_Delete"
        Me.ProcInsert = "up_MonedasHistoricoConversiones_Insert"
        Me.ProcSelect = "up_MonedasHistoricoConversiones_Select"
        Me.ProcUpdate = "up_MonedasHistoricoConversiones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroRojo16"
        Me.Text = "Histórico de conversiones"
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
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxfltMoneda As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdMonedaHistoricoConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEuro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMoneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaConversion As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
