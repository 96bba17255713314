Partial Class ContactosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente método
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContactosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietarioAsociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietarioAsociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNivel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombrePropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHora = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPlanificadoRealizado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPlanificadoRealizadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombrePropietarioAsociado = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnPersonaContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClasificadoComo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRellamada = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcionContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxlblObservaciones = New System.Windows.Forms.Label
        Me.uxtxtObservaciones = New Recursos.TextBoxI
        Me.uxGroupBoxTotal = New System.Windows.Forms.GroupBox
        Me.uxtxtPlanificados = New Recursos.TextBoxI
        Me.uxtxtRealizados = New Recursos.TextBoxI
        Me.uxtxtTotal = New Recursos.TextBoxI
        Me.uxlblPlanificados = New System.Windows.Forms.Label
        Me.uxlblRealizados = New System.Windows.Forms.Label
        Me.uxlblTotal = New System.Windows.Forms.Label
        Me.uxGroupBoxAgrupados = New System.Windows.Forms.GroupBox
        Me.uxlblColorPersona = New System.Windows.Forms.Label
        Me.uxlblColorFecha = New System.Windows.Forms.Label
        Me.uxlblColorDetalle = New System.Windows.Forms.Label
        Me.uxchkPersona = New System.Windows.Forms.CheckBox
        Me.uxchkFecha = New System.Windows.Forms.CheckBox
        Me.uxchkDetalle = New System.Windows.Forms.CheckBox
        Me.uxlblRealizador = New System.Windows.Forms.Label
        Me.uxlblFecha = New System.Windows.Forms.Label
        Me.uxlblDetalle = New System.Windows.Forms.Label
        Me.uxGroupBoxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltPropietario_Subasociado = New Recursos.FiltroBuscar
        Me.uxfltTipoPropietario_Realizador = New Recursos.FiltroCombo
        Me.uxfltPropietario_Realizador = New Recursos.FiltroBuscar
        Me.uxfltTipoPropietario_Asociado = New Recursos.FiltroCombo
        Me.uxfltPropietario_Asociado = New Recursos.FiltroBuscar
        Me.uxfltClasificado = New Recursos.FiltroCombo
        Me.uxfltEstado = New Recursos.FiltroCombo
        Me.uxfltRellamada = New Recursos.FiltroCombo
        Me.ufltTipoContacto = New Recursos.FiltroCombo
        Me.uxfltFechaContacto = New Recursos.FiltroDateDesdeHasta
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonAsignarPropietario = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonContactosClasificacion = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonContactosTipos = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton
        Me.uxpnlDetalles = New System.Windows.Forms.Panel
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxTotal.SuspendLayout()
        Me.uxGroupBoxAgrupados.SuspendLayout()
        Me.uxGroupBoxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxpnlDetalles.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionArchivos
        '
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "DescripcionContacto"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "IdContacto"
        Me.myInformacionArchivos.UsarPanel = True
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxGroupBoxFiltros)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxpnlDetalles)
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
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
        Me.uxgrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContacto, Me.uxColumnIdTipoPropietarioRealizador, Me.uxColumnIdTipoPropietarioAsociado, Me.uxColumnIdPropietarioRealizador, Me.uxColumnIdPropietarioAsociado, Me.uxColumnNivel, Me.uxColumnNombrePropietarioRealizador, Me.uxColumnFecha, Me.uxColumnHora, Me.uxColumnNumero, Me.uxColumnPlanificadoRealizado, Me.uxColumnPlanificadoRealizadoTexto, Me.uxColumnTipo, Me.uxColumnNombrePropietarioAsociado, Me.uxColumnPersonaContacto, Me.uxColumnClasificadoComo, Me.uxColumnRellamada, Me.uxColumnObservaciones, Me.uxColumnDescripcionContacto})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 103)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(1006, 437)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdContacto
        '
        Me.uxColumnIdContacto.DataPropertyName = "IdContacto"
        Me.uxColumnIdContacto.HeaderText = "IdContacto"
        Me.uxColumnIdContacto.Name = "uxColumnIdContacto"
        Me.uxColumnIdContacto.ReadOnly = True
        Me.uxColumnIdContacto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdContacto.Visible = False
        '
        'uxColumnIdTipoPropietarioRealizador
        '
        Me.uxColumnIdTipoPropietarioRealizador.DataPropertyName = "IdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.HeaderText = "IdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.Name = "uxColumnIdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.ReadOnly = True
        Me.uxColumnIdTipoPropietarioRealizador.Visible = False
        '
        'uxColumnIdTipoPropietarioAsociado
        '
        Me.uxColumnIdTipoPropietarioAsociado.DataPropertyName = "IdTipoPropietarioAsociado"
        Me.uxColumnIdTipoPropietarioAsociado.HeaderText = "IdTipoPropietarioAsociado"
        Me.uxColumnIdTipoPropietarioAsociado.Name = "uxColumnIdTipoPropietarioAsociado"
        Me.uxColumnIdTipoPropietarioAsociado.ReadOnly = True
        Me.uxColumnIdTipoPropietarioAsociado.Visible = False
        '
        'uxColumnIdPropietarioRealizador
        '
        Me.uxColumnIdPropietarioRealizador.DataPropertyName = "IdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.HeaderText = "IdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.Name = "uxColumnIdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.ReadOnly = True
        Me.uxColumnIdPropietarioRealizador.Visible = False
        '
        'uxColumnIdPropietarioAsociado
        '
        Me.uxColumnIdPropietarioAsociado.DataPropertyName = "IdPropietarioAsociado"
        Me.uxColumnIdPropietarioAsociado.HeaderText = "IdPropietarioAsociado"
        Me.uxColumnIdPropietarioAsociado.Name = "uxColumnIdPropietarioAsociado"
        Me.uxColumnIdPropietarioAsociado.ReadOnly = True
        Me.uxColumnIdPropietarioAsociado.Visible = False
        '
        'uxColumnNivel
        '
        Me.uxColumnNivel.DataPropertyName = "Nivel"
        Me.uxColumnNivel.HeaderText = "Nivel"
        Me.uxColumnNivel.Name = "uxColumnNivel"
        Me.uxColumnNivel.ReadOnly = True
        Me.uxColumnNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNivel.Visible = False
        '
        'uxColumnNombrePropietarioRealizador
        '
        Me.uxColumnNombrePropietarioRealizador.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnNombrePropietarioRealizador.DataPropertyName = "NombrePropietarioRealizador"
        Me.uxColumnNombrePropietarioRealizador.FillWeight = 50.0!
        Me.uxColumnNombrePropietarioRealizador.HeaderText = "Realizador"
        Me.uxColumnNombrePropietarioRealizador.Name = "uxColumnNombrePropietarioRealizador"
        Me.uxColumnNombrePropietarioRealizador.ReadOnly = True
        Me.uxColumnNombrePropietarioRealizador.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombrePropietarioRealizador.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnFecha.FillWeight = 70.0!
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFecha.Width = 70
        '
        'uxColumnHora
        '
        Me.uxColumnHora.DataPropertyName = "Hora"
        DataGridViewCellStyle6.Format = "t"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.uxColumnHora.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnHora.HeaderText = "Hora"
        Me.uxColumnHora.Name = "uxColumnHora"
        Me.uxColumnHora.ReadOnly = True
        Me.uxColumnHora.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnNumero
        '
        Me.uxColumnNumero.DataPropertyName = "NumeroRegistros"
        Me.uxColumnNumero.HeaderText = "Num."
        Me.uxColumnNumero.Name = "uxColumnNumero"
        Me.uxColumnNumero.ReadOnly = True
        Me.uxColumnNumero.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnPlanificadoRealizado
        '
        Me.uxColumnPlanificadoRealizado.DataPropertyName = "PlanificadoRealizado"
        Me.uxColumnPlanificadoRealizado.HeaderText = "PlanificadoRealizado"
        Me.uxColumnPlanificadoRealizado.Name = "uxColumnPlanificadoRealizado"
        Me.uxColumnPlanificadoRealizado.ReadOnly = True
        Me.uxColumnPlanificadoRealizado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPlanificadoRealizado.Visible = False
        '
        'uxColumnPlanificadoRealizadoTexto
        '
        Me.uxColumnPlanificadoRealizadoTexto.DataPropertyName = "PlanificadoRealizadoTexto"
        Me.uxColumnPlanificadoRealizadoTexto.HeaderText = "Planificado/ Realizado"
        Me.uxColumnPlanificadoRealizadoTexto.Name = "uxColumnPlanificadoRealizadoTexto"
        Me.uxColumnPlanificadoRealizadoTexto.ReadOnly = True
        Me.uxColumnPlanificadoRealizadoTexto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.DataPropertyName = "TipoContacto"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.ReadOnly = True
        Me.uxColumnTipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnNombrePropietarioAsociado
        '
        Me.uxColumnNombrePropietarioAsociado.DataPropertyName = "NombrePropietarioAsociado"
        Me.uxColumnNombrePropietarioAsociado.HeaderText = "Contacto asociado a"
        Me.uxColumnNombrePropietarioAsociado.Name = "uxColumnNombrePropietarioAsociado"
        Me.uxColumnNombrePropietarioAsociado.ReadOnly = True
        Me.uxColumnNombrePropietarioAsociado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'uxColumnPersonaContacto
        '
        Me.uxColumnPersonaContacto.DataPropertyName = "PersonaContactada"
        Me.uxColumnPersonaContacto.HeaderText = "Persona de contacto"
        Me.uxColumnPersonaContacto.Name = "uxColumnPersonaContacto"
        Me.uxColumnPersonaContacto.ReadOnly = True
        Me.uxColumnPersonaContacto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnClasificadoComo
        '
        Me.uxColumnClasificadoComo.DataPropertyName = "NombreClasificacion"
        Me.uxColumnClasificadoComo.HeaderText = "Clasificado como"
        Me.uxColumnClasificadoComo.Name = "uxColumnClasificadoComo"
        Me.uxColumnClasificadoComo.ReadOnly = True
        Me.uxColumnClasificadoComo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnRellamada
        '
        Me.uxColumnRellamada.DataPropertyName = "RellamadaTexto"
        Me.uxColumnRellamada.HeaderText = "Recont."
        Me.uxColumnRellamada.Name = "uxColumnRellamada"
        Me.uxColumnRellamada.ReadOnly = True
        Me.uxColumnRellamada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnObservaciones
        '
        Me.uxColumnObservaciones.DataPropertyName = "Observaciones"
        Me.uxColumnObservaciones.HeaderText = "Observaciones"
        Me.uxColumnObservaciones.Name = "uxColumnObservaciones"
        Me.uxColumnObservaciones.ReadOnly = True
        Me.uxColumnObservaciones.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnDescripcionContacto
        '
        Me.uxColumnDescripcionContacto.DataPropertyName = "DescripcionContacto"
        Me.uxColumnDescripcionContacto.HeaderText = "DescripcionContacto"
        Me.uxColumnDescripcionContacto.Name = "uxColumnDescripcionContacto"
        Me.uxColumnDescripcionContacto.ReadOnly = True
        Me.uxColumnDescripcionContacto.Visible = False
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 230)
        '
        'uxlblObservaciones
        '
        Me.uxlblObservaciones.AutoSize = True
        Me.uxlblObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.uxlblObservaciones.Name = "uxlblObservaciones"
        Me.uxlblObservaciones.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservaciones.TabIndex = 2
        Me.uxlblObservaciones.Text = "Observaciones"
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(0, 16)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(1006, 74)
        Me.uxtxtObservaciones.TabIndex = 3
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxGroupBoxTotal
        '
        Me.uxGroupBoxTotal.Controls.Add(Me.uxtxtPlanificados)
        Me.uxGroupBoxTotal.Controls.Add(Me.uxtxtRealizados)
        Me.uxGroupBoxTotal.Controls.Add(Me.uxtxtTotal)
        Me.uxGroupBoxTotal.Controls.Add(Me.uxlblPlanificados)
        Me.uxGroupBoxTotal.Controls.Add(Me.uxlblRealizados)
        Me.uxGroupBoxTotal.Controls.Add(Me.uxlblTotal)
        Me.uxGroupBoxTotal.Location = New System.Drawing.Point(0, 92)
        Me.uxGroupBoxTotal.Name = "uxGroupBoxTotal"
        Me.uxGroupBoxTotal.Size = New System.Drawing.Size(411, 39)
        Me.uxGroupBoxTotal.TabIndex = 5
        Me.uxGroupBoxTotal.TabStop = False
        Me.uxGroupBoxTotal.Text = "Numero registros"
        '
        'uxtxtPlanificados
        '
        Me.uxtxtPlanificados.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxtxtPlanificados.Decimales = 0
        Me.uxtxtPlanificados.ForzarCero = True
        Me.uxtxtPlanificados.Location = New System.Drawing.Point(214, 14)
        Me.uxtxtPlanificados.Name = "uxtxtPlanificados"
        Me.uxtxtPlanificados.Size = New System.Drawing.Size(69, 21)
        Me.uxtxtPlanificados.TabIndex = 3
        Me.uxtxtPlanificados.Text = "0"
        Me.uxtxtPlanificados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtPlanificados.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Float
        Me.uxtxtPlanificados.ValorMaximo = 5000
        Me.uxtxtPlanificados.ValorMinimo = 1
        '
        'uxtxtRealizados
        '
        Me.uxtxtRealizados.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxtxtRealizados.Decimales = 0
        Me.uxtxtRealizados.ForzarCero = True
        Me.uxtxtRealizados.Location = New System.Drawing.Point(66, 14)
        Me.uxtxtRealizados.Name = "uxtxtRealizados"
        Me.uxtxtRealizados.Size = New System.Drawing.Size(69, 21)
        Me.uxtxtRealizados.TabIndex = 1
        Me.uxtxtRealizados.Text = "0"
        Me.uxtxtRealizados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtRealizados.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Float
        Me.uxtxtRealizados.ValorMaximo = 5000
        Me.uxtxtRealizados.ValorMinimo = 1
        '
        'uxtxtTotal
        '
        Me.uxtxtTotal.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxtxtTotal.Decimales = 0
        Me.uxtxtTotal.ForzarCero = True
        Me.uxtxtTotal.Location = New System.Drawing.Point(331, 13)
        Me.uxtxtTotal.Name = "uxtxtTotal"
        Me.uxtxtTotal.Size = New System.Drawing.Size(69, 21)
        Me.uxtxtTotal.TabIndex = 5
        Me.uxtxtTotal.Text = "0"
        Me.uxtxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtTotal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Float
        Me.uxtxtTotal.ValorMaximo = 5000
        Me.uxtxtTotal.ValorMinimo = 1
        '
        'uxlblPlanificados
        '
        Me.uxlblPlanificados.AutoSize = True
        Me.uxlblPlanificados.Location = New System.Drawing.Point(149, 17)
        Me.uxlblPlanificados.Name = "uxlblPlanificados"
        Me.uxlblPlanificados.Size = New System.Drawing.Size(63, 13)
        Me.uxlblPlanificados.TabIndex = 2
        Me.uxlblPlanificados.Text = "Planificados"
        '
        'uxlblRealizados
        '
        Me.uxlblRealizados.AutoSize = True
        Me.uxlblRealizados.Location = New System.Drawing.Point(6, 17)
        Me.uxlblRealizados.Name = "uxlblRealizados"
        Me.uxlblRealizados.Size = New System.Drawing.Size(58, 13)
        Me.uxlblRealizados.TabIndex = 0
        Me.uxlblRealizados.Text = "Realizados"
        '
        'uxlblTotal
        '
        Me.uxlblTotal.AutoSize = True
        Me.uxlblTotal.Location = New System.Drawing.Point(297, 17)
        Me.uxlblTotal.Name = "uxlblTotal"
        Me.uxlblTotal.Size = New System.Drawing.Size(31, 13)
        Me.uxlblTotal.TabIndex = 4
        Me.uxlblTotal.Text = "Total"
        '
        'uxGroupBoxAgrupados
        '
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblColorPersona)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblColorFecha)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblColorDetalle)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxchkPersona)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxchkFecha)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxchkDetalle)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblRealizador)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblFecha)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblDetalle)
        Me.uxGroupBoxAgrupados.Location = New System.Drawing.Point(417, 92)
        Me.uxGroupBoxAgrupados.Name = "uxGroupBoxAgrupados"
        Me.uxGroupBoxAgrupados.Size = New System.Drawing.Size(271, 39)
        Me.uxGroupBoxAgrupados.TabIndex = 4
        Me.uxGroupBoxAgrupados.TabStop = False
        Me.uxGroupBoxAgrupados.Text = "Agrupados"
        '
        'uxlblColorPersona
        '
        Me.uxlblColorPersona.AutoSize = True
        Me.uxlblColorPersona.BackColor = System.Drawing.Color.SandyBrown
        Me.uxlblColorPersona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblColorPersona.Location = New System.Drawing.Point(189, 17)
        Me.uxlblColorPersona.Name = "uxlblColorPersona"
        Me.uxlblColorPersona.Size = New System.Drawing.Size(15, 15)
        Me.uxlblColorPersona.TabIndex = 6
        Me.uxlblColorPersona.Text = "  "
        '
        'uxlblColorFecha
        '
        Me.uxlblColorFecha.AutoSize = True
        Me.uxlblColorFecha.BackColor = System.Drawing.Color.Khaki
        Me.uxlblColorFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblColorFecha.Location = New System.Drawing.Point(110, 17)
        Me.uxlblColorFecha.Name = "uxlblColorFecha"
        Me.uxlblColorFecha.Size = New System.Drawing.Size(15, 15)
        Me.uxlblColorFecha.TabIndex = 3
        Me.uxlblColorFecha.Text = "  "
        '
        'uxlblColorDetalle
        '
        Me.uxlblColorDetalle.AutoSize = True
        Me.uxlblColorDetalle.BackColor = System.Drawing.Color.White
        Me.uxlblColorDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblColorDetalle.Location = New System.Drawing.Point(27, 17)
        Me.uxlblColorDetalle.Name = "uxlblColorDetalle"
        Me.uxlblColorDetalle.Size = New System.Drawing.Size(15, 15)
        Me.uxlblColorDetalle.TabIndex = 0
        Me.uxlblColorDetalle.Text = "  "
        '
        'uxchkPersona
        '
        Me.uxchkPersona.AutoSize = True
        Me.uxchkPersona.Checked = True
        Me.uxchkPersona.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkPersona.Location = New System.Drawing.Point(172, 18)
        Me.uxchkPersona.Name = "uxchkPersona"
        Me.uxchkPersona.Size = New System.Drawing.Size(15, 14)
        Me.uxchkPersona.TabIndex = 8
        Me.uxchkPersona.UseVisualStyleBackColor = True
        '
        'uxchkFecha
        '
        Me.uxchkFecha.AutoSize = True
        Me.uxchkFecha.Checked = True
        Me.uxchkFecha.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkFecha.Location = New System.Drawing.Point(93, 18)
        Me.uxchkFecha.Name = "uxchkFecha"
        Me.uxchkFecha.Size = New System.Drawing.Size(15, 14)
        Me.uxchkFecha.TabIndex = 5
        Me.uxchkFecha.UseVisualStyleBackColor = True
        '
        'uxchkDetalle
        '
        Me.uxchkDetalle.AutoSize = True
        Me.uxchkDetalle.Checked = True
        Me.uxchkDetalle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkDetalle.Location = New System.Drawing.Point(10, 18)
        Me.uxchkDetalle.Name = "uxchkDetalle"
        Me.uxchkDetalle.Size = New System.Drawing.Size(15, 14)
        Me.uxchkDetalle.TabIndex = 2
        Me.uxchkDetalle.UseVisualStyleBackColor = True
        '
        'uxlblRealizador
        '
        Me.uxlblRealizador.AutoSize = True
        Me.uxlblRealizador.Location = New System.Drawing.Point(205, 17)
        Me.uxlblRealizador.Name = "uxlblRealizador"
        Me.uxlblRealizador.Size = New System.Drawing.Size(57, 13)
        Me.uxlblRealizador.TabIndex = 7
        Me.uxlblRealizador.Text = "Realizador"
        '
        'uxlblFecha
        '
        Me.uxlblFecha.AutoSize = True
        Me.uxlblFecha.Location = New System.Drawing.Point(126, 17)
        Me.uxlblFecha.Name = "uxlblFecha"
        Me.uxlblFecha.Size = New System.Drawing.Size(36, 13)
        Me.uxlblFecha.TabIndex = 4
        Me.uxlblFecha.Text = "Fecha"
        '
        'uxlblDetalle
        '
        Me.uxlblDetalle.AutoSize = True
        Me.uxlblDetalle.Location = New System.Drawing.Point(43, 17)
        Me.uxlblDetalle.Name = "uxlblDetalle"
        Me.uxlblDetalle.Size = New System.Drawing.Size(40, 13)
        Me.uxlblDetalle.TabIndex = 1
        Me.uxlblDetalle.Text = "Detalle"
        '
        'uxGroupBoxFiltros
        '
        Me.uxGroupBoxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltPropietario_Subasociado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTipoPropietario_Realizador)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltPropietario_Realizador)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTipoPropietario_Asociado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltPropietario_Asociado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltClasificado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltEstado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltRellamada)
        Me.uxGroupBoxFiltros.Controls.Add(Me.ufltTipoContacto)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltFechaContacto)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxGroupBoxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxGroupBoxFiltros.Name = "uxGroupBoxFiltros"
        Me.uxGroupBoxFiltros.Size = New System.Drawing.Size(1006, 98)
        Me.uxGroupBoxFiltros.TabIndex = 0
        Me.uxGroupBoxFiltros.TabStop = False
        '
        'uxfltPropietario_Subasociado
        '
        Me.uxfltPropietario_Subasociado.AnchoListBox = 0
        Me.uxfltPropietario_Subasociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Subasociado.Buscador = True
        Me.uxfltPropietario_Subasociado.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.DataSource
        Me.uxfltPropietario_Subasociado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario_Subasociado.CheckBox.AutoSize = True
        Me.uxfltPropietario_Subasociado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Subasociado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario_Subasociado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario_Subasociado.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltPropietario_Subasociado.CheckBox.TabIndex = 0
        Me.uxfltPropietario_Subasociado.CheckBox.Text = "Pertenece al registro"
        Me.uxfltPropietario_Subasociado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario_Subasociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario_Subasociado.ControlEnlazado = Nothing
        Me.uxfltPropietario_Subasociado.DataTable = Nothing
        Me.uxfltPropietario_Subasociado.Enabled = False
        Me.uxfltPropietario_Subasociado.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltPropietario_Subasociado.IgnorarAcentos = False
        Me.uxfltPropietario_Subasociado.LanzarClickBotonF4 = False
        Me.uxfltPropietario_Subasociado.Location = New System.Drawing.Point(9, 41)
        Me.uxfltPropietario_Subasociado.MargenPanelControles = 15
        Me.uxfltPropietario_Subasociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario_Subasociado.MiembroFiltrar = Nothing
        Me.uxfltPropietario_Subasociado.MiembroMostrar = "ApellidosNombre"
        Me.uxfltPropietario_Subasociado.MiembroValor = "Id"
        Me.uxfltPropietario_Subasociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario_Subasociado.Name = "uxfltPropietario_Subasociado"
        Me.uxfltPropietario_Subasociado.NombreParametro = "@IdPropietarioSubAsociado"
        Me.uxfltPropietario_Subasociado.NombreParametroFiltrado = "@ApellidosNombre"
        Me.uxfltPropietario_Subasociado.ProcSelect = "up_fx_Autores_Select"
        Me.uxfltPropietario_Subasociado.Size = New System.Drawing.Size(354, 24)
        Me.uxfltPropietario_Subasociado.TabIndex = 19
        Me.uxfltPropietario_Subasociado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario_Subasociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxfltPropietario_Subasociado.Visible = False
        '
        'uxfltTipoPropietario_Realizador
        '
        Me.uxfltTipoPropietario_Realizador.AutoCargarDatos = True
        Me.uxfltTipoPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario_Realizador.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario_Realizador.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario_Realizador.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario_Realizador.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario_Realizador.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltTipoPropietario_Realizador.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario_Realizador.CheckBox.Text = "Realizado por"
        Me.uxfltTipoPropietario_Realizador.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario_Realizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario_Realizador.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltTipoPropietario_Realizador.Location = New System.Drawing.Point(587, 17)
        Me.uxfltTipoPropietario_Realizador.MargenPanelControles = 15
        Me.uxfltTipoPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario_Realizador.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario_Realizador.Name = "uxfltTipoPropietario_Realizador"
        Me.uxfltTipoPropietario_Realizador.NombreParametro = "@IdTipoPropietarioRealizador"
        Me.uxfltTipoPropietario_Realizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxfltTipoPropietario_Realizador.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxfltTipoPropietario_Realizador.Size = New System.Drawing.Size(344, 24)
        Me.uxfltTipoPropietario_Realizador.TabIndex = 17
        '
        'uxfltPropietario_Realizador
        '
        Me.uxfltPropietario_Realizador.AnchoListBox = 0
        Me.uxfltPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Realizador.Buscador = True
        Me.uxfltPropietario_Realizador.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.DataSource
        Me.uxfltPropietario_Realizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario_Realizador.CheckBox.AutoSize = True
        Me.uxfltPropietario_Realizador.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Realizador.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario_Realizador.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario_Realizador.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltPropietario_Realizador.CheckBox.TabIndex = 0
        Me.uxfltPropietario_Realizador.CheckBox.Text = "Pertenece al registro"
        Me.uxfltPropietario_Realizador.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario_Realizador.ControlEnlazado = Nothing
        Me.uxfltPropietario_Realizador.DataTable = Nothing
        Me.uxfltPropietario_Realizador.Enabled = False
        Me.uxfltPropietario_Realizador.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltPropietario_Realizador.IgnorarAcentos = False
        Me.uxfltPropietario_Realizador.LanzarClickBotonF4 = False
        Me.uxfltPropietario_Realizador.Location = New System.Drawing.Point(587, 41)
        Me.uxfltPropietario_Realizador.MargenPanelControles = 15
        Me.uxfltPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario_Realizador.MiembroFiltrar = Nothing
        Me.uxfltPropietario_Realizador.MiembroMostrar = "ApellidosNombre"
        Me.uxfltPropietario_Realizador.MiembroValor = "Id"
        Me.uxfltPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario_Realizador.Name = "uxfltPropietario_Realizador"
        Me.uxfltPropietario_Realizador.NombreParametro = "@IdsPropietarioRealizador"
        Me.uxfltPropietario_Realizador.NombreParametroFiltrado = "@ApellidosNombre"
        Me.uxfltPropietario_Realizador.ProcSelect = "up_fx_Autores_Select"
        Me.uxfltPropietario_Realizador.Size = New System.Drawing.Size(344, 24)
        Me.uxfltPropietario_Realizador.TabIndex = 18
        Me.uxfltPropietario_Realizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltTipoPropietario_Asociado
        '
        Me.uxfltTipoPropietario_Asociado.AutoCargarDatos = True
        Me.uxfltTipoPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario_Asociado.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario_Asociado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario_Asociado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario_Asociado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario_Asociado.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltTipoPropietario_Asociado.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario_Asociado.CheckBox.Text = "Asociado a"
        Me.uxfltTipoPropietario_Asociado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario_Asociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario_Asociado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario_Asociado.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltTipoPropietario_Asociado.Location = New System.Drawing.Point(10, 17)
        Me.uxfltTipoPropietario_Asociado.MargenPanelControles = 15
        Me.uxfltTipoPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario_Asociado.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario_Asociado.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario_Asociado.Name = "uxfltTipoPropietario_Asociado"
        Me.uxfltTipoPropietario_Asociado.NombreParametro = "@IdTipoPropietarioAsociado"
        Me.uxfltTipoPropietario_Asociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltTipoPropietario_Asociado.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxfltTipoPropietario_Asociado.Size = New System.Drawing.Size(354, 24)
        Me.uxfltTipoPropietario_Asociado.TabIndex = 14
        '
        'uxfltPropietario_Asociado
        '
        Me.uxfltPropietario_Asociado.AnchoListBox = 0
        Me.uxfltPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Asociado.Buscador = True
        Me.uxfltPropietario_Asociado.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.DataSource
        Me.uxfltPropietario_Asociado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario_Asociado.CheckBox.AutoSize = True
        Me.uxfltPropietario_Asociado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Asociado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario_Asociado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario_Asociado.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltPropietario_Asociado.CheckBox.TabIndex = 0
        Me.uxfltPropietario_Asociado.CheckBox.Text = "Pertenece al registro"
        Me.uxfltPropietario_Asociado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario_Asociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario_Asociado.ControlEnlazado = Nothing
        Me.uxfltPropietario_Asociado.DataTable = Nothing
        Me.uxfltPropietario_Asociado.Enabled = False
        Me.uxfltPropietario_Asociado.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltPropietario_Asociado.IgnorarAcentos = False
        Me.uxfltPropietario_Asociado.LanzarClickBotonF4 = False
        Me.uxfltPropietario_Asociado.Location = New System.Drawing.Point(9, 65)
        Me.uxfltPropietario_Asociado.MargenPanelControles = 15
        Me.uxfltPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario_Asociado.MiembroFiltrar = Nothing
        Me.uxfltPropietario_Asociado.MiembroMostrar = "ApellidosNombre"
        Me.uxfltPropietario_Asociado.MiembroValor = "Id"
        Me.uxfltPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario_Asociado.Name = "uxfltPropietario_Asociado"
        Me.uxfltPropietario_Asociado.NombreParametro = "@IdsPropietarioAsociado"
        Me.uxfltPropietario_Asociado.NombreParametroFiltrado = "@ApellidosNombre"
        Me.uxfltPropietario_Asociado.ProcSelect = "up_fx_Autores_Select"
        Me.uxfltPropietario_Asociado.Size = New System.Drawing.Size(354, 24)
        Me.uxfltPropietario_Asociado.TabIndex = 15
        Me.uxfltPropietario_Asociado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario_Asociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltClasificado
        '
        Me.uxfltClasificado.AutoCargarDatos = True
        Me.uxfltClasificado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltClasificado.CheckBox.AutoSize = True
        Me.uxfltClasificado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltClasificado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltClasificado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltClasificado.CheckBox.Size = New System.Drawing.Size(84, 17)
        Me.uxfltClasificado.CheckBox.TabIndex = 0
        Me.uxfltClasificado.CheckBox.Text = "Clasif. como"
        Me.uxfltClasificado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltClasificado.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfltClasificado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltClasificado.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltClasificado.Location = New System.Drawing.Point(739, 65)
        Me.uxfltClasificado.MargenPanelControles = -30
        Me.uxfltClasificado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltClasificado.MiembroMostrar = "Nombre"
        Me.uxfltClasificado.MiembroValor = "IdContactoClasificacion"
        Me.uxfltClasificado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltClasificado.Name = "uxfltClasificado"
        Me.uxfltClasificado.NombreParametro = "@IdContactoClasificacion"
        Me.uxfltClasificado.ProcSelect = "up_ContactosClasificaciones_Select"
        Me.uxfltClasificado.Size = New System.Drawing.Size(192, 24)
        Me.uxfltClasificado.TabIndex = 3
        Me.uxfltClasificado.UsarComboEscribe = True
        '
        'uxfltEstado
        '
        Me.uxfltEstado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEstado.CheckBox.AutoSize = True
        Me.uxfltEstado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEstado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEstado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEstado.CheckBox.Size = New System.Drawing.Size(104, 17)
        Me.uxfltEstado.CheckBox.TabIndex = 0
        Me.uxfltEstado.CheckBox.Text = "Estado contacto"
        Me.uxfltEstado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEstado.ColorFoco = System.Drawing.SystemColors.Window
        CustomTableRow1.Nombre = "Planificado"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Realizado"
        CustomTableRow2.Valor = 1
        Me.uxfltEstado.CustomTable.Add(CustomTableRow1)
        Me.uxfltEstado.CustomTable.Add(CustomTableRow2)
        Me.uxfltEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEstado.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltEstado.Location = New System.Drawing.Point(369, 41)
        Me.uxfltEstado.MargenPanelControles = -10
        Me.uxfltEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEstado.MiembroMostrar = Nothing
        Me.uxfltEstado.MiembroValor = Nothing
        Me.uxfltEstado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEstado.Name = "uxfltEstado"
        Me.uxfltEstado.NombreParametro = "@PlanificadoRealizado"
        Me.uxfltEstado.ProcSelect = Nothing
        Me.uxfltEstado.Size = New System.Drawing.Size(211, 24)
        Me.uxfltEstado.TabIndex = 5
        Me.uxfltEstado.UsarCustomTable = True
        '
        'uxfltRellamada
        '
        Me.uxfltRellamada.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRellamada.CargarConSiNo = True
        Me.uxfltRellamada.CheckBox.AutoSize = True
        Me.uxfltRellamada.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRellamada.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltRellamada.CheckBox.Name = "uxchkFiltro"
        Me.uxfltRellamada.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltRellamada.CheckBox.TabIndex = 0
        Me.uxfltRellamada.CheckBox.Text = "Recont."
        Me.uxfltRellamada.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltRellamada.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfltRellamada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltRellamada.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltRellamada.Location = New System.Drawing.Point(627, 65)
        Me.uxfltRellamada.MargenPanelControles = -50
        Me.uxfltRellamada.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltRellamada.MiembroMostrar = Nothing
        Me.uxfltRellamada.MiembroValor = Nothing
        Me.uxfltRellamada.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltRellamada.Name = "uxfltRellamada"
        Me.uxfltRellamada.NombreParametro = "@Rellamada"
        Me.uxfltRellamada.ProcSelect = Nothing
        Me.uxfltRellamada.Size = New System.Drawing.Size(103, 24)
        Me.uxfltRellamada.TabIndex = 6
        '
        'ufltTipoContacto
        '
        Me.ufltTipoContacto.AutoCargarDatos = True
        Me.ufltTipoContacto.BackColor = System.Drawing.Color.Transparent
        Me.ufltTipoContacto.CheckBox.AutoSize = True
        Me.ufltTipoContacto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ufltTipoContacto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.ufltTipoContacto.CheckBox.Name = "uxchkFiltro"
        Me.ufltTipoContacto.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.ufltTipoContacto.CheckBox.TabIndex = 0
        Me.ufltTipoContacto.CheckBox.Text = "Tipo contacto"
        Me.ufltTipoContacto.CheckBox.UseVisualStyleBackColor = False
        Me.ufltTipoContacto.ColorFoco = System.Drawing.SystemColors.Window
        Me.ufltTipoContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ufltTipoContacto.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.ufltTipoContacto.Location = New System.Drawing.Point(369, 17)
        Me.ufltTipoContacto.MargenPanelControles = -10
        Me.ufltTipoContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.ufltTipoContacto.MiembroMostrar = "Nombre"
        Me.ufltTipoContacto.MiembroValor = "IdTipo"
        Me.ufltTipoContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.ufltTipoContacto.Name = "ufltTipoContacto"
        Me.ufltTipoContacto.NombreParametro = "@IdTipoContacto"
        Me.ufltTipoContacto.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "8"))
        Me.ufltTipoContacto.ProcSelect = "up_Tipos_Select"
        Me.ufltTipoContacto.Size = New System.Drawing.Size(211, 24)
        Me.ufltTipoContacto.TabIndex = 4
        Me.ufltTipoContacto.UsarComboEscribe = True
        '
        'uxfltFechaContacto
        '
        Me.uxfltFechaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaContacto.CheckBox.AutoSize = True
        Me.uxfltFechaContacto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaContacto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaContacto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaContacto.CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.uxfltFechaContacto.CheckBox.TabIndex = 0
        Me.uxfltFechaContacto.CheckBox.Text = "Fecha"
        Me.uxfltFechaContacto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaContacto.ColorFocoDesde = System.Drawing.SystemColors.Window
        Me.uxfltFechaContacto.ColorFocoHasta = System.Drawing.SystemColors.Window
        Me.uxfltFechaContacto.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxfltFechaContacto.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxfltFechaContacto.Estilo = Recursos.FiltroBase.EstiloControl.SinEstilo
        Me.uxfltFechaContacto.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaContacto.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaContacto.Location = New System.Drawing.Point(369, 65)
        Me.uxfltFechaContacto.MargenPanelControles = -60
        Me.uxfltFechaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaContacto.Name = "uxfltFechaContacto"
        Me.uxfltFechaContacto.NombreParametroDesde = "@FechaDesde"
        Me.uxfltFechaContacto.NombreParametroHasta = "@FechaHasta"
        Me.uxfltFechaContacto.Size = New System.Drawing.Size(252, 24)
        Me.uxfltFechaContacto.TabIndex = 2
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(934, 37)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 8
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
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonAsignarPropietario, Me.uxToolStripButtonContactosClasificacion, Me.uxToolStripButtonContactosTipos})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(165, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(75, 27)
        Me.uxToolStripOtros.TabIndex = 2
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonAsignarPropietario
        '
        Me.uxToolStripButtonAsignarPropietario.AutoSize = False
        Me.uxToolStripButtonAsignarPropietario.AutoToolTip = False
        Me.uxToolStripButtonAsignarPropietario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarPropietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarPropietario.Name = "uxToolStripButtonAsignarPropietario"
        Me.uxToolStripButtonAsignarPropietario.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAsignarPropietario.Text = "Grupos16"
        Me.uxToolStripButtonAsignarPropietario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAsignarPropietario.ToolTipText = "Asignar registro al contacto"
        '
        'uxToolStripButtonContactosClasificacion
        '
        Me.uxToolStripButtonContactosClasificacion.AutoSize = False
        Me.uxToolStripButtonContactosClasificacion.AutoToolTip = False
        Me.uxToolStripButtonContactosClasificacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonContactosClasificacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonContactosClasificacion.Name = "uxToolStripButtonContactosClasificacion"
        Me.uxToolStripButtonContactosClasificacion.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonContactosClasificacion.Tag = ""
        Me.uxToolStripButtonContactosClasificacion.Text = "Contacto16"
        Me.uxToolStripButtonContactosClasificacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonContactosClasificacion.ToolTipText = "Clasificacion de contactos"
        '
        'uxToolStripButtonContactosTipos
        '
        Me.uxToolStripButtonContactosTipos.AutoSize = False
        Me.uxToolStripButtonContactosTipos.AutoToolTip = False
        Me.uxToolStripButtonContactosTipos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonContactosTipos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonContactosTipos.Name = "uxToolStripButtonContactosTipos"
        Me.uxToolStripButtonContactosTipos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonContactosTipos.Tag = ""
        Me.uxToolStripButtonContactosTipos.Text = "Varios16"
        Me.uxToolStripButtonContactosTipos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonContactosTipos.ToolTipText = "Tipos de contactos"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(401, 0)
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
        'uxpnlDetalles
        '
        Me.uxpnlDetalles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpnlDetalles.Controls.Add(Me.uxlblObservaciones)
        Me.uxpnlDetalles.Controls.Add(Me.uxtxtObservaciones)
        Me.uxpnlDetalles.Controls.Add(Me.uxGroupBoxTotal)
        Me.uxpnlDetalles.Controls.Add(Me.uxGroupBoxAgrupados)
        Me.uxpnlDetalles.Location = New System.Drawing.Point(3, 543)
        Me.uxpnlDetalles.Name = "uxpnlDetalles"
        Me.uxpnlDetalles.Size = New System.Drawing.Size(1006, 133)
        Me.uxpnlDetalles.TabIndex = 6
        '
        'ContactosForm
        '
        Me.Alto = 300
        Me.AltoGrid = 437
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
        Me.GroupBoxFiltros = Me.uxGroupBoxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.Name = "ContactosForm"
        Me.NombreId = "@IdContacto"
        Me.NombreIdRegistro = "IdContacto"
        Me.NombreMostrarModoSeleccion = "DescripcionContacto"
        Me.NombreValorModoSeleccion = "IdContacto"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_Contactos_Delete"
        Me.ProcInsert = "up_Contactos_Insert"
        Me.ProcSelect = "up_Contactos_Nuevo_Select"
        Me.ProcUpdate = "up_Contactos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "TelefonoVerde16"
        Me.Text = "Contactos y previsión de contactos"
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
        Me.uxGroupBoxTotal.ResumeLayout(False)
        Me.uxGroupBoxTotal.PerformLayout()
        Me.uxGroupBoxAgrupados.ResumeLayout(False)
        Me.uxGroupBoxAgrupados.PerformLayout()
        Me.uxGroupBoxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxpnlDetalles.ResumeLayout(False)
        Me.uxpnlDetalles.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
