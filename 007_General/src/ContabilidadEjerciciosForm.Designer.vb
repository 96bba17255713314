<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadEjerciciosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContabilidadEjerciciosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPlanGeneral = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAño = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCerradoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroDigitosPlanContable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnGenerarInformesProvisionales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnGenerarAsientosAutomaticamenteTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltFechaFin = New Recursos.FiltroDateDesdeHasta()
        Me.uxfltFechaInicio = New Recursos.FiltroDateDesdeHasta()
        Me.uxfltCerrado = New Recursos.FiltroCombo()
        Me.uxfltAños = New Recursos.FiltroDateDesdeHasta()
        Me.uxfltNombre = New Recursos.FiltroText()
        Me.uxfltSociedad = New General.FiltroComboSociedad()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripArchivos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonAsignarArchivos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonAsignarArchivosMiniaturas = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonNuevoArchivo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonCuentasContables = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonCuentasContablesSaldos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerLibroDiario = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerLibroMayor = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonCierre = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonDeshacerCierre = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonAsientosPlantillas = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonArbolCuentas = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripInformes = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonImpresionInformes = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripArchivos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.uxToolStripInformes.SuspendLayout()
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripArchivos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripInformes)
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
        Me.uxgrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdEjercicio, Me.uxColumnIdSociedad, Me.uxColumnSociedad, Me.uxColumnNombre, Me.uxColumnPlanGeneral, Me.uxColumnAño, Me.uxColumnCerradoTexto, Me.uxColumnNumeroDigitosPlanContable, Me.uxColumnFechaInicio, Me.uxColumnFechaFin, Me.uxColumnGenerarInformesProvisionales, Me.uxColumnGenerarAsientosAutomaticamenteTexto})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdEjercicio
        '
        Me.uxColumnIdEjercicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdEjercicio.DataPropertyName = "IdEjercicio"
        Me.uxColumnIdEjercicio.HeaderText = "IdEjercicio"
        Me.uxColumnIdEjercicio.Name = "uxColumnIdEjercicio"
        Me.uxColumnIdEjercicio.ReadOnly = True
        Me.uxColumnIdEjercicio.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnSociedad
        '
        Me.uxColumnSociedad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnSociedad.DataPropertyName = "Sociedad"
        Me.uxColumnSociedad.HeaderText = "Sociedad"
        Me.uxColumnSociedad.Name = "uxColumnSociedad"
        Me.uxColumnSociedad.ReadOnly = True
        Me.uxColumnSociedad.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 180
        '
        'uxColumnPlanGeneral
        '
        Me.uxColumnPlanGeneral.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPlanGeneral.DataPropertyName = "PlanGeneral"
        Me.uxColumnPlanGeneral.HeaderText = "Plan general"
        Me.uxColumnPlanGeneral.Name = "uxColumnPlanGeneral"
        Me.uxColumnPlanGeneral.ReadOnly = True
        Me.uxColumnPlanGeneral.Width = 180
        '
        'uxColumnAño
        '
        Me.uxColumnAño.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAño.DataPropertyName = "Año"
        Me.uxColumnAño.HeaderText = "Año"
        Me.uxColumnAño.Name = "uxColumnAño"
        Me.uxColumnAño.ReadOnly = True
        Me.uxColumnAño.Width = 70
        '
        'uxColumnCerradoTexto
        '
        Me.uxColumnCerradoTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCerradoTexto.DataPropertyName = "CerradoTexto"
        Me.uxColumnCerradoTexto.HeaderText = "Cerrado"
        Me.uxColumnCerradoTexto.Name = "uxColumnCerradoTexto"
        Me.uxColumnCerradoTexto.ReadOnly = True
        Me.uxColumnCerradoTexto.Width = 70
        '
        'uxColumnNumeroDigitosPlanContable
        '
        Me.uxColumnNumeroDigitosPlanContable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroDigitosPlanContable.DataPropertyName = "NumeroDigitosPlanContable"
        Me.uxColumnNumeroDigitosPlanContable.HeaderText = "Nº díg. plan cont."
        Me.uxColumnNumeroDigitosPlanContable.Name = "uxColumnNumeroDigitosPlanContable"
        Me.uxColumnNumeroDigitosPlanContable.ReadOnly = True
        Me.uxColumnNumeroDigitosPlanContable.Width = 120
        '
        'uxColumnFechaInicio
        '
        Me.uxColumnFechaInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle16.Format = "d"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.uxColumnFechaInicio.DefaultCellStyle = DataGridViewCellStyle16
        Me.uxColumnFechaInicio.HeaderText = "Fecha inicio"
        Me.uxColumnFechaInicio.Name = "uxColumnFechaInicio"
        Me.uxColumnFechaInicio.ReadOnly = True
        Me.uxColumnFechaInicio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaInicio.Width = 80
        '
        'uxColumnFechaFin
        '
        Me.uxColumnFechaFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaFin.DataPropertyName = "FechaFin"
        DataGridViewCellStyle17.Format = "d"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.uxColumnFechaFin.DefaultCellStyle = DataGridViewCellStyle17
        Me.uxColumnFechaFin.HeaderText = "Fecha fin"
        Me.uxColumnFechaFin.Name = "uxColumnFechaFin"
        Me.uxColumnFechaFin.ReadOnly = True
        Me.uxColumnFechaFin.Width = 80
        '
        'uxColumnGenerarInformesProvisionales
        '
        Me.uxColumnGenerarInformesProvisionales.DataPropertyName = "GenerarInformesProvisionalesTexto"
        Me.uxColumnGenerarInformesProvisionales.HeaderText = "Generar informes provisionales"
        Me.uxColumnGenerarInformesProvisionales.Name = "uxColumnGenerarInformesProvisionales"
        Me.uxColumnGenerarInformesProvisionales.ReadOnly = True
        '
        'uxColumnGenerarAsientosAutomaticamenteTexto
        '
        Me.uxColumnGenerarAsientosAutomaticamenteTexto.DataPropertyName = "GenerarAsientosAutomaticamenteTexto"
        Me.uxColumnGenerarAsientosAutomaticamenteTexto.HeaderText = "Generar asientos automáticamente"
        Me.uxColumnGenerarAsientosAutomaticamenteTexto.Name = "uxColumnGenerarAsientosAutomaticamenteTexto"
        Me.uxColumnGenerarAsientosAutomaticamenteTexto.ReadOnly = True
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaFin)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaInicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCerrado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAños)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltFechaFin
        '
        Me.uxfltFechaFin.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaFin.CheckBox.AutoSize = True
        Me.uxfltFechaFin.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaFin.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaFin.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaFin.CheckBox.Size = New System.Drawing.Size(70, 17)
        Me.uxfltFechaFin.CheckBox.TabIndex = 0
        Me.uxfltFechaFin.CheckBox.Text = "Fecha fin"
        Me.uxfltFechaFin.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaFin.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaFin.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaFin.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.sindefinir
        Me.uxfltFechaFin.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.sindefinir
        Me.uxfltFechaFin.Estilo = Recursos.FiltroBase.EstiloControl.Filtro
        Me.uxfltFechaFin.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaFin.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaFin.Location = New System.Drawing.Point(468, 40)
        Me.uxfltFechaFin.MargenPanelControles = -30
        Me.uxfltFechaFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaFin.Name = "uxfltFechaFin"
        Me.uxfltFechaFin.NombreParametroDesde = "@FechaFinDesde"
        Me.uxfltFechaFin.NombreParametroHasta = "@FechaFinHasta"
        Me.uxfltFechaFin.ShowCheckBoxDesde = False
        Me.uxfltFechaFin.ShowCheckBoxHasta = False
        Me.uxfltFechaFin.Size = New System.Drawing.Size(270, 24)
        Me.uxfltFechaFin.TabIndex = 5
        '
        'uxfltFechaInicio
        '
        Me.uxfltFechaInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaInicio.CheckBox.AutoSize = True
        Me.uxfltFechaInicio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaInicio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaInicio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaInicio.CheckBox.Size = New System.Drawing.Size(81, 17)
        Me.uxfltFechaInicio.CheckBox.TabIndex = 0
        Me.uxfltFechaInicio.CheckBox.Text = "Fecha inicio"
        Me.uxfltFechaInicio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaInicio.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaInicio.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaInicio.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.sindefinir
        Me.uxfltFechaInicio.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.sindefinir
        Me.uxfltFechaInicio.Estilo = Recursos.FiltroBase.EstiloControl.Filtro
        Me.uxfltFechaInicio.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaInicio.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaInicio.Location = New System.Drawing.Point(468, 16)
        Me.uxfltFechaInicio.MargenPanelControles = -30
        Me.uxfltFechaInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaInicio.Name = "uxfltFechaInicio"
        Me.uxfltFechaInicio.NombreParametroDesde = "@FechaInicioDesde"
        Me.uxfltFechaInicio.NombreParametroHasta = "@FechaInicioHasta"
        Me.uxfltFechaInicio.ShowCheckBoxDesde = False
        Me.uxfltFechaInicio.ShowCheckBoxHasta = False
        Me.uxfltFechaInicio.Size = New System.Drawing.Size(270, 24)
        Me.uxfltFechaInicio.TabIndex = 4
        '
        'uxfltCerrado
        '
        Me.uxfltCerrado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCerrado.CargarConSiNo = True
        Me.uxfltCerrado.CheckBox.AutoSize = True
        Me.uxfltCerrado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCerrado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCerrado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCerrado.CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.uxfltCerrado.CheckBox.TabIndex = 0
        Me.uxfltCerrado.CheckBox.Text = "Cerrado"
        Me.uxfltCerrado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCerrado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCerrado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltCerrado.Estilo = Recursos.FiltroBase.EstiloControl.Filtro
        Me.uxfltCerrado.Location = New System.Drawing.Point(8, 88)
        Me.uxfltCerrado.MargenPanelControles = -30
        Me.uxfltCerrado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCerrado.MiembroMostrar = Nothing
        Me.uxfltCerrado.MiembroValor = Nothing
        Me.uxfltCerrado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCerrado.Name = "uxfltCerrado"
        Me.uxfltCerrado.NombreParametro = "@Cerrado"
        Me.uxfltCerrado.ProcSelect = Nothing
        Me.uxfltCerrado.SeleccionarSiempre = True
        Me.uxfltCerrado.Size = New System.Drawing.Size(156, 24)
        Me.uxfltCerrado.TabIndex = 3
        Me.uxfltCerrado.UsarComboEscribe = True
        '
        'uxfltAños
        '
        Me.uxfltAños.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAños.CheckBox.AutoSize = True
        Me.uxfltAños.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAños.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAños.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAños.CheckBox.Size = New System.Drawing.Size(50, 17)
        Me.uxfltAños.CheckBox.TabIndex = 0
        Me.uxfltAños.CheckBox.Text = "Años"
        Me.uxfltAños.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAños.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltAños.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltAños.DateCheckedDesde = False
        Me.uxfltAños.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.sindefinir
        Me.uxfltAños.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.sindefinir
        Me.uxfltAños.Estilo = Recursos.FiltroBase.EstiloControl.Filtro
        Me.uxfltAños.FormatDesde = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxfltAños.FormatHasta = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxfltAños.GenerarParametros = False
        Me.uxfltAños.Location = New System.Drawing.Point(8, 64)
        Me.uxfltAños.MargenPanelControles = -30
        Me.uxfltAños.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAños.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAños.Name = "uxfltAños"
        Me.uxfltAños.NombreParametroDesde = "@AñoDesde"
        Me.uxfltAños.NombreParametroHasta = "@AñoHasta"
        Me.uxfltAños.ShowCheckBoxDesde = False
        Me.uxfltAños.ShowCheckBoxHasta = False
        Me.uxfltAños.Size = New System.Drawing.Size(281, 24)
        Me.uxfltAños.TabIndex = 2
        '
        'uxfltNombre
        '
        Me.uxfltNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombre.CheckBox.AutoSize = True
        Me.uxfltNombre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombre.CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.uxfltNombre.CheckBox.TabIndex = 0
        Me.uxfltNombre.CheckBox.Text = "Nombre"
        Me.uxfltNombre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Filtro
        Me.uxfltNombre.Location = New System.Drawing.Point(8, 40)
        Me.uxfltNombre.MargenPanelControles = -30
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(400, 24)
        Me.uxfltNombre.TabIndex = 1
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Inicio
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Filtro
        Me.uxfltSociedad.Location = New System.Drawing.Point(8, 16)
        Me.uxfltSociedad.MargenPanelControles = -30
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(400, 24)
        Me.uxfltSociedad.TabIndex = 0
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 6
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
        'uxToolStripArchivos
        '
        Me.uxToolStripArchivos.BackgroundImage = CType(resources.GetObject("uxToolStripArchivos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripArchivos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripArchivos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripArchivos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripArchivos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonAsignarArchivos, Me.uxToolStripButtonAsignarArchivosMiniaturas, Me.uxToolStripButtonNuevoArchivo})
        Me.uxToolStripArchivos.Location = New System.Drawing.Point(472, 0)
        Me.uxToolStripArchivos.Name = "uxToolStripArchivos"
        Me.uxToolStripArchivos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripArchivos.Size = New System.Drawing.Size(72, 25)
        Me.uxToolStripArchivos.TabIndex = 13
        Me.uxToolStripArchivos.Text = "Archivos"
        '
        'uxToolStripButtonAsignarArchivos
        '
        Me.uxToolStripButtonAsignarArchivos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarArchivos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarArchivos.Name = "uxToolStripButtonAsignarArchivos"
        Me.uxToolStripButtonAsignarArchivos.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonAsignarArchivos.Text = "Presupuesto16"
        Me.uxToolStripButtonAsignarArchivos.ToolTipText = "Ver archivos"
        '
        'uxToolStripButtonAsignarArchivosMiniaturas
        '
        Me.uxToolStripButtonAsignarArchivosMiniaturas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarArchivosMiniaturas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarArchivosMiniaturas.Name = "uxToolStripButtonAsignarArchivosMiniaturas"
        Me.uxToolStripButtonAsignarArchivosMiniaturas.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonAsignarArchivosMiniaturas.Text = "PresupuestoLupa16"
        Me.uxToolStripButtonAsignarArchivosMiniaturas.ToolTipText = "Ver archivos en miniatura"
        '
        'uxToolStripButtonNuevoArchivo
        '
        Me.uxToolStripButtonNuevoArchivo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNuevoArchivo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNuevoArchivo.Name = "uxToolStripButtonNuevoArchivo"
        Me.uxToolStripButtonNuevoArchivo.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonNuevoArchivo.Text = "PresupuestoNuevo16"
        Me.uxToolStripButtonNuevoArchivo.ToolTipText = "Nuevo archivo"
        '
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonCuentasContables, Me.uxToolStripButtonCuentasContablesSaldos, Me.uxToolStripButtonVerLibroDiario, Me.uxToolStripButtonVerLibroMayor, Me.uxToolStripButtonCierre, Me.uxToolStripButtonDeshacerCierre, Me.uxToolStripButtonAsientosPlantillas, Me.uxToolStripButtonArbolCuentas})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(575, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(195, 27)
        Me.uxToolStripOtros.TabIndex = 3
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonCuentasContables
        '
        Me.uxToolStripButtonCuentasContables.AutoSize = False
        Me.uxToolStripButtonCuentasContables.AutoToolTip = False
        Me.uxToolStripButtonCuentasContables.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCuentasContables.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCuentasContables.Name = "uxToolStripButtonCuentasContables"
        Me.uxToolStripButtonCuentasContables.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonCuentasContables.Text = "BlocLapiz16"
        Me.uxToolStripButtonCuentasContables.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonCuentasContables.ToolTipText = "Cuentas contables"
        '
        'uxToolStripButtonCuentasContablesSaldos
        '
        Me.uxToolStripButtonCuentasContablesSaldos.AutoSize = False
        Me.uxToolStripButtonCuentasContablesSaldos.AutoToolTip = False
        Me.uxToolStripButtonCuentasContablesSaldos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCuentasContablesSaldos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCuentasContablesSaldos.Name = "uxToolStripButtonCuentasContablesSaldos"
        Me.uxToolStripButtonCuentasContablesSaldos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonCuentasContablesSaldos.Text = "MonedasGrandes16"
        Me.uxToolStripButtonCuentasContablesSaldos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonCuentasContablesSaldos.ToolTipText = "Saldos de cuentas contables"
        '
        'uxToolStripButtonVerLibroDiario
        '
        Me.uxToolStripButtonVerLibroDiario.AutoSize = False
        Me.uxToolStripButtonVerLibroDiario.AutoToolTip = False
        Me.uxToolStripButtonVerLibroDiario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerLibroDiario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerLibroDiario.Name = "uxToolStripButtonVerLibroDiario"
        Me.uxToolStripButtonVerLibroDiario.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerLibroDiario.Text = "Agenda16"
        Me.uxToolStripButtonVerLibroDiario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerLibroDiario.ToolTipText = "Ver libro diario"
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
        'uxToolStripButtonCierre
        '
        Me.uxToolStripButtonCierre.AutoSize = False
        Me.uxToolStripButtonCierre.AutoToolTip = False
        Me.uxToolStripButtonCierre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCierre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCierre.Name = "uxToolStripButtonCierre"
        Me.uxToolStripButtonCierre.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonCierre.Tag = ""
        Me.uxToolStripButtonCierre.Text = "Bloquear16"
        Me.uxToolStripButtonCierre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonCierre.ToolTipText = "Cierre contable del ejercicio"
        '
        'uxToolStripButtonDeshacerCierre
        '
        Me.uxToolStripButtonDeshacerCierre.AutoSize = False
        Me.uxToolStripButtonDeshacerCierre.AutoToolTip = False
        Me.uxToolStripButtonDeshacerCierre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonDeshacerCierre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonDeshacerCierre.Name = "uxToolStripButtonDeshacerCierre"
        Me.uxToolStripButtonDeshacerCierre.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonDeshacerCierre.Tag = ""
        Me.uxToolStripButtonDeshacerCierre.Text = "Volver16"
        Me.uxToolStripButtonDeshacerCierre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonDeshacerCierre.ToolTipText = "Deshacer cierre contable del ejercicio"
        '
        'uxToolStripButtonAsientosPlantillas
        '
        Me.uxToolStripButtonAsientosPlantillas.AutoSize = False
        Me.uxToolStripButtonAsientosPlantillas.AutoToolTip = False
        Me.uxToolStripButtonAsientosPlantillas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsientosPlantillas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsientosPlantillas.Name = "uxToolStripButtonAsientosPlantillas"
        Me.uxToolStripButtonAsientosPlantillas.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAsientosPlantillas.Text = "Manual16"
        Me.uxToolStripButtonAsientosPlantillas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAsientosPlantillas.ToolTipText = "Ver plantillas de asientos"
        '
        'uxToolStripButtonArbolCuentas
        '
        Me.uxToolStripButtonArbolCuentas.AutoSize = False
        Me.uxToolStripButtonArbolCuentas.AutoToolTip = False
        Me.uxToolStripButtonArbolCuentas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonArbolCuentas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonArbolCuentas.Name = "uxToolStripButtonArbolCuentas"
        Me.uxToolStripButtonArbolCuentas.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonArbolCuentas.Text = "RaizActivo16"
        Me.uxToolStripButtonArbolCuentas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonArbolCuentas.ToolTipText = "Ver arbol de cuentas contables"
        '
        'uxToolStripInformes
        '
        Me.uxToolStripInformes.BackgroundImage = CType(resources.GetObject("uxToolStripInformes.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripInformes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripInformes.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripInformes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripInformes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonImpresionInformes})
        Me.uxToolStripInformes.Location = New System.Drawing.Point(842, 0)
        Me.uxToolStripInformes.Name = "uxToolStripInformes"
        Me.uxToolStripInformes.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripInformes.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripInformes.TabIndex = 12
        Me.uxToolStripInformes.Text = "Informes"
        Me.uxToolStripInformes.Visible = False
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
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(808, 0)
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
        'ContabilidadEjerciciosForm
        '
        Me.Alto = 300
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
        Me.InformacionArchivos.IdTipoPropietario = 27
        Me.InformacionArchivos.ListaPropiedadesArchivoForm = Nothing
        Me.InformacionArchivos.ModuloArchivosActivo = True
        Me.InformacionArchivos.NombreMostrarModuloArchivos = "Nombre"
        Me.InformacionArchivos.NombreValorModuloArchivos = "IdEjercicio"
        Me.InformacionArchivos.ProcSelectArbolConsulta = Nothing
        Me.InformacionArchivos.UsarPanel = True
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoIdPropietario = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionDetalles.Cargado = False
        Me.InformacionDetalles.GridDetalles = Nothing
        Me.InformacionDetalles.NombreGridDetallesClaseModi = Nothing
        Me.InformacionDetalles.ProcecimientoSelect = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Me.uxfltSociedad
        Me.InformacionInformes.IdOrigenImpresion = 28
        Me.InformacionInformes.ModuloInformesActivo = True
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ContabilidadEjerciciosForm"
        Me.NombreId = "@IdEjercicio"
        Me.NombreIdRegistro = "IdEjercicio"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_cb_Ejercicios_Delete"
        Me.ProcInsert = "up_cb_Ejercicios_Insert"
        Me.ProcSelect = "up_cb_Ejercicios_Select"
        Me.ProcUpdate = "up_cb_Ejercicios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "OrdenFabricacion16"
        Me.Text = "Ejercicios"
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
        Me.uxToolStripArchivos.ResumeLayout(False)
        Me.uxToolStripArchivos.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.uxToolStripInformes.ResumeLayout(False)
        Me.uxToolStripInformes.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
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
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltAños As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltCerrado As Recursos.FiltroCombo
    Friend WithEvents uxfltFechaFin As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltFechaInicio As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonCuentasContables As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripInformes As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonImpresionInformes As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripArchivos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonAsignarArchivos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonAsignarArchivosMiniaturas As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonNuevoArchivo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonCierre As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonDeshacerCierre As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerLibroMayor As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonAsientosPlantillas As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerLibroDiario As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonCuentasContablesSaldos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlanGeneral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAño As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCerradoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroDigitosPlanContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnGenerarInformesProvisionales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnGenerarAsientosAutomaticamenteTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripButtonArbolCuentas As System.Windows.Forms.ToolStripButton
End Class
