<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnviosManualesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EnviosManualesForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltContratoFormacion = New Recursos.FiltroBuscar
        Me.uxflConOrdenEnvio = New Recursos.FiltroCombo
        Me.uxfltFechaOrdenEnvio = New Recursos.FiltroDateDesdeHasta
        Me.uxfltCodigoContrato = New Recursos.FiltroText
        Me.uxfltFechaExpedicion = New Recursos.FiltroDateDesdeHasta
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
        Me.uxColumnIdEnvioManuales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoContrato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaCelebracion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEstadoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNifAlumno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAlumno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnModalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaExpedicion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaReclamacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnReclamacionPendienteTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        'myInformacionInformes
        '
        Me.myInformacionInformes.IdOrigenImpresion = 190
        Me.myInformacionInformes.ModuloInformesActivo = True
        Me.myInformacionInformes.UsarVersion2 = True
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
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdEnvioManuales, Me.uxColumnCodigoContrato, Me.uxColumnFechaCelebracion, Me.uxColumnEstadoFormacion, Me.uxColumnTipo, Me.uxColumnNifAlumno, Me.uxColumnAlumno, Me.uxColumnAsesoria, Me.uxColumnModalidad, Me.uxColumnFechaExpedicion, Me.uxColumnFechaEntrega, Me.uxColumnFechaReclamacion, Me.uxColumnReclamacionPendienteTexto, Me.uxColumnOrdenEnvio, Me.uxColumnFechaOrdenEnvio})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 1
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
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltContratoFormacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxflConOrdenEnvio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaOrdenEnvio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigoContrato)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaExpedicion)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltContratoFormacion
        '
        Me.uxfltContratoFormacion.AnchoListBox = 0
        Me.uxfltContratoFormacion.AutoCargarDatos = True
        Me.uxfltContratoFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltContratoFormacion.Buscador = True
        Me.uxfltContratoFormacion.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Manual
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
        Me.uxfltContratoFormacion.Estilo = Recursos.FiltroBase.EstiloControl.Ninguno
        Me.uxfltContratoFormacion.IgnorarAcentos = False
        Me.uxfltContratoFormacion.LanzarClickBotonF4 = False
        Me.uxfltContratoFormacion.Location = New System.Drawing.Point(17, 24)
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
        Me.uxfltContratoFormacion.TabIndex = 7
        Me.uxfltContratoFormacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltContratoFormacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxflConOrdenEnvio
        '
        Me.uxflConOrdenEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxflConOrdenEnvio.CargarConSiNo = True
        Me.uxflConOrdenEnvio.CheckBox.AutoSize = True
        Me.uxflConOrdenEnvio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxflConOrdenEnvio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxflConOrdenEnvio.CheckBox.Name = "uxchkFiltro"
        Me.uxflConOrdenEnvio.CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.uxflConOrdenEnvio.CheckBox.TabIndex = 0
        Me.uxflConOrdenEnvio.CheckBox.Text = "Con orden de envío"
        Me.uxflConOrdenEnvio.CheckBox.UseVisualStyleBackColor = False
        Me.uxflConOrdenEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxflConOrdenEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxflConOrdenEnvio.Estilo = Recursos.FiltroBase.EstiloControl.Ninguno
        Me.uxflConOrdenEnvio.Location = New System.Drawing.Point(544, 48)
        Me.uxflConOrdenEnvio.MargenPanelControles = 10
        Me.uxflConOrdenEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxflConOrdenEnvio.MiembroMostrar = ""
        Me.uxflConOrdenEnvio.MiembroValor = ""
        Me.uxflConOrdenEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxflConOrdenEnvio.Name = "uxflConOrdenEnvio"
        Me.uxflConOrdenEnvio.NombreParametro = "@ConOrdenEnvio"
        Me.uxflConOrdenEnvio.ProcSelect = ""
        Me.uxflConOrdenEnvio.Size = New System.Drawing.Size(166, 24)
        Me.uxflConOrdenEnvio.TabIndex = 6
        '
        'uxfltFechaOrdenEnvio
        '
        Me.uxfltFechaOrdenEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaOrdenEnvio.CheckBox.AutoSize = True
        Me.uxfltFechaOrdenEnvio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaOrdenEnvio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaOrdenEnvio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaOrdenEnvio.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltFechaOrdenEnvio.CheckBox.TabIndex = 0
        Me.uxfltFechaOrdenEnvio.CheckBox.Text = "F. orden envío"
        Me.uxfltFechaOrdenEnvio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaOrdenEnvio.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaOrdenEnvio.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaOrdenEnvio.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFechaOrdenEnvio.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFechaOrdenEnvio.Estilo = Recursos.FiltroBase.EstiloControl.Ninguno
        Me.uxfltFechaOrdenEnvio.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaOrdenEnvio.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaOrdenEnvio.Location = New System.Drawing.Point(544, 72)
        Me.uxfltFechaOrdenEnvio.MargenPanelControles = 0
        Me.uxfltFechaOrdenEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaOrdenEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaOrdenEnvio.Name = "uxfltFechaOrdenEnvio"
        Me.uxfltFechaOrdenEnvio.NombreParametroDesde = "@FechaOrdenEnvioDesde"
        Me.uxfltFechaOrdenEnvio.NombreParametroHasta = "@FechaOrdenEnvioHasta"
        Me.uxfltFechaOrdenEnvio.Size = New System.Drawing.Size(315, 24)
        Me.uxfltFechaOrdenEnvio.TabIndex = 4
        '
        'uxfltCodigoContrato
        '
        Me.uxfltCodigoContrato.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigoContrato.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCodigoContrato.CheckBox.AutoSize = True
        Me.uxfltCodigoContrato.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigoContrato.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCodigoContrato.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCodigoContrato.CheckBox.Size = New System.Drawing.Size(103, 17)
        Me.uxfltCodigoContrato.CheckBox.TabIndex = 0
        Me.uxfltCodigoContrato.CheckBox.Text = "Código contrato"
        Me.uxfltCodigoContrato.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCodigoContrato.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCodigoContrato.Estilo = Recursos.FiltroBase.EstiloControl.Ninguno
        Me.uxfltCodigoContrato.Location = New System.Drawing.Point(17, 48)
        Me.uxfltCodigoContrato.MargenPanelControles = 0
        Me.uxfltCodigoContrato.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigoContrato.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigoContrato.Name = "uxfltCodigoContrato"
        Me.uxfltCodigoContrato.NombreParametro = "@IdContratoFormacion"
        Me.uxfltCodigoContrato.Size = New System.Drawing.Size(209, 24)
        Me.uxfltCodigoContrato.TabIndex = 0
        Me.uxfltCodigoContrato.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigoContrato.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltCodigoContrato.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltFechaExpedicion
        '
        Me.uxfltFechaExpedicion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaExpedicion.CheckBox.AutoSize = True
        Me.uxfltFechaExpedicion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaExpedicion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaExpedicion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaExpedicion.CheckBox.Size = New System.Drawing.Size(90, 17)
        Me.uxfltFechaExpedicion.CheckBox.TabIndex = 0
        Me.uxfltFechaExpedicion.CheckBox.Text = "F. expedición"
        Me.uxfltFechaExpedicion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaExpedicion.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaExpedicion.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaExpedicion.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFechaExpedicion.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFechaExpedicion.Estilo = Recursos.FiltroBase.EstiloControl.Ninguno
        Me.uxfltFechaExpedicion.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaExpedicion.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaExpedicion.Location = New System.Drawing.Point(17, 72)
        Me.uxfltFechaExpedicion.MargenPanelControles = 0
        Me.uxfltFechaExpedicion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaExpedicion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaExpedicion.Name = "uxfltFechaExpedicion"
        Me.uxfltFechaExpedicion.NombreParametroDesde = "@FechaExpedicionDesde"
        Me.uxfltFechaExpedicion.NombreParametroHasta = "@FechaExpedicionHasta"
        Me.uxfltFechaExpedicion.Size = New System.Drawing.Size(315, 24)
        Me.uxfltFechaExpedicion.TabIndex = 2
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 3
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
        'uxColumnIdEnvioManuales
        '
        Me.uxColumnIdEnvioManuales.DataPropertyName = "IdEnvioManuales"
        Me.uxColumnIdEnvioManuales.HeaderText = "IdEnvioManuales"
        Me.uxColumnIdEnvioManuales.Name = "uxColumnIdEnvioManuales"
        Me.uxColumnIdEnvioManuales.ReadOnly = True
        Me.uxColumnIdEnvioManuales.Visible = False
        '
        'uxColumnCodigoContrato
        '
        Me.uxColumnCodigoContrato.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoContrato.DataPropertyName = "IdContratoFormacion"
        Me.uxColumnCodigoContrato.HeaderText = "Código"
        Me.uxColumnCodigoContrato.Name = "uxColumnCodigoContrato"
        Me.uxColumnCodigoContrato.ReadOnly = True
        Me.uxColumnCodigoContrato.Width = 64
        '
        'uxColumnFechaCelebracion
        '
        Me.uxColumnFechaCelebracion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCelebracion.DataPropertyName = "FechaCelebracion"
        Me.uxColumnFechaCelebracion.HeaderText = "F. celebración"
        Me.uxColumnFechaCelebracion.Name = "uxColumnFechaCelebracion"
        Me.uxColumnFechaCelebracion.ReadOnly = True
        Me.uxColumnFechaCelebracion.Width = 65
        '
        'uxColumnEstadoFormacion
        '
        Me.uxColumnEstadoFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEstadoFormacion.DataPropertyName = "EstadoFormacion"
        Me.uxColumnEstadoFormacion.HeaderText = "Estado formación"
        Me.uxColumnEstadoFormacion.Name = "uxColumnEstadoFormacion"
        Me.uxColumnEstadoFormacion.ReadOnly = True
        Me.uxColumnEstadoFormacion.Width = 75
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipo.DataPropertyName = "TipoContrato"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.ReadOnly = True
        Me.uxColumnTipo.Width = 80
        '
        'uxColumnNifAlumno
        '
        Me.uxColumnNifAlumno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNifAlumno.DataPropertyName = "NifAlumno"
        Me.uxColumnNifAlumno.HeaderText = "Nif alumno"
        Me.uxColumnNifAlumno.Name = "uxColumnNifAlumno"
        Me.uxColumnNifAlumno.ReadOnly = True
        Me.uxColumnNifAlumno.Width = 90
        '
        'uxColumnAlumno
        '
        Me.uxColumnAlumno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAlumno.DataPropertyName = "Alumno"
        Me.uxColumnAlumno.HeaderText = "Alumno"
        Me.uxColumnAlumno.Name = "uxColumnAlumno"
        Me.uxColumnAlumno.ReadOnly = True
        Me.uxColumnAlumno.Width = 90
        '
        'uxColumnAsesoria
        '
        Me.uxColumnAsesoria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAsesoria.DataPropertyName = "Asesoria"
        Me.uxColumnAsesoria.HeaderText = "Asesoria"
        Me.uxColumnAsesoria.Name = "uxColumnAsesoria"
        Me.uxColumnAsesoria.ReadOnly = True
        Me.uxColumnAsesoria.Width = 90
        '
        'uxColumnModalidad
        '
        Me.uxColumnModalidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnModalidad.DataPropertyName = "Modalidad"
        Me.uxColumnModalidad.HeaderText = "Modalidad"
        Me.uxColumnModalidad.Name = "uxColumnModalidad"
        Me.uxColumnModalidad.ReadOnly = True
        Me.uxColumnModalidad.Width = 85
        '
        'uxColumnFechaExpedicion
        '
        Me.uxColumnFechaExpedicion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaExpedicion.DataPropertyName = "FechaExpedicion"
        Me.uxColumnFechaExpedicion.HeaderText = "F. expedición"
        Me.uxColumnFechaExpedicion.Name = "uxColumnFechaExpedicion"
        Me.uxColumnFechaExpedicion.ReadOnly = True
        Me.uxColumnFechaExpedicion.Width = 63
        '
        'uxColumnFechaEntrega
        '
        Me.uxColumnFechaEntrega.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaEntrega.DataPropertyName = "FechaEntrega"
        Me.uxColumnFechaEntrega.HeaderText = "F. entrega"
        Me.uxColumnFechaEntrega.Name = "uxColumnFechaEntrega"
        Me.uxColumnFechaEntrega.ReadOnly = True
        Me.uxColumnFechaEntrega.Width = 64
        '
        'uxColumnFechaReclamacion
        '
        Me.uxColumnFechaReclamacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaReclamacion.DataPropertyName = "FechaReclamacion"
        Me.uxColumnFechaReclamacion.HeaderText = "F. reclamación"
        Me.uxColumnFechaReclamacion.Name = "uxColumnFechaReclamacion"
        Me.uxColumnFechaReclamacion.ReadOnly = True
        Me.uxColumnFechaReclamacion.Width = 75
        '
        'uxColumnReclamacionPendienteTexto
        '
        Me.uxColumnReclamacionPendienteTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnReclamacionPendienteTexto.DataPropertyName = "ReclamacionPendienteTexto"
        Me.uxColumnReclamacionPendienteTexto.HeaderText = "Reclamación pendiente"
        Me.uxColumnReclamacionPendienteTexto.Name = "uxColumnReclamacionPendienteTex" & _
            "to"
        Me.uxColumnReclamacionPendienteTexto.ReadOnly = True
        Me.uxColumnReclamacionPendienteTexto.Width = 64
        '
        'uxColumnOrdenEnvio
        '
        Me.uxColumnOrdenEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnOrdenEnvio.DataPropertyName = "OrdenEnvio"
        Me.uxColumnOrdenEnvio.HeaderText = "Ord. envio"
        Me.uxColumnOrdenEnvio.Name = "uxColumnOrdenEnvio"
        Me.uxColumnOrdenEnvio.ReadOnly = True
        Me.uxColumnOrdenEnvio.Width = 90
        '
        'uxColumnFechaOrdenEnvio
        '
        Me.uxColumnFechaOrdenEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaOrdenEnvio.DataPropertyName = "FechaOrdenEnvio"
        Me.uxColumnFechaOrdenEnvio.HeaderText = "F. orden envío"
        Me.uxColumnFechaOrdenEnvio.Name = "uxColumnFechaOrdenEnvio"
        Me.uxColumnFechaOrdenEnvio.ReadOnly = True
        Me.uxColumnFechaOrdenEnvio.Width = 110
        '
        'EnviosManualesForm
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
        Me.Name = "EnviosManualesForm"
        Me.NombreId = "@IdEnvioManuales"
        Me.NombreIdRegistro = "IdEnvioManuales"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_cf_EnviosManuales_Delete"
        Me.ProcInsert = "up_cf_EnviosManuales_Insert"
        Me.ProcSelect = "up_cf_EnviosManuales_Select"
        Me.ProcUpdate = "up_cf_EnviosManuales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pedido16"
        Me.Text = "Envíos de materiales"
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
    Friend WithEvents uxfltCodigoContrato As Recursos.FiltroText
    Friend WithEvents uxfltFechaExpedicion As Recursos.FiltroDateDesdeHasta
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
    Friend WithEvents uxfltFechaOrdenEnvio As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxflConOrdenEnvio As Recursos.FiltroCombo
    Friend WithEvents uxfltContratoFormacion As Recursos.FiltroBuscar
    Friend WithEvents uxColumnIdEnvioManuales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCelebracion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEstadoFormacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNifAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaExpedicion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaReclamacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnReclamacionPendienteTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
