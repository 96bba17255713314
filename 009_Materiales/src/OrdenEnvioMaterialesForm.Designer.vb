<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrdenEnvioMaterialesForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OrdenEnvioMaterialesForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdMateriales = New System.Windows.Forms.DataGridView
        Me.uxColumnIdEnvioManuales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltEnvioMaterial = New Recursos.FiltroCombo
        Me.uxpckFechaFinContrato = New Recursos.FiltroDateDesdeHasta
        Me.uxfltNifAlumno = New Recursos.FiltroText
        Me.uxfltContratoFormacion = New Recursos.FiltroBuscar
        Me.uxfltAlumno = New Recursos.FiltroText
        Me.uxfltFechaInicio = New Recursos.FiltroDateDesdeHasta
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripEtiquetas = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonEtiquetas = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonExcelMailBoxes = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonRealizarEnvio = New System.Windows.Forms.ToolStripButton
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEnvioManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaCelebracion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEstadoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNifAlumno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAlumno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnModalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnManuales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEnviado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdMateriales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripEtiquetas.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionInformes
        '
        Me.myInformacionInformes.CampoIdentificador = "IdContratoFormacionOrdenEnvioMaterial"
        Me.myInformacionInformes.IdOrigenImpresion = 189
        Me.myInformacionInformes.ModuloInformesActivo = True
        Me.myInformacionInformes.UsarVersion2 = True
        '
        'myInformacionDetalles
        '
        Me.myInformacionDetalles.GridDetalles = Me.uxgrdMateriales
        Me.myInformacionDetalles.ModuloDetallesActivo = True
        Me.myInformacionDetalles.NombreGridDetallesClaseModi = ""
        Me.myInformacionDetalles.PosicionColumnaLupa = 1
        Me.myInformacionDetalles.ProcecimientoSelect = "up_cf_EnviosManualesLineas_Select"
        Me.myInformacionDetalles.ToolTipText = "Ver materiales del envio"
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdMateriales)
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripEtiquetas)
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
        'uxgrdMateriales
        '
        Me.uxgrdMateriales.AllowUserToAddRows = False
        Me.uxgrdMateriales.AllowUserToDeleteRows = False
        Me.uxgrdMateriales.AllowUserToResizeRows = False
        Me.uxgrdMateriales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrdMateriales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdMateriales.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdMateriales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdMateriales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdEnvioManuales, Me.uxColumnMaterial, Me.uxColumnTipoMaterial, Me.uxColumnCantidad})
        Me.uxgrdMateriales.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdMateriales.Location = New System.Drawing.Point(263, 338)
        Me.uxgrdMateriales.Name = "uxgrdMateriales"
        Me.uxgrdMateriales.ReadOnly = True
        Me.uxgrdMateriales.RowHeadersWidth = 28
        Me.uxgrdMateriales.Size = New System.Drawing.Size(589, 180)
        Me.uxgrdMateriales.TabIndex = 5
        Me.uxgrdMateriales.Visible = False
        '
        'uxColumnIdEnvioManuales
        '
        Me.uxColumnIdEnvioManuales.DataPropertyName = "IdEnvioManuales"
        Me.uxColumnIdEnvioManuales.HeaderText = "IdEnvioManualesLinea"
        Me.uxColumnIdEnvioManuales.Name = "uxColumnIdEnvioManuales"
        Me.uxColumnIdEnvioManuales.ReadOnly = True
        Me.uxColumnIdEnvioManuales.Visible = False
        '
        'uxColumnMaterial
        '
        Me.uxColumnMaterial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnMaterial.DataPropertyName = "Manual"
        Me.uxColumnMaterial.HeaderText = "Material"
        Me.uxColumnMaterial.Name = "uxColumnMaterial"
        Me.uxColumnMaterial.ReadOnly = True
        Me.uxColumnMaterial.Width = 200
        '
        'uxColumnTipoMaterial
        '
        Me.uxColumnTipoMaterial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoMaterial.DataPropertyName = "TipoMaterial"
        Me.uxColumnTipoMaterial.HeaderText = "T. material"
        Me.uxColumnTipoMaterial.Name = "uxColumnTipoMaterial"
        Me.uxColumnTipoMaterial.ReadOnly = True
        Me.uxColumnTipoMaterial.Width = 105
        '
        'uxColumnCantidad
        '
        Me.uxColumnCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCantidad.DataPropertyName = "Cantidad"
        Me.uxColumnCantidad.HeaderText = "Cantidad"
        Me.uxColumnCantidad.Name = "uxColumnCantidad"
        Me.uxColumnCantidad.ReadOnly = True
        Me.uxColumnCantidad.Width = 60
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormacionOrdenEnvioMaterial, Me.uxColumnIdEnvioManual, Me.uxColumnCodigo, Me.uxColumnFechaCelebracion, Me.uxColumnEstadoFormacion, Me.uxColumnTipo, Me.uxColumnNifAlumno, Me.uxColumnAlumno, Me.uxColumnCliente, Me.uxColumnModalidad, Me.uxColumnManuales, Me.uxColumnFechaOrdenEnvio, Me.uxColumnEnvio, Me.uxColumnFechaEnvio, Me.uxColumnEnviado})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 1
        Me.uxgrd.Tag = "OrdenFabricacion16"
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEnvioMaterial)
        Me.uxgbxFiltros.Controls.Add(Me.uxpckFechaFinContrato)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNifAlumno)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltContratoFormacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAlumno)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaInicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltEnvioMaterial
        '
        Me.uxfltEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEnvioMaterial.CargarConSiNo = True
        Me.uxfltEnvioMaterial.CheckBox.AutoSize = True
        Me.uxfltEnvioMaterial.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEnvioMaterial.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEnvioMaterial.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEnvioMaterial.CheckBox.Size = New System.Drawing.Size(98, 17)
        Me.uxfltEnvioMaterial.CheckBox.TabIndex = 0
        Me.uxfltEnvioMaterial.CheckBox.Text = "Envio realizado"
        Me.uxfltEnvioMaterial.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEnvioMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltEnvioMaterial.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEnvioMaterial.Location = New System.Drawing.Point(420, 41)
        Me.uxfltEnvioMaterial.MargenPanelControles = 0
        Me.uxfltEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEnvioMaterial.MiembroMostrar = ""
        Me.uxfltEnvioMaterial.MiembroValor = ""
        Me.uxfltEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEnvioMaterial.Name = "uxfltEnvioMaterial"
        Me.uxfltEnvioMaterial.NombreParametro = "@EnvioRealizado"
        Me.uxfltEnvioMaterial.ProcSelect = ""
        Me.uxfltEnvioMaterial.Size = New System.Drawing.Size(156, 24)
        Me.uxfltEnvioMaterial.TabIndex = 5
        '
        'uxpckFechaFinContrato
        '
        Me.uxpckFechaFinContrato.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinContrato.CheckBox.AutoSize = True
        Me.uxpckFechaFinContrato.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinContrato.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinContrato.CheckBox.Name = "uxchkFiltro"
        Me.uxpckFechaFinContrato.CheckBox.Size = New System.Drawing.Size(110, 17)
        Me.uxpckFechaFinContrato.CheckBox.TabIndex = 0
        Me.uxpckFechaFinContrato.CheckBox.Text = "F. fin contrato de"
        Me.uxpckFechaFinContrato.CheckBox.UseVisualStyleBackColor = False
        Me.uxpckFechaFinContrato.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinContrato.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinContrato.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxpckFechaFinContrato.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxpckFechaFinContrato.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxpckFechaFinContrato.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinContrato.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinContrato.Location = New System.Drawing.Point(7, 89)
        Me.uxpckFechaFinContrato.MargenPanelControles = -10
        Me.uxpckFechaFinContrato.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinContrato.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinContrato.Name = "uxpckFechaFinContrato"
        Me.uxpckFechaFinContrato.NombreParametroDesde = "@FechaFinContratoDesde"
        Me.uxpckFechaFinContrato.NombreParametroHasta = "@FechaFinContratoHasta"
        Me.uxpckFechaFinContrato.Size = New System.Drawing.Size(277, 24)
        Me.uxpckFechaFinContrato.TabIndex = 3
        '
        'uxfltNifAlumno
        '
        Me.uxfltNifAlumno.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNifAlumno.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNifAlumno.CheckBox.AutoSize = True
        Me.uxfltNifAlumno.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNifAlumno.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNifAlumno.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNifAlumno.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltNifAlumno.CheckBox.TabIndex = 0
        Me.uxfltNifAlumno.CheckBox.Text = "NIF alumno"
        Me.uxfltNifAlumno.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNifAlumno.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNifAlumno.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNifAlumno.Location = New System.Drawing.Point(7, 17)
        Me.uxfltNifAlumno.MargenPanelControles = 0
        Me.uxfltNifAlumno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNifAlumno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNifAlumno.Name = "uxfltNifAlumno"
        Me.uxfltNifAlumno.NombreParametro = "@NifAlumno"
        Me.uxfltNifAlumno.Size = New System.Drawing.Size(234, 24)
        Me.uxfltNifAlumno.TabIndex = 0
        Me.uxfltNifAlumno.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNifAlumno.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.StartsWith
        Me.uxfltNifAlumno.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxfltContratoFormacion
        '
        Me.uxfltContratoFormacion.AnchoListBox = 0
        Me.uxfltContratoFormacion.AutoCargarDatos = True
        Me.uxfltContratoFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltContratoFormacion.Buscador = True
        Me.uxfltContratoFormacion.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Predeterminado
        Me.uxfltContratoFormacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltContratoFormacion.CheckBox.AutoSize = True
        Me.uxfltContratoFormacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltContratoFormacion.CheckBox.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxfltContratoFormacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltContratoFormacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltContratoFormacion.CheckBox.Size = New System.Drawing.Size(119, 17)
        Me.uxfltContratoFormacion.CheckBox.TabIndex = 0
        Me.uxfltContratoFormacion.CheckBox.Text = "Contrato formación"
        Me.uxfltContratoFormacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltContratoFormacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltContratoFormacion.ControlEnlazado = Nothing
        Me.uxfltContratoFormacion.DataTable = Nothing
        Me.uxfltContratoFormacion.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltContratoFormacion.IgnorarAcentos = False
        Me.uxfltContratoFormacion.LanzarClickBotonF4 = False
        Me.uxfltContratoFormacion.Location = New System.Drawing.Point(420, 17)
        Me.uxfltContratoFormacion.MargenPanelControles = 5
        Me.uxfltContratoFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltContratoFormacion.MiembroFiltrar = Nothing
        Me.uxfltContratoFormacion.MiembroMostrar = "TutorizacionAlumnosCF"
        Me.uxfltContratoFormacion.MiembroValor = "IdContratoFormacion"
        Me.uxfltContratoFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltContratoFormacion.Name = "uxfltContratoFormacion"
        Me.uxfltContratoFormacion.NombreParametro = "@IdContratoFormacion"
        Me.uxfltContratoFormacion.NombreParametroFiltrado = "@TutorizacionAlumnosCF"
        Me.uxfltContratoFormacion.ProcSelect = "up_cf_ContratosFormacion_Select"
        Me.uxfltContratoFormacion.Size = New System.Drawing.Size(497, 24)
        Me.uxfltContratoFormacion.TabIndex = 4
        Me.uxfltContratoFormacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltContratoFormacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxfltAlumno
        '
        Me.uxfltAlumno.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAlumno.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltAlumno.CheckBox.AutoSize = True
        Me.uxfltAlumno.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAlumno.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAlumno.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAlumno.CheckBox.Size = New System.Drawing.Size(61, 17)
        Me.uxfltAlumno.CheckBox.TabIndex = 0
        Me.uxfltAlumno.CheckBox.Text = "Alumno"
        Me.uxfltAlumno.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAlumno.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAlumno.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltAlumno.Location = New System.Drawing.Point(7, 41)
        Me.uxfltAlumno.MargenPanelControles = -40
        Me.uxfltAlumno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAlumno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAlumno.Name = "uxfltAlumno"
        Me.uxfltAlumno.NombreParametro = "@Alumno"
        Me.uxfltAlumno.Size = New System.Drawing.Size(334, 24)
        Me.uxfltAlumno.TabIndex = 1
        Me.uxfltAlumno.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltAlumno.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.StartsWith
        Me.uxfltAlumno.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxfltFechaInicio
        '
        Me.uxfltFechaInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaInicio.CheckBox.AutoSize = True
        Me.uxfltFechaInicio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaInicio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaInicio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaInicio.CheckBox.Size = New System.Drawing.Size(121, 17)
        Me.uxfltFechaInicio.CheckBox.TabIndex = 0
        Me.uxfltFechaInicio.CheckBox.Text = "F. inicio contrato de"
        Me.uxfltFechaInicio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaInicio.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaInicio.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaInicio.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxfltFechaInicio.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxfltFechaInicio.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFechaInicio.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaInicio.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaInicio.Location = New System.Drawing.Point(7, 65)
        Me.uxfltFechaInicio.MargenPanelControles = -10
        Me.uxfltFechaInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaInicio.Name = "uxfltFechaInicio"
        Me.uxfltFechaInicio.NombreParametroDesde = "@FechaInicioContratoDesde"
        Me.uxfltFechaInicio.NombreParametroHasta = "@FechaInicioContratoHasta"
        Me.uxfltFechaInicio.Size = New System.Drawing.Size(277, 24)
        Me.uxfltFechaInicio.TabIndex = 2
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
        'uxToolStripEtiquetas
        '
        Me.uxToolStripEtiquetas.BackgroundImage = CType(resources.GetObject("uxToolStripEtiquetas.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripEtiquetas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripEtiquetas.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripEtiquetas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripEtiquetas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonEtiquetas, Me.uxToolStripButtonExcelMailBoxes})
        Me.uxToolStripEtiquetas.Location = New System.Drawing.Point(196, 0)
        Me.uxToolStripEtiquetas.Name = "uxToolStripEtiquetas"
        Me.uxToolStripEtiquetas.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripEtiquetas.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripEtiquetas.TabIndex = 4
        Me.uxToolStripEtiquetas.Text = "Etiquetas"
        '
        'uxToolStripButtonEtiquetas
        '
        Me.uxToolStripButtonEtiquetas.AutoSize = False
        Me.uxToolStripButtonEtiquetas.AutoToolTip = False
        Me.uxToolStripButtonEtiquetas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEtiquetas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEtiquetas.Name = "uxToolStripButtonEtiquetas"
        Me.uxToolStripButtonEtiquetas.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEtiquetas.Text = "Grid16"
        Me.uxToolStripButtonEtiquetas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEtiquetas.ToolTipText = "Entiquetas"
        '
        'uxToolStripButtonExcelMailBoxes
        '
        Me.uxToolStripButtonExcelMailBoxes.AutoSize = False
        Me.uxToolStripButtonExcelMailBoxes.AutoToolTip = False
        Me.uxToolStripButtonExcelMailBoxes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonExcelMailBoxes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonExcelMailBoxes.Name = "uxToolStripButtonExcelMailBoxes"
        Me.uxToolStripButtonExcelMailBoxes.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonExcelMailBoxes.Text = "Excel16"
        Me.uxToolStripButtonExcelMailBoxes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonExcelMailBoxes.ToolTipText = "Excel mail boxes"
        '
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonRealizarEnvio})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(261, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripOtros.TabIndex = 3
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonRealizarEnvio
        '
        Me.uxToolStripButtonRealizarEnvio.AutoSize = False
        Me.uxToolStripButtonRealizarEnvio.AutoToolTip = False
        Me.uxToolStripButtonRealizarEnvio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonRealizarEnvio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonRealizarEnvio.Name = "uxToolStripButtonRealizarEnvio"
        Me.uxToolStripButtonRealizarEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonRealizarEnvio.Text = "DerechaDoble16"
        Me.uxToolStripButtonRealizarEnvio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonRealizarEnvio.ToolTipText = "Realizar envío"
        '
        'uxColumnIdContratoFormacionOrdenEnvioMaterial
        '
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.DataPropertyName = "IdContratoFormacionOrdenEnvioMaterial"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.HeaderText = "IdContratoFormacionOrdenEnvioMaterial"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.Name = "uxColumnIdContratoFormacionOrdenEnvioMaterial"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.ReadOnly = True
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.Visible = False
        '
        'uxColumnIdEnvioManual
        '
        Me.uxColumnIdEnvioManual.DataPropertyName = "IdEnvioManuales"
        Me.uxColumnIdEnvioManual.HeaderText = "IdEnvioManual"
        Me.uxColumnIdEnvioManual.Name = "uxColumnIdEnvioManual"
        Me.uxColumnIdEnvioManual.ReadOnly = True
        Me.uxColumnIdEnvioManual.Visible = False
        '
        'uxColumnCodigo
        '
        Me.uxColumnCodigo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigo.DataPropertyName = "IdContratoFormacion"
        Me.uxColumnCodigo.HeaderText = "Codigo"
        Me.uxColumnCodigo.Name = "uxColumnCodigo"
        Me.uxColumnCodigo.ReadOnly = True
        Me.uxColumnCodigo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnCodigo.Width = 80
        '
        'uxColumnFechaCelebracion
        '
        Me.uxColumnFechaCelebracion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCelebracion.DataPropertyName = "FechaCelebracion"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFechaCelebracion.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFechaCelebracion.HeaderText = "F. celebración"
        Me.uxColumnFechaCelebracion.Name = "uxColumnFechaCelebracion"
        Me.uxColumnFechaCelebracion.ReadOnly = True
        Me.uxColumnFechaCelebracion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaCelebracion.Width = 70
        '
        'uxColumnEstadoFormacion
        '
        Me.uxColumnEstadoFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEstadoFormacion.DataPropertyName = "EstadoFormacion"
        Me.uxColumnEstadoFormacion.HeaderText = "Estado formación"
        Me.uxColumnEstadoFormacion.Name = "uxColumnEstadoFormacion"
        Me.uxColumnEstadoFormacion.ReadOnly = True
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.DataPropertyName = "TipoContrato"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.ReadOnly = True
        '
        'uxColumnNifAlumno
        '
        Me.uxColumnNifAlumno.DataPropertyName = "NifAlumno"
        Me.uxColumnNifAlumno.HeaderText = "Nif alumno"
        Me.uxColumnNifAlumno.Name = "uxColumnNifAlumno"
        Me.uxColumnNifAlumno.ReadOnly = True
        '
        'uxColumnAlumno
        '
        Me.uxColumnAlumno.DataPropertyName = "Alumno"
        Me.uxColumnAlumno.HeaderText = "Alumno"
        Me.uxColumnAlumno.Name = "uxColumnAlumno"
        Me.uxColumnAlumno.ReadOnly = True
        '
        'uxColumnCliente
        '
        Me.uxColumnCliente.DataPropertyName = "Cliente"
        Me.uxColumnCliente.HeaderText = "Cliente"
        Me.uxColumnCliente.Name = "uxColumnCliente"
        Me.uxColumnCliente.ReadOnly = True
        '
        'uxColumnModalidad
        '
        Me.uxColumnModalidad.DataPropertyName = "Modalidad"
        Me.uxColumnModalidad.HeaderText = "Modalidad"
        Me.uxColumnModalidad.Name = "uxColumnModalidad"
        Me.uxColumnModalidad.ReadOnly = True
        '
        'uxColumnManuales
        '
        Me.uxColumnManuales.DataPropertyName = "Manuales"
        Me.uxColumnManuales.HeaderText = "Manuales"
        Me.uxColumnManuales.Name = "uxColumnManuales"
        Me.uxColumnManuales.ReadOnly = True
        '
        'uxColumnFechaOrdenEnvio
        '
        Me.uxColumnFechaOrdenEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaOrdenEnvio.DataPropertyName = "FechaOrdenEnvio"
        Me.uxColumnFechaOrdenEnvio.HeaderText = "F. orden envío"
        Me.uxColumnFechaOrdenEnvio.Name = "uxColumnFechaOrdenEnvio"
        Me.uxColumnFechaOrdenEnvio.ReadOnly = True
        Me.uxColumnFechaOrdenEnvio.Width = 90
        '
        'uxColumnEnvio
        '
        Me.uxColumnEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEnvio.DataPropertyName = "Envio"
        Me.uxColumnEnvio.HeaderText = "Envío"
        Me.uxColumnEnvio.Name = "uxColumnEnvio"
        Me.uxColumnEnvio.ReadOnly = True
        Me.uxColumnEnvio.Width = 50
        '
        'uxColumnFechaEnvio
        '
        Me.uxColumnFechaEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaEnvio.DataPropertyName = "FechaEnvio"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFechaEnvio.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaEnvio.HeaderText = "F. envío"
        Me.uxColumnFechaEnvio.Name = "uxColumnFechaEnvio"
        Me.uxColumnFechaEnvio.ReadOnly = True
        Me.uxColumnFechaEnvio.Width = 65
        '
        'uxColumnEnviado
        '
        Me.uxColumnEnviado.DataPropertyName = "Enviado"
        Me.uxColumnEnviado.HeaderText = "Enviado"
        Me.uxColumnEnviado.Name = "uxColumnEnviado"
        Me.uxColumnEnviado.ReadOnly = True
        Me.uxColumnEnviado.Visible = False
        '
        'OrdenEnvioMaterialesForm
        '
        Me.Alto = 300
        Me.AltoGrid = 528
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.InformacionObservaciones.IconosLLamativos = False
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "OrdenEnvioMaterialesForm"
        Me.NombreId = "@IdContratoFormacionOrdenEnvioMaterial"
        Me.NombreIdRegistro = "IdContratoFormacionOrdenEnvioMaterial"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_cf_ContratosFormacionOrdenEnvioMateriales_Delete"
        Me.ProcInsert = "up_cf_ContratosFormacionOrdenEnvioMateriales_Insert"
        Me.ProcSelect = "up_cf_ContratosFormacionOrdenEnvioMateriales_Select"
        Me.ProcUpdate = "up_cf_ContratosFormacionOrdenEnvioMateriales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "OrdenFabricacion16"
        Me.Text = "Órdenes de envío de material"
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
        CType(Me.uxgrdMateriales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripEtiquetas.ResumeLayout(False)
        Me.uxToolStripEtiquetas.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltAlumno As Recursos.FiltroText
    Friend WithEvents uxfltFechaInicio As Recursos.FiltroDateDesdeHasta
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
    Friend WithEvents uxfltNifAlumno As Recursos.FiltroText
    Friend WithEvents uxfltContratoFormacion As Recursos.FiltroBuscar
    Friend WithEvents uxpckFechaFinContrato As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltEnvioMaterial As Recursos.FiltroCombo
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonRealizarEnvio As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxgrdMateriales As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdEnvioManuales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripEtiquetas As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonEtiquetas As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonExcelMailBoxes As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdContratoFormacionOrdenEnvioMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEnvioManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCelebracion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEstadoFormacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNifAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnManuales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnviado As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
