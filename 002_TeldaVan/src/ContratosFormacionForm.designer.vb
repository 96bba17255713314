Imports Recursos

Partial Class ContratosFormacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim TipoCliente3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim TipoCliente4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim EstadoFormacion1 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim EstadoFormacion2 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim EstadoFormacion3 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim EstadoFormacion4 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim NoSi2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim NoSi3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContratosFormacionForm))
        Dim NoSi4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim NoSi5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxchkFechaComunicacionBaja = New System.Windows.Forms.CheckBox
        Me.uxchkContratoActivoEnTrimestre = New System.Windows.Forms.CheckBox
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdContratos = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContratoFormativo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDenominacionContratoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdContratoFormacionPadre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoContratoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEntidadCentroFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdContratoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdentificador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaCelebracion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoContrato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCIFAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNifAlumno = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnApellidosNombreAlumno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCIFCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRazonSocialCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPorvinciaCentroTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreOcupacionProfesional = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoModalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEntidadImpartidora = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaSolicitudBaja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnObservacionesBaja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSBajaRealTelrivel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnBajaRealTelrivel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaComunicacionBaja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaComunicacionTrimestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEstadoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEstadoDocumentacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFacturableTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorasMaximasFacturables = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoYDenominacionConvenio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPrescriptor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmpresaColaboradora = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumInterrupciones = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnNumeroOrdenes = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnNumeroEnvio = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumn1Semestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn2Semestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn3Semestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn4Semestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn5Semestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn6Semestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn1ConOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn1ConEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn2ConOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn2ConEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn3ConOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn3ConEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn4ConOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn4ConEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn5ConOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn5ConEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn6ConOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumn6ConEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCertificacionFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaEnvioCertificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoOrigenInsert = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoOrigenUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEntidadDeudoraComision = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxGroupBoxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltcmbEntDeudora = New Recursos.FiltroCombo
        Me.uxfltFechaOrdenEnvio = New Recursos.FiltroDateDesdeHasta
        Me.uxfltFechaEnvio = New Recursos.FiltroDateDesdeHasta
        Me.uxfltConOrdenEnvio = New Recursos.FiltroCombo
        Me.uxfltConEnvio = New Recursos.FiltroCombo
        Me.uxfltTipoCliente = New Recursos.FiltroCombo
        Me.uxfltEstadoFormacion = New Recursos.FiltroList
        Me.uxfltPrescripctor2 = New Recursos.FiltroBuscar
        Me.uxfltOrigenUpdate = New Recursos.FiltroCombo
        Me.uxfltOrigenInsert = New Recursos.FiltroCombo
        Me.uxfltAnulado = New Recursos.FiltroCombo
        Me.uxfltMatrizArchivos = New Recursos.FiltroBuscar
        Me.uxfltEmpresaColaboradora = New Recursos.FiltroCombo
        Me.uxfltEntidadImpartidora = New Recursos.FiltroBuscar
        Me.uxfltTipoModalidad = New Recursos.FiltroCombo
        Me.uxfltCifAsesoria = New Recursos.FiltroText
        Me.uxfltNifAlumno = New Recursos.FiltroText
        Me.uxfltCifCliente = New Recursos.FiltroText
        Me.uxfltConsultor = New Recursos.FiltroCombo
        Me.uxtxtNombreEntidadProveedor = New System.Windows.Forms.TextBox
        Me.uxtxtIdContratoFormacion = New System.Windows.Forms.TextBox
        Me.uxchkIdContratoFormacion = New System.Windows.Forms.CheckBox
        Me.uxchkFechaComunicacionTrimestreDesde = New System.Windows.Forms.CheckBox
        Me.uxchkFechaComunicacionBajaDesde = New System.Windows.Forms.CheckBox
        Me.uxNumericUpDownContratoActivoEnTrimestre = New System.Windows.Forms.NumericUpDown
        Me.uxlblContratoActivoEnTrimestre = New System.Windows.Forms.Label
        Me.uxcmbContratoActivoEnTrimestre = New System.Windows.Forms.ComboBox
        Me.uxpckFechaComunicacionTrimestreHasta = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaComunicacionTrimestreHasta = New System.Windows.Forms.Label
        Me.uxpckFechaComunicacionTrimestreDesde = New System.Windows.Forms.DateTimePicker
        Me.uxcmbFechaComunicacionTrimestre = New Recursos.ComboBoxI
        Me.uxchkFechaComunicacionTrimestre = New System.Windows.Forms.CheckBox
        Me.uxpckFechaComunicacionBajaHasta = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaComunicacionBajaHasta = New System.Windows.Forms.Label
        Me.uxpckFechaComunicacionBajaDesde = New System.Windows.Forms.DateTimePicker
        Me.uxcmbFechaComunicacionBaja = New Recursos.ComboBoxI
        Me.uxpckFechaFinRealHasta = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaFinRealHasta = New System.Windows.Forms.Label
        Me.uxpckFechaFinRealDesde = New System.Windows.Forms.DateTimePicker
        Me.uxchkFechaFinReal = New System.Windows.Forms.CheckBox
        Me.uxchkNombreEntidadProveedor = New System.Windows.Forms.CheckBox
        Me.uxtxtNombreOcupacionProfesional = New System.Windows.Forms.TextBox
        Me.uxchkNombreOcupacionProfesional = New System.Windows.Forms.CheckBox
        Me.uxtxtSegundoApellidoAlumno = New System.Windows.Forms.TextBox
        Me.uxtxtPrimerApellidoAlumno = New System.Windows.Forms.TextBox
        Me.uxchkApellidosAlumno = New System.Windows.Forms.CheckBox
        Me.uxpckFechaFinContratoHasta = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaFinContratoHasta = New System.Windows.Forms.Label
        Me.uxpckFechaFinContratoDesde = New System.Windows.Forms.DateTimePicker
        Me.uxchkFechaFinContrato = New System.Windows.Forms.CheckBox
        Me.uxpckFechaInicioContratoHasta = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaInicioContratoHasta = New System.Windows.Forms.Label
        Me.uxpckFechaInicioContratoDesde = New System.Windows.Forms.DateTimePicker
        Me.uxchkFechaInicioContrato = New System.Windows.Forms.CheckBox
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxcmbTipoContrato = New System.Windows.Forms.ComboBox
        Me.uxchkTipoContrato = New System.Windows.Forms.CheckBox
        Me.uxtxtRazonSocialCliente = New System.Windows.Forms.TextBox
        Me.uxchkRazonSocialCliente = New System.Windows.Forms.CheckBox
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
        Me.uxToolStripContactos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonVerContactosComerciales = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeguimientoYControl = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonComunicacionBaja = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonImprimirComunicacionBaja = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonAlumnosEnTrimestre = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripMatrizArchivos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonVerMatrizArchivos = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonAñadirIntegrante = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDocumentosEventos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonDocumentos = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEventos = New System.Windows.Forms.ToolStripButton
        Me.ToolStripProrrogasBajas = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonProrrogar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificarBaja = New System.Windows.Forms.ToolStripButton
        Me.uxToolStrpEnviosMaterial = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonCrearOrdenEnvio = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVerOrdenesEnvio = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVerEnviosMaterial = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonTarifasPeriodos = New System.Windows.Forms.ToolStripButton
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxToolStripButtonCargarExamenes = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdContratos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxFiltros.SuspendLayout()
        CType(Me.uxNumericUpDownContratoActivoEnTrimestre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripContactos.SuspendLayout()
        Me.uxToolStripSeguimientoYControl.SuspendLayout()
        Me.uxToolStripMatrizArchivos.SuspendLayout()
        Me.uxToolStripDocumentosEventos.SuspendLayout()
        Me.ToolStripProrrogasBajas.SuspendLayout()
        Me.uxToolStrpEnviosMaterial.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionArchivos
        '
        Me.myInformacionArchivos.IdTipoPropietario = 108
        Me.myInformacionArchivos.ModuloArchivosActivo = True
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "IdContratoFormacion"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "IdContratoFormacion"
        Me.myInformacionArchivos.UsarPanel = True
        '
        'myInformacionInformes
        '
        Me.myInformacionInformes.CampoIdentificador = "IdContratoFormacion"
        Me.myInformacionInformes.IdOrigenImpresion = 162
        Me.myInformacionInformes.ModuloInformesActivo = True
        Me.myInformacionInformes.UsarVersion2 = True
        '
        'myInformacionDetalles
        '
        Me.myInformacionDetalles.ProcecimientoSelect = ""
        Me.myInformacionDetalles.ToolTipText = ""
        '
        'uxchkFechaComunicacionBaja
        '
        Me.uxchkFechaComunicacionBaja.AutoSize = True
        Me.uxchkFechaComunicacionBaja.Location = New System.Drawing.Point(355, 158)
        Me.uxchkFechaComunicacionBaja.Name = "uxchkFechaComunicacionBaja"
        Me.uxchkFechaComunicacionBaja.Size = New System.Drawing.Size(127, 17)
        Me.uxchkFechaComunicacionBaja.TabIndex = 35
        Me.uxchkFechaComunicacionBaja.Text = "F. comunic. baja / fin"
        Me.uxchkFechaComunicacionBaja.UseVisualStyleBackColor = True
        '
        'uxchkContratoActivoEnTrimestre
        '
        Me.uxchkContratoActivoEnTrimestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkContratoActivoEnTrimestre.AutoSize = True
        Me.uxchkContratoActivoEnTrimestre.Location = New System.Drawing.Point(619, 74)
        Me.uxchkContratoActivoEnTrimestre.Name = "uxchkContratoActivoEnTrimestre"
        Me.uxchkContratoActivoEnTrimestre.Size = New System.Drawing.Size(128, 17)
        Me.uxchkContratoActivoEnTrimestre.TabIndex = 49
        Me.uxchkContratoActivoEnTrimestre.Text = "Contrato activo en..."
        Me.uxchkContratoActivoEnTrimestre.UseVisualStyleBackColor = True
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdContratos)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxGroupBoxFiltros)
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripContactos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripSeguimientoYControl)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripMatrizArchivos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDocumentosEventos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.ToolStripProrrogasBajas)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStrpEnviosMaterial)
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
        'uxgrdContratos
        '
        Me.uxgrdContratos.AllowUserToAddRows = False
        Me.uxgrdContratos.AllowUserToDeleteRows = False
        Me.uxgrdContratos.AllowUserToResizeRows = False
        Me.uxgrdContratos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdContratos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdContratos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdContratos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdContratos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormativo2, Me.uxColumnDenominacionContratoFormacion, Me.uxColumnIdContratoFormacionPadre, Me.uxColumnIdTipoContratoFormacion, Me.uxColumnIdEntidadCentroFormacion, Me.uxColumnIdContratoFormacion, Me.uxColumnIdentificador, Me.uxColumnFechaCelebracion, Me.uxColumnTipoContrato, Me.uxColumnCIFAsesoria, Me.uxColumnAsesoria, Me.uxColumnNifAlumno, Me.uxColumnApellidosNombreAlumno, Me.uxColumnCIFCliente, Me.uxColumnRazonSocialCliente, Me.uxColumnPorvinciaCentroTrabajo, Me.uxColumnNombreOcupacionProfesional, Me.uxColumnFechaInicio, Me.uxColumnFechaFin, Me.uxColumnTipoModalidad, Me.uxColumnEntidadImpartidora, Me.uxColumnFechaSolicitudBaja, Me.uxColumnObservacionesBaja, Me.uxColumnSBajaRealTelrivel, Me.uxColumnBajaRealTelrivel, Me.uxColumnFechaComunicacionBaja, Me.uxColumnFechaComunicacionTrimestre, Me.uxColumnEstadoFormacion, Me.uxColumnEstadoDocumentacion, Me.uxColumnFacturableTexto, Me.uxColumnHorasMaximasFacturables, Me.uxColumnCodigoYDenominacionConvenio, Me.uxColumnTipoCliente, Me.uxColumnConsultor, Me.uxColumnPrescriptor, Me.uxColumnEmpresaColaboradora, Me.uxColumnNumInterrupciones, Me.uxColumnNumeroOrdenes, Me.uxColumnNumeroEnvio, Me.uxColumn1Semestre, Me.uxColumn2Semestre, Me.uxColumn3Semestre, Me.uxColumn4Semestre, Me.uxColumn5Semestre, Me.uxColumn6Semestre, Me.uxColumn1ConOrdenEnvio, Me.uxColumn1ConEnvio, Me.uxColumn2ConOrdenEnvio, Me.uxColumn2ConEnvio, Me.uxColumn3ConOrdenEnvio, Me.uxColumn3ConEnvio, Me.uxColumn4ConOrdenEnvio, Me.uxColumn4ConEnvio, Me.uxColumn5ConOrdenEnvio, Me.uxColumn5ConEnvio, Me.uxColumn6ConOrdenEnvio, Me.uxColumn6ConEnvio, Me.uxColumnCertificacionFormacion, Me.uxColumnFechaEnvioCertificacion, Me.uxColumnTipoOrigenInsert, Me.uxColumnTipoOrigenUpdate, Me.uxColumnConEnvio, Me.uxColumnEntidadDeudoraComision})
        Me.uxgrdContratos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdContratos.Location = New System.Drawing.Point(3, 327)
        Me.uxgrdContratos.Name = "uxgrdContratos"
        Me.uxgrdContratos.ReadOnly = True
        Me.uxgrdContratos.Size = New System.Drawing.Size(1006, 349)
        Me.uxgrdContratos.TabIndex = 1
        '
        'uxColumnIdContratoFormativo2
        '
        Me.uxColumnIdContratoFormativo2.DataPropertyName = "IdContratoFormativo"
        Me.uxColumnIdContratoFormativo2.HeaderText = "IdContratoFormativo"
        Me.uxColumnIdContratoFormativo2.Name = "uxColumnIdContratoFormativo2"
        Me.uxColumnIdContratoFormativo2.ReadOnly = True
        Me.uxColumnIdContratoFormativo2.Visible = False
        '
        'uxColumnDenominacionContratoFormacion
        '
        Me.uxColumnDenominacionContratoFormacion.DataPropertyName = "DenominacionContratoFormacion"
        Me.uxColumnDenominacionContratoFormacion.HeaderText = "DenominacionContratoFormacion"
        Me.uxColumnDenominacionContratoFormacion.Name = "uxColumnDenominacionContratoFormacion"
        Me.uxColumnDenominacionContratoFormacion.ReadOnly = True
        Me.uxColumnDenominacionContratoFormacion.Visible = False
        '
        'uxColumnIdContratoFormacionPadre
        '
        Me.uxColumnIdContratoFormacionPadre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdContratoFormacionPadre.DataPropertyName = "IdContratoFormacionPadre"
        Me.uxColumnIdContratoFormacionPadre.HeaderText = "IdContratoFormacionPadre"
        Me.uxColumnIdContratoFormacionPadre.Name = "uxColumnIdContratoFormacionPadre"
        Me.uxColumnIdContratoFormacionPadre.ReadOnly = True
        Me.uxColumnIdContratoFormacionPadre.Visible = False
        '
        'uxColumnIdTipoContratoFormacion
        '
        Me.uxColumnIdTipoContratoFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoContratoFormacion.DataPropertyName = "IdTipoContratoFormacion"
        Me.uxColumnIdTipoContratoFormacion.HeaderText = "IdTipoContratoFormacion"
        Me.uxColumnIdTipoContratoFormacion.Name = "uxColumnIdTipoContratoFormacion"
        Me.uxColumnIdTipoContratoFormacion.ReadOnly = True
        Me.uxColumnIdTipoContratoFormacion.Visible = False
        '
        'uxColumnIdEntidadCentroFormacion
        '
        Me.uxColumnIdEntidadCentroFormacion.DataPropertyName = "IdEntidadCentroFormacion"
        Me.uxColumnIdEntidadCentroFormacion.HeaderText = "IdEntidadCentroFormacion"
        Me.uxColumnIdEntidadCentroFormacion.Name = "uxColumnIdEntidadCentroFormacion"
        Me.uxColumnIdEntidadCentroFormacion.ReadOnly = True
        Me.uxColumnIdEntidadCentroFormacion.Visible = False
        '
        'uxColumnIdContratoFormacion
        '
        Me.uxColumnIdContratoFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdContratoFormacion.DataPropertyName = "IdContratoFormacion"
        Me.uxColumnIdContratoFormacion.HeaderText = "Código"
        Me.uxColumnIdContratoFormacion.Name = "uxColumnIdContratoFormacion"
        Me.uxColumnIdContratoFormacion.ReadOnly = True
        Me.uxColumnIdContratoFormacion.Width = 50
        '
        'uxColumnIdentificador
        '
        Me.uxColumnIdentificador.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdentificador.DataPropertyName = "IdentificadorContratoFormacion"
        Me.uxColumnIdentificador.HeaderText = "Identificador"
        Me.uxColumnIdentificador.Name = "uxColumnIdentificador"
        Me.uxColumnIdentificador.ReadOnly = True
        Me.uxColumnIdentificador.Width = 90
        '
        'uxColumnFechaCelebracion
        '
        Me.uxColumnFechaCelebracion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCelebracion.DataPropertyName = "FechaCelebracionContratoDate"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFechaCelebracion.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFechaCelebracion.FillWeight = 70.0!
        Me.uxColumnFechaCelebracion.HeaderText = "F. celebración"
        Me.uxColumnFechaCelebracion.Name = "uxColumnFechaCelebracion"
        Me.uxColumnFechaCelebracion.ReadOnly = True
        Me.uxColumnFechaCelebracion.Width = 83
        '
        'uxColumnTipoContrato
        '
        Me.uxColumnTipoContrato.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoContrato.DataPropertyName = "TipoContrato"
        Me.uxColumnTipoContrato.HeaderText = "Tipo"
        Me.uxColumnTipoContrato.Name = "uxColumnTipoContrato"
        Me.uxColumnTipoContrato.ReadOnly = True
        Me.uxColumnTipoContrato.Width = 120
        '
        'uxColumnCIFAsesoria
        '
        Me.uxColumnCIFAsesoria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCIFAsesoria.DataPropertyName = "CifAsesoria"
        Me.uxColumnCIFAsesoria.HeaderText = "CIF asesoria"
        Me.uxColumnCIFAsesoria.Name = "uxColumnCIFAsesoria"
        Me.uxColumnCIFAsesoria.ReadOnly = True
        Me.uxColumnCIFAsesoria.Width = 80
        '
        'uxColumnAsesoria
        '
        Me.uxColumnAsesoria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAsesoria.DataPropertyName = "Asesoria"
        Me.uxColumnAsesoria.FillWeight = 50.0!
        Me.uxColumnAsesoria.HeaderText = "N. comercial asesoría"
        Me.uxColumnAsesoria.Name = "uxColumnAsesoria"
        Me.uxColumnAsesoria.ReadOnly = True
        Me.uxColumnAsesoria.Width = 150
        '
        'uxColumnNifAlumno
        '
        Me.uxColumnNifAlumno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNifAlumno.DataPropertyName = "NifAlumno"
        Me.uxColumnNifAlumno.HeaderText = "NIF alumno"
        Me.uxColumnNifAlumno.Name = "uxColumnNifAlumno"
        Me.uxColumnNifAlumno.ReadOnly = True
        Me.uxColumnNifAlumno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNifAlumno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'uxColumnApellidosNombreAlumno
        '
        Me.uxColumnApellidosNombreAlumno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnApellidosNombreAlumno.DataPropertyName = "ApellidosNombreAlumno"
        Me.uxColumnApellidosNombreAlumno.FillWeight = 50.0!
        Me.uxColumnApellidosNombreAlumno.HeaderText = "Alumno"
        Me.uxColumnApellidosNombreAlumno.Name = "uxColumnApellidosNombreAlumno"
        Me.uxColumnApellidosNombreAlumno.ReadOnly = True
        Me.uxColumnApellidosNombreAlumno.Width = 150
        '
        'uxColumnCIFCliente
        '
        Me.uxColumnCIFCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCIFCliente.DataPropertyName = "CifCliente"
        Me.uxColumnCIFCliente.HeaderText = "CIF cliente"
        Me.uxColumnCIFCliente.Name = "uxColumnCIFCliente"
        Me.uxColumnCIFCliente.ReadOnly = True
        Me.uxColumnCIFCliente.Width = 80
        '
        'uxColumnRazonSocialCliente
        '
        Me.uxColumnRazonSocialCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRazonSocialCliente.DataPropertyName = "RazonSocialCliente"
        Me.uxColumnRazonSocialCliente.FillWeight = 50.0!
        Me.uxColumnRazonSocialCliente.HeaderText = "R. social cliente"
        Me.uxColumnRazonSocialCliente.Name = "uxColumnRazonSocialCliente"
        Me.uxColumnRazonSocialCliente.ReadOnly = True
        Me.uxColumnRazonSocialCliente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnRazonSocialCliente.Width = 150
        '
        'uxColumnPorvinciaCentroTrabajo
        '
        Me.uxColumnPorvinciaCentroTrabajo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPorvinciaCentroTrabajo.DataPropertyName = "ProvinciaCentroTrabajo"
        Me.uxColumnPorvinciaCentroTrabajo.HeaderText = "Prov. c. trabajo"
        Me.uxColumnPorvinciaCentroTrabajo.Name = "uxColumnPorvinciaCentroTrabajo"
        Me.uxColumnPorvinciaCentroTrabajo.ReadOnly = True
        Me.uxColumnPorvinciaCentroTrabajo.Width = 95
        '
        'uxColumnNombreOcupacionProfesional
        '
        Me.uxColumnNombreOcupacionProfesional.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreOcupacionProfesional.DataPropertyName = "NombreOcupacionEntidadImpartidora"
        Me.uxColumnNombreOcupacionProfesional.FillWeight = 45.0!
        Me.uxColumnNombreOcupacionProfesional.HeaderText = "Ocupación profesional"
        Me.uxColumnNombreOcupacionProfesional.Name = "uxColumnNombreOcupacionProfesional"
        Me.uxColumnNombreOcupacionProfesional.ReadOnly = True
        Me.uxColumnNombreOcupacionProfesional.Width = 150
        '
        'uxColumnFechaInicio
        '
        Me.uxColumnFechaInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaInicio.DataPropertyName = "FechaInicioContratoDate"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFechaInicio.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaInicio.HeaderText = "Fecha inicio"
        Me.uxColumnFechaInicio.Name = "uxColumnFechaInicio"
        Me.uxColumnFechaInicio.ReadOnly = True
        Me.uxColumnFechaInicio.Width = 85
        '
        'uxColumnFechaFin
        '
        Me.uxColumnFechaFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaFin.DataPropertyName = "FechaFinContratoDate"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.uxColumnFechaFin.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnFechaFin.HeaderText = "Fecha fin"
        Me.uxColumnFechaFin.Name = "uxColumnFechaFin"
        Me.uxColumnFechaFin.ReadOnly = True
        Me.uxColumnFechaFin.Width = 85
        '
        'uxColumnTipoModalidad
        '
        Me.uxColumnTipoModalidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoModalidad.DataPropertyName = "TipoModalidad"
        Me.uxColumnTipoModalidad.HeaderText = "Modalidad"
        Me.uxColumnTipoModalidad.Name = "uxColumnTipoModalidad"
        Me.uxColumnTipoModalidad.ReadOnly = True
        Me.uxColumnTipoModalidad.Width = 90
        '
        'uxColumnEntidadImpartidora
        '
        Me.uxColumnEntidadImpartidora.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEntidadImpartidora.DataPropertyName = "EntidadImpartidora"
        Me.uxColumnEntidadImpartidora.HeaderText = "Centro form."
        Me.uxColumnEntidadImpartidora.Name = "uxColumnEntidadImpartidora"
        Me.uxColumnEntidadImpartidora.ReadOnly = True
        '
        'uxColumnFechaSolicitudBaja
        '
        Me.uxColumnFechaSolicitudBaja.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaSolicitudBaja.DataPropertyName = "FechaSolicitudBajaDate"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.uxColumnFechaSolicitudBaja.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnFechaSolicitudBaja.HeaderText = "F. solicitud baja"
        Me.uxColumnFechaSolicitudBaja.Name = "uxColumnFechaSolicitudBaja"
        Me.uxColumnFechaSolicitudBaja.ReadOnly = True
        Me.uxColumnFechaSolicitudBaja.Width = 90
        '
        'uxColumnObservacionesBaja
        '
        Me.uxColumnObservacionesBaja.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnObservacionesBaja.DataPropertyName = "ObservacionesBaja"
        Me.uxColumnObservacionesBaja.HeaderText = "Observaciones baja"
        Me.uxColumnObservacionesBaja.Name = "uxColumnObservacionesBaja"
        Me.uxColumnObservacionesBaja.ReadOnly = True
        Me.uxColumnObservacionesBaja.Width = 150
        '
        'uxColumnSBajaRealTelrivel
        '
        Me.uxColumnSBajaRealTelrivel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSBajaRealTelrivel.DataPropertyName = "sBajaRealTelrivel"
        Me.uxColumnSBajaRealTelrivel.HeaderText = "Baja real Telrivel"
        Me.uxColumnSBajaRealTelrivel.Name = "uxColumnSBajaRealTelrivel"
        Me.uxColumnSBajaRealTelrivel.ReadOnly = True
        Me.uxColumnSBajaRealTelrivel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnSBajaRealTelrivel.Width = 150
        '
        'uxColumnBajaRealTelrivel
        '
        Me.uxColumnBajaRealTelrivel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnBajaRealTelrivel.DataPropertyName = "BajaRealTelrivel"
        Me.uxColumnBajaRealTelrivel.HeaderText = "BajaRealTelrivel"
        Me.uxColumnBajaRealTelrivel.Name = "uxColumnBajaRealTelrivel"
        Me.uxColumnBajaRealTelrivel.ReadOnly = True
        Me.uxColumnBajaRealTelrivel.Visible = False
        '
        'uxColumnFechaComunicacionBaja
        '
        Me.uxColumnFechaComunicacionBaja.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaComunicacionBaja.DataPropertyName = "FechaComunicacionBaja"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.uxColumnFechaComunicacionBaja.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnFechaComunicacionBaja.HeaderText = "F. comunicación baja"
        Me.uxColumnFechaComunicacionBaja.Name = "uxColumnFechaComunicacionBaja"
        Me.uxColumnFechaComunicacionBaja.ReadOnly = True
        Me.uxColumnFechaComunicacionBaja.Width = 120
        '
        'uxColumnFechaComunicacionTrimestre
        '
        Me.uxColumnFechaComunicacionTrimestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaComunicacionTrimestre.DataPropertyName = "FechaComunicacionTrimestre"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.uxColumnFechaComunicacionTrimestre.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnFechaComunicacionTrimestre.HeaderText = "F. comunic. trimestral"
        Me.uxColumnFechaComunicacionTrimestre.Name = "uxColumnFechaComunicacionTrimestre"
        Me.uxColumnFechaComunicacionTrimestre.ReadOnly = True
        Me.uxColumnFechaComunicacionTrimestre.Width = 120
        '
        'uxColumnEstadoFormacion
        '
        Me.uxColumnEstadoFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEstadoFormacion.DataPropertyName = "EstadoFormacion"
        Me.uxColumnEstadoFormacion.HeaderText = "Estado de la formación"
        Me.uxColumnEstadoFormacion.Name = "uxColumnEstadoFormacion"
        Me.uxColumnEstadoFormacion.ReadOnly = True
        Me.uxColumnEstadoFormacion.Width = 150
        '
        'uxColumnEstadoDocumentacion
        '
        Me.uxColumnEstadoDocumentacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEstadoDocumentacion.DataPropertyName = "EstadoDocumentacion"
        Me.uxColumnEstadoDocumentacion.HeaderText = "Estado de la documentación"
        Me.uxColumnEstadoDocumentacion.Name = "uxColumnEstadoDocumentacion"
        Me.uxColumnEstadoDocumentacion.ReadOnly = True
        Me.uxColumnEstadoDocumentacion.Width = 150
        '
        'uxColumnFacturableTexto
        '
        Me.uxColumnFacturableTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFacturableTexto.DataPropertyName = "FacturableTexto"
        Me.uxColumnFacturableTexto.HeaderText = "Facturable"
        Me.uxColumnFacturableTexto.Name = "uxColumnFacturableTexto"
        Me.uxColumnFacturableTexto.ReadOnly = True
        '
        'uxColumnHorasMaximasFacturables
        '
        Me.uxColumnHorasMaximasFacturables.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHorasMaximasFacturables.DataPropertyName = "HorasMaximasFacturables"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.uxColumnHorasMaximasFacturables.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnHorasMaximasFacturables.HeaderText = "H. jornada laboral anual"
        Me.uxColumnHorasMaximasFacturables.Name = "uxColumnHorasMaximasFacturables"
        Me.uxColumnHorasMaximasFacturables.ReadOnly = True
        Me.uxColumnHorasMaximasFacturables.Width = 150
        '
        'uxColumnCodigoYDenominacionConvenio
        '
        Me.uxColumnCodigoYDenominacionConvenio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoYDenominacionConvenio.DataPropertyName = "CodigoYDenominacionConvenio"
        Me.uxColumnCodigoYDenominacionConvenio.HeaderText = "Convenio"
        Me.uxColumnCodigoYDenominacionConvenio.Name = "uxColumnCodigoYDenominacionConvenio"
        Me.uxColumnCodigoYDenominacionConvenio.ReadOnly = True
        Me.uxColumnCodigoYDenominacionConvenio.Width = 180
        '
        'uxColumnTipoCliente
        '
        Me.uxColumnTipoCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoCliente.DataPropertyName = "TipoCliente"
        Me.uxColumnTipoCliente.HeaderText = "T. cliente"
        Me.uxColumnTipoCliente.Name = "uxColumnTipoCliente"
        Me.uxColumnTipoCliente.ReadOnly = True
        Me.uxColumnTipoCliente.Width = 70
        '
        'uxColumnConsultor
        '
        Me.uxColumnConsultor.DataPropertyName = "Consultor"
        Me.uxColumnConsultor.HeaderText = "Consultor"
        Me.uxColumnConsultor.MinimumWidth = 150
        Me.uxColumnConsultor.Name = "uxColumnConsultor"
        Me.uxColumnConsultor.ReadOnly = True
        '
        'uxColumnPrescriptor
        '
        Me.uxColumnPrescriptor.DataPropertyName = "Prescriptor"
        Me.uxColumnPrescriptor.HeaderText = "Prescriptor"
        Me.uxColumnPrescriptor.MinimumWidth = 150
        Me.uxColumnPrescriptor.Name = "uxColumnPrescriptor"
        Me.uxColumnPrescriptor.ReadOnly = True
        '
        'uxColumnEmpresaColaboradora
        '
        Me.uxColumnEmpresaColaboradora.DataPropertyName = "EmpresaColaboradora"
        Me.uxColumnEmpresaColaboradora.HeaderText = "EmpresaColaboradora"
        Me.uxColumnEmpresaColaboradora.MinimumWidth = 150
        Me.uxColumnEmpresaColaboradora.Name = "uxColumnEmpresaColaboradora"
        Me.uxColumnEmpresaColaboradora.ReadOnly = True
        '
        'uxColumnNumInterrupciones
        '
        Me.uxColumnNumInterrupciones.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumInterrupciones.DataPropertyName = "NumInterrupciones"
        Me.uxColumnNumInterrupciones.HeaderText = "Nº Interrupciones"
        Me.uxColumnNumInterrupciones.MinimumWidth = 100
        Me.uxColumnNumInterrupciones.Name = "uxColumnNumInterrupciones"
        Me.uxColumnNumInterrupciones.ReadOnly = True
        Me.uxColumnNumInterrupciones.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNumInterrupciones.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'uxColumnNumeroOrdenes
        '
        Me.uxColumnNumeroOrdenes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroOrdenes.DataPropertyName = "NumeroOrdenesEnvio"
        Me.uxColumnNumeroOrdenes.HeaderText = "N. ord. envío"
        Me.uxColumnNumeroOrdenes.Name = "uxColumnNumeroOrdenes"
        Me.uxColumnNumeroOrdenes.ReadOnly = True
        Me.uxColumnNumeroOrdenes.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNumeroOrdenes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnNumeroOrdenes.Width = 70
        '
        'uxColumnNumeroEnvio
        '
        Me.uxColumnNumeroEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroEnvio.DataPropertyName = "NumeroEnvio"
        Me.uxColumnNumeroEnvio.HeaderText = "N. envío"
        Me.uxColumnNumeroEnvio.Name = "uxColumnNumeroEnvio"
        Me.uxColumnNumeroEnvio.ReadOnly = True
        Me.uxColumnNumeroEnvio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNumeroEnvio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnNumeroEnvio.Width = 70
        '
        'uxColumn1Semestre
        '
        Me.uxColumn1Semestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumn1Semestre.DataPropertyName = "1Semestre"
        Me.uxColumn1Semestre.HeaderText = "1º semestre"
        Me.uxColumn1Semestre.Name = "uxColumn1Semestre"
        Me.uxColumn1Semestre.ReadOnly = True
        Me.uxColumn1Semestre.Width = 70
        '
        'uxColumn2Semestre
        '
        Me.uxColumn2Semestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumn2Semestre.DataPropertyName = "2Semestre"
        Me.uxColumn2Semestre.HeaderText = "2º semestre"
        Me.uxColumn2Semestre.Name = "uxColumn2Semestre"
        Me.uxColumn2Semestre.ReadOnly = True
        Me.uxColumn2Semestre.Width = 70
        '
        'uxColumn3Semestre
        '
        Me.uxColumn3Semestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumn3Semestre.DataPropertyName = "3Semestre"
        Me.uxColumn3Semestre.HeaderText = "3º semestre"
        Me.uxColumn3Semestre.Name = "uxColumn3Semestre"
        Me.uxColumn3Semestre.ReadOnly = True
        Me.uxColumn3Semestre.Width = 70
        '
        'uxColumn4Semestre
        '
        Me.uxColumn4Semestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumn4Semestre.DataPropertyName = "4Semestre"
        Me.uxColumn4Semestre.HeaderText = "4º semestre"
        Me.uxColumn4Semestre.Name = "uxColumn4Semestre"
        Me.uxColumn4Semestre.ReadOnly = True
        Me.uxColumn4Semestre.Width = 70
        '
        'uxColumn5Semestre
        '
        Me.uxColumn5Semestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumn5Semestre.DataPropertyName = "5Semestre"
        Me.uxColumn5Semestre.HeaderText = "5º semestre"
        Me.uxColumn5Semestre.Name = "uxColumn5Semestre"
        Me.uxColumn5Semestre.ReadOnly = True
        Me.uxColumn5Semestre.Width = 70
        '
        'uxColumn6Semestre
        '
        Me.uxColumn6Semestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumn6Semestre.DataPropertyName = "6Semestre"
        Me.uxColumn6Semestre.HeaderText = "6º semestre"
        Me.uxColumn6Semestre.Name = "uxColumn6Semestre"
        Me.uxColumn6Semestre.ReadOnly = True
        Me.uxColumn6Semestre.Width = 70
        '
        'uxColumn1ConOrdenEnvio
        '
        Me.uxColumn1ConOrdenEnvio.DataPropertyName = "1SemestreConOrdenEnvio"
        Me.uxColumn1ConOrdenEnvio.HeaderText = "1ConOrdenEnvio"
        Me.uxColumn1ConOrdenEnvio.Name = "uxColumn1ConOrdenEnvio"
        Me.uxColumn1ConOrdenEnvio.ReadOnly = True
        Me.uxColumn1ConOrdenEnvio.Visible = False
        '
        'uxColumn1ConEnvio
        '
        Me.uxColumn1ConEnvio.DataPropertyName = "1SemestreConEnvio"
        Me.uxColumn1ConEnvio.HeaderText = "1ConEnvio"
        Me.uxColumn1ConEnvio.Name = "uxColumn1ConEnvio"
        Me.uxColumn1ConEnvio.ReadOnly = True
        Me.uxColumn1ConEnvio.Visible = False
        '
        'uxColumn2ConOrdenEnvio
        '
        Me.uxColumn2ConOrdenEnvio.DataPropertyName = "2SemestreConOrdenEnvio"
        Me.uxColumn2ConOrdenEnvio.HeaderText = "2ConOrdenEnvio"
        Me.uxColumn2ConOrdenEnvio.Name = "uxColumn2ConOrdenEnvio"
        Me.uxColumn2ConOrdenEnvio.ReadOnly = True
        Me.uxColumn2ConOrdenEnvio.Visible = False
        '
        'uxColumn2ConEnvio
        '
        Me.uxColumn2ConEnvio.DataPropertyName = "2SemestreConEnvio"
        Me.uxColumn2ConEnvio.HeaderText = "2ConEnvio"
        Me.uxColumn2ConEnvio.Name = "uxColumn2ConEnvio"
        Me.uxColumn2ConEnvio.ReadOnly = True
        Me.uxColumn2ConEnvio.Visible = False
        '
        'uxColumn3ConOrdenEnvio
        '
        Me.uxColumn3ConOrdenEnvio.DataPropertyName = "3SemestreConOrdenEnvio"
        Me.uxColumn3ConOrdenEnvio.HeaderText = "3ConOrdenEnvio"
        Me.uxColumn3ConOrdenEnvio.Name = "uxColumn3ConOrdenEnvio"
        Me.uxColumn3ConOrdenEnvio.ReadOnly = True
        Me.uxColumn3ConOrdenEnvio.Visible = False
        '
        'uxColumn3ConEnvio
        '
        Me.uxColumn3ConEnvio.DataPropertyName = "3SemestreConEnvio"
        Me.uxColumn3ConEnvio.HeaderText = "3ConEnvio"
        Me.uxColumn3ConEnvio.Name = "uxColumn3ConEnvio"
        Me.uxColumn3ConEnvio.ReadOnly = True
        Me.uxColumn3ConEnvio.Visible = False
        '
        'uxColumn4ConOrdenEnvio
        '
        Me.uxColumn4ConOrdenEnvio.DataPropertyName = "4SemestreConOrdenEnvio"
        Me.uxColumn4ConOrdenEnvio.HeaderText = "4ConOrdenEnvio"
        Me.uxColumn4ConOrdenEnvio.Name = "uxColumn4ConOrdenEnvio"
        Me.uxColumn4ConOrdenEnvio.ReadOnly = True
        Me.uxColumn4ConOrdenEnvio.Visible = False
        '
        'uxColumn4ConEnvio
        '
        Me.uxColumn4ConEnvio.DataPropertyName = "4SemestreConEnvio"
        Me.uxColumn4ConEnvio.HeaderText = "4ConEnvio"
        Me.uxColumn4ConEnvio.Name = "uxColumn4ConEnvio"
        Me.uxColumn4ConEnvio.ReadOnly = True
        Me.uxColumn4ConEnvio.Visible = False
        '
        'uxColumn5ConOrdenEnvio
        '
        Me.uxColumn5ConOrdenEnvio.DataPropertyName = "5SemestreConOrdenEnvio"
        Me.uxColumn5ConOrdenEnvio.HeaderText = "5ConOrdenEnvio"
        Me.uxColumn5ConOrdenEnvio.Name = "uxColumn5ConOrdenEnvio"
        Me.uxColumn5ConOrdenEnvio.ReadOnly = True
        Me.uxColumn5ConOrdenEnvio.Visible = False
        '
        'uxColumn5ConEnvio
        '
        Me.uxColumn5ConEnvio.DataPropertyName = "5SemestreConEnvio"
        Me.uxColumn5ConEnvio.HeaderText = "5ConEnvio"
        Me.uxColumn5ConEnvio.Name = "uxColumn5ConEnvio"
        Me.uxColumn5ConEnvio.ReadOnly = True
        Me.uxColumn5ConEnvio.Visible = False
        '
        'uxColumn6ConOrdenEnvio
        '
        Me.uxColumn6ConOrdenEnvio.DataPropertyName = "6SemestreConOrdenEnvio"
        Me.uxColumn6ConOrdenEnvio.HeaderText = "6ConOrdenEnvio"
        Me.uxColumn6ConOrdenEnvio.Name = "uxColumn6ConOrdenEnvio"
        Me.uxColumn6ConOrdenEnvio.ReadOnly = True
        Me.uxColumn6ConOrdenEnvio.Visible = False
        '
        'uxColumn6ConEnvio
        '
        Me.uxColumn6ConEnvio.DataPropertyName = "6SemestreConEnvio"
        Me.uxColumn6ConEnvio.HeaderText = "6ConEnvio"
        Me.uxColumn6ConEnvio.Name = "uxColumn6ConEnvio"
        Me.uxColumn6ConEnvio.ReadOnly = True
        Me.uxColumn6ConEnvio.Visible = False
        '
        'uxColumnCertificacionFormacion
        '
        Me.uxColumnCertificacionFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCertificacionFormacion.DataPropertyName = "CertificacionFormacion"
        Me.uxColumnCertificacionFormacion.HeaderText = "Certificación"
        Me.uxColumnCertificacionFormacion.Name = "uxColumnCertificacionFormacion"
        Me.uxColumnCertificacionFormacion.ReadOnly = True
        Me.uxColumnCertificacionFormacion.Width = 70
        '
        'uxColumnFechaEnvioCertificacion
        '
        Me.uxColumnFechaEnvioCertificacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaEnvioCertificacion.DataPropertyName = "FechaEnvioCertificacion"
        DataGridViewCellStyle8.Format = "d"
        Me.uxColumnFechaEnvioCertificacion.DefaultCellStyle = DataGridViewCellStyle8
        Me.uxColumnFechaEnvioCertificacion.HeaderText = "F.Env.Certif."
        Me.uxColumnFechaEnvioCertificacion.Name = "uxColumnFechaEnvioCertificacion"
        Me.uxColumnFechaEnvioCertificacion.ReadOnly = True
        Me.uxColumnFechaEnvioCertificacion.Width = 70
        '
        'uxColumnTipoOrigenInsert
        '
        Me.uxColumnTipoOrigenInsert.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoOrigenInsert.DataPropertyName = "TipoOrigenInsert"
        Me.uxColumnTipoOrigenInsert.HeaderText = "Origen inserc."
        Me.uxColumnTipoOrigenInsert.Name = "uxColumnTipoOrigenInsert"
        Me.uxColumnTipoOrigenInsert.ReadOnly = True
        Me.uxColumnTipoOrigenInsert.ToolTipText = "Origen inserción"
        Me.uxColumnTipoOrigenInsert.Width = 120
        '
        'uxColumnTipoOrigenUpdate
        '
        Me.uxColumnTipoOrigenUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoOrigenUpdate.DataPropertyName = "TipoOrigenUpdate"
        Me.uxColumnTipoOrigenUpdate.HeaderText = "Origen modif."
        Me.uxColumnTipoOrigenUpdate.Name = "uxColumnTipoOrigenUpdate"
        Me.uxColumnTipoOrigenUpdate.ReadOnly = True
        Me.uxColumnTipoOrigenUpdate.ToolTipText = "Origen modificación"
        Me.uxColumnTipoOrigenUpdate.Width = 120
        '
        'uxColumnConEnvio
        '
        Me.uxColumnConEnvio.DataPropertyName = "ConEnvio"
        Me.uxColumnConEnvio.HeaderText = "ConEnvio"
        Me.uxColumnConEnvio.Name = "uxColumnConEnvio"
        Me.uxColumnConEnvio.ReadOnly = True
        Me.uxColumnConEnvio.Visible = False
        '
        'uxColumnEntidadDeudoraComision
        '
        Me.uxColumnEntidadDeudoraComision.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEntidadDeudoraComision.DataPropertyName = "EntidadDeudoraComision"
        Me.uxColumnEntidadDeudoraComision.HeaderText = "Ent. deudora comisión"
        Me.uxColumnEntidadDeudoraComision.Name = "uxColumnEntidadDeudoraComision"
        Me.uxColumnEntidadDeudoraComision.ReadOnly = True
        Me.uxColumnEntidadDeudoraComision.Width = 150
        '
        'uxGroupBoxFiltros
        '
        Me.uxGroupBoxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltcmbEntDeudora)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltFechaOrdenEnvio)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltFechaEnvio)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltConOrdenEnvio)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltConEnvio)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTipoCliente)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltEstadoFormacion)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltPrescripctor2)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltOrigenUpdate)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltOrigenInsert)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltAnulado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltMatrizArchivos)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltEmpresaColaboradora)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltEntidadImpartidora)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTipoModalidad)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltCifAsesoria)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltNifAlumno)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltCifCliente)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltConsultor)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxtxtNombreEntidadProveedor)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxtxtIdContratoFormacion)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkIdContratoFormacion)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkFechaComunicacionTrimestreDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkFechaComunicacionBajaDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxNumericUpDownContratoActivoEnTrimestre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxlblContratoActivoEnTrimestre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxcmbContratoActivoEnTrimestre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkContratoActivoEnTrimestre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaComunicacionTrimestreHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxlblFechaComunicacionTrimestreHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaComunicacionTrimestreDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxcmbFechaComunicacionTrimestre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkFechaComunicacionTrimestre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaComunicacionBajaHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxlblFechaComunicacionBajaHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaComunicacionBajaDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxcmbFechaComunicacionBaja)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkFechaComunicacionBaja)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaFinRealHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxlblFechaFinRealHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaFinRealDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkFechaFinReal)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkNombreEntidadProveedor)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxtxtNombreOcupacionProfesional)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkNombreOcupacionProfesional)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxtxtSegundoApellidoAlumno)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxtxtPrimerApellidoAlumno)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkApellidosAlumno)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaFinContratoHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxlblFechaFinContratoHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaFinContratoDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkFechaFinContrato)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaInicioContratoHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxlblFechaInicioContratoHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxpckFechaInicioContratoDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkFechaInicioContrato)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxcmbTipoContrato)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkTipoContrato)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxtxtRazonSocialCliente)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxchkRazonSocialCliente)
        Me.uxGroupBoxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxGroupBoxFiltros.Name = "uxGroupBoxFiltros"
        Me.uxGroupBoxFiltros.Size = New System.Drawing.Size(1006, 318)
        Me.uxGroupBoxFiltros.TabIndex = 0
        Me.uxGroupBoxFiltros.TabStop = False
        '
        'uxfltcmbEntDeudora
        '
        Me.uxfltcmbEntDeudora.AutoCargarDatos = True
        Me.uxfltcmbEntDeudora.BackColor = System.Drawing.Color.Transparent
        Me.uxfltcmbEntDeudora.CheckBox.AutoSize = True
        Me.uxfltcmbEntDeudora.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltcmbEntDeudora.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltcmbEntDeudora.CheckBox.Name = "uxchkFiltro"
        Me.uxfltcmbEntDeudora.CheckBox.Size = New System.Drawing.Size(132, 17)
        Me.uxfltcmbEntDeudora.CheckBox.TabIndex = 0
        Me.uxfltcmbEntDeudora.CheckBox.Text = "Ent. deudora comisión"
        Me.uxfltcmbEntDeudora.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltcmbEntDeudora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltcmbEntDeudora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltcmbEntDeudora.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltcmbEntDeudora.Location = New System.Drawing.Point(355, 260)
        Me.uxfltcmbEntDeudora.MargenPanelControles = 20
        Me.uxfltcmbEntDeudora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltcmbEntDeudora.MiembroMostrar = "NombreComercial"
        Me.uxfltcmbEntDeudora.MiembroValor = "IdEntidad"
        Me.uxfltcmbEntDeudora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltcmbEntDeudora.Name = "uxfltcmbEntDeudora"
        Me.uxfltcmbEntDeudora.NombreParametro = "@IdEntidadDeudoraComision"
        Me.uxfltcmbEntDeudora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicionEntidad", CType("21", Object)))
        Me.uxfltcmbEntDeudora.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfltcmbEntDeudora.Size = New System.Drawing.Size(409, 24)
        Me.uxfltcmbEntDeudora.TabIndex = 90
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
        Me.uxfltFechaOrdenEnvio.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxfltFechaOrdenEnvio.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxfltFechaOrdenEnvio.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltFechaOrdenEnvio.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaOrdenEnvio.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaOrdenEnvio.Location = New System.Drawing.Point(160, 291)
        Me.uxfltFechaOrdenEnvio.MargenPanelControles = -10
        Me.uxfltFechaOrdenEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaOrdenEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaOrdenEnvio.Name = "uxfltFechaOrdenEnvio"
        Me.uxfltFechaOrdenEnvio.NombreParametroDesde = "@FechaOrdenEnvioDesde"
        Me.uxfltFechaOrdenEnvio.NombreParametroHasta = "@FechaOrdenEnvioHasta"
        Me.uxfltFechaOrdenEnvio.Size = New System.Drawing.Size(306, 24)
        Me.uxfltFechaOrdenEnvio.TabIndex = 89
        '
        'uxfltFechaEnvio
        '
        Me.uxfltFechaEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaEnvio.CheckBox.AutoSize = True
        Me.uxfltFechaEnvio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaEnvio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaEnvio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaEnvio.CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.uxfltFechaEnvio.CheckBox.TabIndex = 0
        Me.uxfltFechaEnvio.CheckBox.Text = "F. envío"
        Me.uxfltFechaEnvio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaEnvio.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaEnvio.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaEnvio.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxfltFechaEnvio.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxfltFechaEnvio.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltFechaEnvio.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaEnvio.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaEnvio.Location = New System.Drawing.Point(633, 291)
        Me.uxfltFechaEnvio.MargenPanelControles = -50
        Me.uxfltFechaEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaEnvio.Name = "uxfltFechaEnvio"
        Me.uxfltFechaEnvio.NombreParametroDesde = "@FechaEnvioDesde"
        Me.uxfltFechaEnvio.NombreParametroHasta = "@FechaEnvioHasta"
        Me.uxfltFechaEnvio.Size = New System.Drawing.Size(265, 24)
        Me.uxfltFechaEnvio.TabIndex = 88
        '
        'uxfltConOrdenEnvio
        '
        Me.uxfltConOrdenEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConOrdenEnvio.CargarConSiNo = True
        Me.uxfltConOrdenEnvio.CheckBox.AutoSize = True
        Me.uxfltConOrdenEnvio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConOrdenEnvio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConOrdenEnvio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConOrdenEnvio.CheckBox.Size = New System.Drawing.Size(85, 17)
        Me.uxfltConOrdenEnvio.CheckBox.TabIndex = 0
        Me.uxfltConOrdenEnvio.CheckBox.Text = "Orden envío"
        Me.uxfltConOrdenEnvio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConOrdenEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConOrdenEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltConOrdenEnvio.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltConOrdenEnvio.Location = New System.Drawing.Point(11, 291)
        Me.uxfltConOrdenEnvio.MargenPanelControles = -30
        Me.uxfltConOrdenEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConOrdenEnvio.MiembroMostrar = Nothing
        Me.uxfltConOrdenEnvio.MiembroValor = Nothing
        Me.uxfltConOrdenEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConOrdenEnvio.Name = "uxfltConOrdenEnvio"
        Me.uxfltConOrdenEnvio.NombreParametro = "@ConOrdenEnvio"
        Me.uxfltConOrdenEnvio.ProcSelect = Nothing
        Me.uxfltConOrdenEnvio.Size = New System.Drawing.Size(126, 24)
        Me.uxfltConOrdenEnvio.TabIndex = 86
        '
        'uxfltConEnvio
        '
        Me.uxfltConEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConEnvio.CargarConSiNo = True
        Me.uxfltConEnvio.CheckBox.AutoSize = True
        Me.uxfltConEnvio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConEnvio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConEnvio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConEnvio.CheckBox.Size = New System.Drawing.Size(52, 17)
        Me.uxfltConEnvio.CheckBox.TabIndex = 0
        Me.uxfltConEnvio.CheckBox.Text = "Envío"
        Me.uxfltConEnvio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltConEnvio.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltConEnvio.Location = New System.Drawing.Point(516, 291)
        Me.uxfltConEnvio.MargenPanelControles = -50
        Me.uxfltConEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConEnvio.MiembroMostrar = Nothing
        Me.uxfltConEnvio.MiembroValor = Nothing
        Me.uxfltConEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConEnvio.Name = "uxfltConEnvio"
        Me.uxfltConEnvio.NombreParametro = "@ConEnvio"
        Me.uxfltConEnvio.ProcSelect = Nothing
        Me.uxfltConEnvio.Size = New System.Drawing.Size(107, 24)
        Me.uxfltConEnvio.TabIndex = 87
        '
        'uxfltTipoCliente
        '
        Me.uxfltTipoCliente.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoCliente.CheckBox.AutoSize = True
        Me.uxfltTipoCliente.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoCliente.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoCliente.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoCliente.CheckBox.Size = New System.Drawing.Size(70, 17)
        Me.uxfltTipoCliente.CheckBox.TabIndex = 0
        Me.uxfltTipoCliente.CheckBox.Text = "T. cliente"
        Me.uxfltTipoCliente.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoCliente.ColorFoco = System.Drawing.Color.LightCyan
        TipoCliente3.Nombre = "Asesoría"
        TipoCliente3.Valor = 1
        TipoCliente4.Nombre = "Empresa"
        TipoCliente4.Valor = 2
        Me.uxfltTipoCliente.CustomTable.Add(TipoCliente3)
        Me.uxfltTipoCliente.CustomTable.Add(TipoCliente4)
        Me.uxfltTipoCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltTipoCliente.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltTipoCliente.Location = New System.Drawing.Point(619, 127)
        Me.uxfltTipoCliente.MargenPanelControles = -45
        Me.uxfltTipoCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoCliente.MiembroMostrar = ""
        Me.uxfltTipoCliente.MiembroValor = ""
        Me.uxfltTipoCliente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoCliente.Name = "uxfltTipoCliente"
        Me.uxfltTipoCliente.NombreParametro = "@TipoCliente"
        Me.uxfltTipoCliente.ProcSelect = ""
        Me.uxfltTipoCliente.Size = New System.Drawing.Size(145, 24)
        Me.uxfltTipoCliente.TabIndex = 85
        Me.uxfltTipoCliente.UsarCustomTable = True
        '
        'uxfltEstadoFormacion
        '
        Me.uxfltEstadoFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEstadoFormacion.CheckBox.AutoSize = True
        Me.uxfltEstadoFormacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEstadoFormacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEstadoFormacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEstadoFormacion.CheckBox.Size = New System.Drawing.Size(135, 17)
        Me.uxfltEstadoFormacion.CheckBox.TabIndex = 0
        Me.uxfltEstadoFormacion.CheckBox.Text = "Estado de la formación"
        Me.uxfltEstadoFormacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEstadoFormacion.ColorFoco = System.Drawing.Color.LightCyan
        EstadoFormacion1.Nombre = "Anulado"
        EstadoFormacion1.Valor = 1
        EstadoFormacion2.Nombre = "En formación"
        EstadoFormacion2.Valor = 2
        EstadoFormacion3.Nombre = "Finalizado"
        EstadoFormacion3.Valor = 3
        EstadoFormacion4.Nombre = "En interrupción"
        EstadoFormacion4.Valor = 4
        Me.uxfltEstadoFormacion.CustomTable.Add(EstadoFormacion1)
        Me.uxfltEstadoFormacion.CustomTable.Add(EstadoFormacion2)
        Me.uxfltEstadoFormacion.CustomTable.Add(EstadoFormacion3)
        Me.uxfltEstadoFormacion.CustomTable.Add(EstadoFormacion4)
        Me.uxfltEstadoFormacion.Estilo = Recursos.FiltroBase.EstiloControl.Vertical
        Me.uxfltEstadoFormacion.Location = New System.Drawing.Point(770, 158)
        Me.uxfltEstadoFormacion.MargenPanelControles = 0
        Me.uxfltEstadoFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEstadoFormacion.MiembroMostrar = ""
        Me.uxfltEstadoFormacion.MiembroValor = ""
        Me.uxfltEstadoFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEstadoFormacion.Name = "uxfltEstadoFormacion"
        Me.uxfltEstadoFormacion.NombreParametro = "@CadenaEstadosFormacion"
        Me.uxfltEstadoFormacion.ProcSelect = ""
        Me.uxfltEstadoFormacion.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltEstadoFormacion.Size = New System.Drawing.Size(131, 76)
        Me.uxfltEstadoFormacion.TabIndex = 84
        Me.uxfltEstadoFormacion.UsarCustomTable = True
        '
        'uxfltPrescripctor2
        '
        Me.uxfltPrescripctor2.AnchoListBox = 0
        Me.uxfltPrescripctor2.AutoCargarDatos = True
        Me.uxfltPrescripctor2.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPrescripctor2.Buscador = True
        Me.uxfltPrescripctor2.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.SelectSinTop
        Me.uxfltPrescripctor2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPrescripctor2.CheckBox.AutoSize = True
        Me.uxfltPrescripctor2.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPrescripctor2.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPrescripctor2.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPrescripctor2.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltPrescripctor2.CheckBox.TabIndex = 0
        Me.uxfltPrescripctor2.CheckBox.Text = "Prescriptor"
        Me.uxfltPrescripctor2.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPrescripctor2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPrescripctor2.ControlEnlazado = Nothing
        Me.uxfltPrescripctor2.DataTable = Nothing
        Me.uxfltPrescripctor2.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltPrescripctor2.IgnorarAcentos = False
        Me.uxfltPrescripctor2.LanzarClickBotonF4 = False
        Me.uxfltPrescripctor2.Location = New System.Drawing.Point(11, 175)
        Me.uxfltPrescripctor2.MargenPanelControles = -30
        Me.uxfltPrescripctor2.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPrescripctor2.MiembroFiltrar = Nothing
        Me.uxfltPrescripctor2.MiembroMostrar = "NombreComercial"
        Me.uxfltPrescripctor2.MiembroValor = "IdEntidad"
        Me.uxfltPrescripctor2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPrescripctor2.Name = "uxfltPrescripctor2"
        Me.uxfltPrescripctor2.NombreParametro = "@IdPrescriptor"
        Me.uxfltPrescripctor2.NombreParametroFiltrado = "@NombreComercial"
        Me.uxfltPrescripctor2.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfltPrescripctor2.Size = New System.Drawing.Size(338, 24)
        Me.uxfltPrescripctor2.TabIndex = 83
        Me.uxfltPrescripctor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPrescripctor2.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltOrigenUpdate
        '
        Me.uxfltOrigenUpdate.AutoCargarDatos = True
        Me.uxfltOrigenUpdate.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenUpdate.CheckBox.AutoSize = True
        Me.uxfltOrigenUpdate.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenUpdate.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltOrigenUpdate.CheckBox.Name = "uxchkFiltro"
        Me.uxfltOrigenUpdate.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltOrigenUpdate.CheckBox.TabIndex = 0
        Me.uxfltOrigenUpdate.CheckBox.Text = "Origen modif."
        Me.uxfltOrigenUpdate.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltOrigenUpdate.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltOrigenUpdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltOrigenUpdate.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltOrigenUpdate.Location = New System.Drawing.Point(770, 132)
        Me.uxfltOrigenUpdate.MargenPanelControles = -20
        Me.uxfltOrigenUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltOrigenUpdate.MiembroMostrar = "Nombre"
        Me.uxfltOrigenUpdate.MiembroValor = "IdTipo"
        Me.uxfltOrigenUpdate.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltOrigenUpdate.Name = "uxfltOrigenUpdate"
        Me.uxfltOrigenUpdate.NombreParametro = "@IdTipoOrigenUpdate"
        Me.uxfltOrigenUpdate.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "22"))
        Me.uxfltOrigenUpdate.ProcSelect = "up_cf_Tipos_Select"
        Me.uxfltOrigenUpdate.Size = New System.Drawing.Size(229, 24)
        Me.uxfltOrigenUpdate.TabIndex = 82
        '
        'uxfltOrigenInsert
        '
        Me.uxfltOrigenInsert.AutoCargarDatos = True
        Me.uxfltOrigenInsert.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenInsert.CheckBox.AutoSize = True
        Me.uxfltOrigenInsert.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenInsert.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltOrigenInsert.CheckBox.Name = "uxchkFiltro"
        Me.uxfltOrigenInsert.CheckBox.Size = New System.Drawing.Size(88, 17)
        Me.uxfltOrigenInsert.CheckBox.TabIndex = 0
        Me.uxfltOrigenInsert.CheckBox.Text = "Origen inser."
        Me.uxfltOrigenInsert.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltOrigenInsert.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltOrigenInsert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltOrigenInsert.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltOrigenInsert.Location = New System.Drawing.Point(770, 103)
        Me.uxfltOrigenInsert.MargenPanelControles = -20
        Me.uxfltOrigenInsert.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltOrigenInsert.MiembroMostrar = "Nombre"
        Me.uxfltOrigenInsert.MiembroValor = "IdTipo"
        Me.uxfltOrigenInsert.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltOrigenInsert.Name = "uxfltOrigenInsert"
        Me.uxfltOrigenInsert.NombreParametro = "@IdTipoOrigenInsert"
        Me.uxfltOrigenInsert.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "22"))
        Me.uxfltOrigenInsert.ProcSelect = "up_cf_Tipos_Select"
        Me.uxfltOrigenInsert.Size = New System.Drawing.Size(229, 24)
        Me.uxfltOrigenInsert.TabIndex = 81
        '
        'uxfltAnulado
        '
        Me.uxfltAnulado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAnulado.CargarConSiNo = True
        Me.uxfltAnulado.CheckBox.AutoSize = True
        Me.uxfltAnulado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAnulado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAnulado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAnulado.CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.uxfltAnulado.CheckBox.TabIndex = 0
        Me.uxfltAnulado.CheckBox.Text = "Anulado"
        Me.uxfltAnulado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAnulado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAnulado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltAnulado.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltAnulado.Location = New System.Drawing.Point(619, 103)
        Me.uxfltAnulado.MargenPanelControles = -50
        Me.uxfltAnulado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAnulado.MiembroMostrar = Nothing
        Me.uxfltAnulado.MiembroValor = Nothing
        Me.uxfltAnulado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAnulado.Name = "uxfltAnulado"
        Me.uxfltAnulado.NombreParametro = "@Anulado"
        Me.uxfltAnulado.ProcSelect = Nothing
        Me.uxfltAnulado.Size = New System.Drawing.Size(112, 24)
        Me.uxfltAnulado.TabIndex = 80
        '
        'uxfltMatrizArchivos
        '
        Me.uxfltMatrizArchivos.AnchoListBox = 0
        Me.uxfltMatrizArchivos.AutoCargarDatos = True
        Me.uxfltMatrizArchivos.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMatrizArchivos.Buscador = True
        Me.uxfltMatrizArchivos.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.SelectSinTop
        Me.uxfltMatrizArchivos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltMatrizArchivos.CheckBox.AutoSize = True
        Me.uxfltMatrizArchivos.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMatrizArchivos.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMatrizArchivos.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMatrizArchivos.CheckBox.Size = New System.Drawing.Size(84, 17)
        Me.uxfltMatrizArchivos.CheckBox.TabIndex = 0
        Me.uxfltMatrizArchivos.CheckBox.Text = "Matriz Arch."
        Me.uxfltMatrizArchivos.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMatrizArchivos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltMatrizArchivos.ControlEnlazado = Nothing
        Me.uxfltMatrizArchivos.DataTable = Nothing
        Me.uxfltMatrizArchivos.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltMatrizArchivos.IgnorarAcentos = False
        Me.uxfltMatrizArchivos.LanzarClickBotonF4 = False
        Me.uxfltMatrizArchivos.Location = New System.Drawing.Point(11, 224)
        Me.uxfltMatrizArchivos.MargenPanelControles = -30
        Me.uxfltMatrizArchivos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMatrizArchivos.MiembroFiltrar = Nothing
        Me.uxfltMatrizArchivos.MiembroMostrar = "Nombre"
        Me.uxfltMatrizArchivos.MiembroValor = "IdMatrizArchivo"
        Me.uxfltMatrizArchivos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMatrizArchivos.Name = "uxfltMatrizArchivos"
        Me.uxfltMatrizArchivos.NombreParametro = "@IdMatrizArchivo"
        Me.uxfltMatrizArchivos.NombreParametroFiltrado = "@Nombre"
        Me.uxfltMatrizArchivos.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "108"))
        Me.uxfltMatrizArchivos.ProcSelect = "up_MatrizArchivos_Select"
        Me.uxfltMatrizArchivos.Size = New System.Drawing.Size(338, 24)
        Me.uxfltMatrizArchivos.TabIndex = 79
        Me.uxfltMatrizArchivos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltMatrizArchivos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltEmpresaColaboradora
        '
        Me.uxfltEmpresaColaboradora.AutoCargarDatos = True
        Me.uxfltEmpresaColaboradora.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEmpresaColaboradora.CheckBox.AutoSize = True
        Me.uxfltEmpresaColaboradora.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEmpresaColaboradora.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEmpresaColaboradora.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEmpresaColaboradora.CheckBox.Size = New System.Drawing.Size(133, 17)
        Me.uxfltEmpresaColaboradora.CheckBox.TabIndex = 0
        Me.uxfltEmpresaColaboradora.CheckBox.Text = "Empresa colaboradora"
        Me.uxfltEmpresaColaboradora.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEmpresaColaboradora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEmpresaColaboradora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEmpresaColaboradora.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltEmpresaColaboradora.Location = New System.Drawing.Point(355, 210)
        Me.uxfltEmpresaColaboradora.MargenPanelControles = 20
        Me.uxfltEmpresaColaboradora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEmpresaColaboradora.MiembroMostrar = "RazonSocial"
        Me.uxfltEmpresaColaboradora.MiembroValor = "IdEntidad"
        Me.uxfltEmpresaColaboradora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEmpresaColaboradora.Name = "uxfltEmpresaColaboradora"
        Me.uxfltEmpresaColaboradora.NombreParametro = "@IdEmpresaColaboradora"
        Me.uxfltEmpresaColaboradora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", CType("16", Object)))
        Me.uxfltEmpresaColaboradora.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfltEmpresaColaboradora.Size = New System.Drawing.Size(409, 24)
        Me.uxfltEmpresaColaboradora.TabIndex = 78
        '
        'uxfltEntidadImpartidora
        '
        Me.uxfltEntidadImpartidora.AnchoListBox = 0
        Me.uxfltEntidadImpartidora.AutoCargarDatos = True
        Me.uxfltEntidadImpartidora.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEntidadImpartidora.Buscador = True
        Me.uxfltEntidadImpartidora.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.SelectSinTop
        Me.uxfltEntidadImpartidora.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltEntidadImpartidora.CheckBox.AutoSize = True
        Me.uxfltEntidadImpartidora.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEntidadImpartidora.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEntidadImpartidora.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEntidadImpartidora.CheckBox.Size = New System.Drawing.Size(109, 17)
        Me.uxfltEntidadImpartidora.CheckBox.TabIndex = 0
        Me.uxfltEntidadImpartidora.CheckBox.Text = "Centro formación"
        Me.uxfltEntidadImpartidora.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEntidadImpartidora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEntidadImpartidora.ControlEnlazado = Nothing
        Me.uxfltEntidadImpartidora.DataTable = Nothing
        Me.uxfltEntidadImpartidora.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltEntidadImpartidora.IgnorarAcentos = False
        Me.uxfltEntidadImpartidora.LanzarClickBotonF4 = False
        Me.uxfltEntidadImpartidora.Location = New System.Drawing.Point(355, 234)
        Me.uxfltEntidadImpartidora.MargenPanelControles = 20
        Me.uxfltEntidadImpartidora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEntidadImpartidora.MiembroFiltrar = Nothing
        Me.uxfltEntidadImpartidora.MiembroMostrar = "NombreComercial"
        Me.uxfltEntidadImpartidora.MiembroValor = "IdEntidad"
        Me.uxfltEntidadImpartidora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEntidadImpartidora.Name = "uxfltEntidadImpartidora"
        Me.uxfltEntidadImpartidora.NombreParametro = "@IdEntidadImpartidora"
        Me.uxfltEntidadImpartidora.NombreParametroFiltrado = "@NombreComercial"
        Me.uxfltEntidadImpartidora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicionEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "21"))
        Me.uxfltEntidadImpartidora.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfltEntidadImpartidora.Size = New System.Drawing.Size(567, 24)
        Me.uxfltEntidadImpartidora.TabIndex = 77
        Me.uxfltEntidadImpartidora.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltEntidadImpartidora.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltTipoModalidad
        '
        Me.uxfltTipoModalidad.AutoCargarDatos = True
        Me.uxfltTipoModalidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoModalidad.CheckBox.AutoSize = True
        Me.uxfltTipoModalidad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoModalidad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoModalidad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoModalidad.CheckBox.Size = New System.Drawing.Size(74, 17)
        Me.uxfltTipoModalidad.CheckBox.TabIndex = 0
        Me.uxfltTipoModalidad.CheckBox.Text = "Modalidad"
        Me.uxfltTipoModalidad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoModalidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoModalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoModalidad.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltTipoModalidad.Location = New System.Drawing.Point(11, 199)
        Me.uxfltTipoModalidad.MargenPanelControles = -30
        Me.uxfltTipoModalidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoModalidad.MiembroMostrar = "Nombre"
        Me.uxfltTipoModalidad.MiembroValor = "IdTipo"
        Me.uxfltTipoModalidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoModalidad.Name = "uxfltTipoModalidad"
        Me.uxfltTipoModalidad.NombreParametro = "@IdTipoModalidad"
        Me.uxfltTipoModalidad.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "30"))
        Me.uxfltTipoModalidad.ProcSelect = "up_cf_Tipos_Select"
        Me.uxfltTipoModalidad.Size = New System.Drawing.Size(338, 24)
        Me.uxfltTipoModalidad.TabIndex = 75
        Me.uxfltTipoModalidad.UsarComboEscribe = True
        '
        'uxfltCifAsesoria
        '
        Me.uxfltCifAsesoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCifAsesoria.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCifAsesoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCifAsesoria.CheckBox.AutoSize = True
        Me.uxfltCifAsesoria.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCifAsesoria.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCifAsesoria.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCifAsesoria.CheckBox.Size = New System.Drawing.Size(82, 17)
        Me.uxfltCifAsesoria.CheckBox.TabIndex = 0
        Me.uxfltCifAsesoria.CheckBox.Text = "Cif asesoria"
        Me.uxfltCifAsesoria.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCifAsesoria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCifAsesoria.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltCifAsesoria.Location = New System.Drawing.Point(619, 20)
        Me.uxfltCifAsesoria.MargenPanelControles = 40
        Me.uxfltCifAsesoria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCifAsesoria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCifAsesoria.Name = "uxfltCifAsesoria"
        Me.uxfltCifAsesoria.NombreParametro = "@CifAsesoria"
        Me.uxfltCifAsesoria.Size = New System.Drawing.Size(380, 24)
        Me.uxfltCifAsesoria.TabIndex = 74
        Me.uxfltCifAsesoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCifAsesoria.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ComienzeConTexto
        Me.uxfltCifAsesoria.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltNifAlumno
        '
        Me.uxfltNifAlumno.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNifAlumno.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNifAlumno.CheckBox.AutoSize = True
        Me.uxfltNifAlumno.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNifAlumno.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNifAlumno.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNifAlumno.CheckBox.Size = New System.Drawing.Size(76, 17)
        Me.uxfltNifAlumno.CheckBox.TabIndex = 0
        Me.uxfltNifAlumno.CheckBox.Text = "Nif alumno"
        Me.uxfltNifAlumno.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNifAlumno.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNifAlumno.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltNifAlumno.Location = New System.Drawing.Point(355, 70)
        Me.uxfltNifAlumno.MargenPanelControles = 20
        Me.uxfltNifAlumno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNifAlumno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNifAlumno.Name = "uxfltNifAlumno"
        Me.uxfltNifAlumno.NombreParametro = "@NifAlumno"
        Me.uxfltNifAlumno.Size = New System.Drawing.Size(258, 24)
        Me.uxfltNifAlumno.TabIndex = 73
        Me.uxfltNifAlumno.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNifAlumno.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ComienzeConTexto
        Me.uxfltNifAlumno.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltCifCliente
        '
        Me.uxfltCifCliente.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCifCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCifCliente.CheckBox.AutoSize = True
        Me.uxfltCifCliente.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCifCliente.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCifCliente.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCifCliente.CheckBox.Size = New System.Drawing.Size(73, 17)
        Me.uxfltCifCliente.CheckBox.TabIndex = 0
        Me.uxfltCifCliente.CheckBox.Text = "Cif cliente"
        Me.uxfltCifCliente.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCifCliente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCifCliente.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltCifCliente.Location = New System.Drawing.Point(355, 18)
        Me.uxfltCifCliente.MargenPanelControles = 20
        Me.uxfltCifCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCifCliente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCifCliente.Name = "uxfltCifCliente"
        Me.uxfltCifCliente.NombreParametro = "@CifCliente"
        Me.uxfltCifCliente.Size = New System.Drawing.Size(258, 24)
        Me.uxfltCifCliente.TabIndex = 72
        Me.uxfltCifCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCifCliente.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ComienzeConTexto
        Me.uxfltCifCliente.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltConsultor
        '
        Me.uxfltConsultor.AutoCargarDatos = True
        Me.uxfltConsultor.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConsultor.CheckBox.AutoSize = True
        Me.uxfltConsultor.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConsultor.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConsultor.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConsultor.CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.uxfltConsultor.CheckBox.TabIndex = 0
        Me.uxfltConsultor.CheckBox.Text = "Consultor"
        Me.uxfltConsultor.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConsultor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConsultor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltConsultor.Estilo = Recursos.FiltroBase.EstiloControl.Horizontal1Linea
        Me.uxfltConsultor.Location = New System.Drawing.Point(11, 151)
        Me.uxfltConsultor.MargenPanelControles = -30
        Me.uxfltConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConsultor.MiembroMostrar = "NombreCompleto"
        Me.uxfltConsultor.MiembroValor = "idpersonal"
        Me.uxfltConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConsultor.Name = "uxfltConsultor"
        Me.uxfltConsultor.NombreParametro = "@IdConsultor"
        Me.uxfltConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Obsoleto", CType("0", Object)))
        Me.uxfltConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", CType("1", Object)))
        Me.uxfltConsultor.ProcSelect = "up_fx_Personal_Select_Formulario"
        Me.uxfltConsultor.Size = New System.Drawing.Size(338, 24)
        Me.uxfltConsultor.TabIndex = 64
        Me.uxfltConsultor.UsarComboEscribe = True
        '
        'uxtxtNombreEntidadProveedor
        '
        Me.uxtxtNombreEntidadProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreEntidadProveedor.Location = New System.Drawing.Point(770, 47)
        Me.uxtxtNombreEntidadProveedor.MaxLength = 150
        Me.uxtxtNombreEntidadProveedor.Name = "uxtxtNombreEntidadProveedor"
        Me.uxtxtNombreEntidadProveedor.Size = New System.Drawing.Size(229, 21)
        Me.uxtxtNombreEntidadProveedor.TabIndex = 40
        Me.uxtxtNombreEntidadProveedor.Visible = False
        '
        'uxtxtIdContratoFormacion
        '
        Me.uxtxtIdContratoFormacion.Location = New System.Drawing.Point(143, 45)
        Me.uxtxtIdContratoFormacion.MaxLength = 10
        Me.uxtxtIdContratoFormacion.Name = "uxtxtIdContratoFormacion"
        Me.uxtxtIdContratoFormacion.Size = New System.Drawing.Size(80, 21)
        Me.uxtxtIdContratoFormacion.TabIndex = 3
        Me.uxtxtIdContratoFormacion.Visible = False
        '
        'uxchkIdContratoFormacion
        '
        Me.uxchkIdContratoFormacion.AutoSize = True
        Me.uxchkIdContratoFormacion.Location = New System.Drawing.Point(11, 46)
        Me.uxchkIdContratoFormacion.Name = "uxchkIdContratoFormacion"
        Me.uxchkIdContratoFormacion.Size = New System.Drawing.Size(103, 17)
        Me.uxchkIdContratoFormacion.TabIndex = 2
        Me.uxchkIdContratoFormacion.Text = "Código contrato"
        Me.uxchkIdContratoFormacion.UseVisualStyleBackColor = True
        '
        'uxchkFechaComunicacionTrimestreDesde
        '
        Me.uxchkFechaComunicacionTrimestreDesde.AutoSize = True
        Me.uxchkFechaComunicacionTrimestreDesde.Location = New System.Drawing.Point(538, 186)
        Me.uxchkFechaComunicacionTrimestreDesde.Name = "uxchkFechaComunicacionTrimestreDesde"
        Me.uxchkFechaComunicacionTrimestreDesde.Size = New System.Drawing.Size(15, 14)
        Me.uxchkFechaComunicacionTrimestreDesde.TabIndex = 57
        Me.uxchkFechaComunicacionTrimestreDesde.UseVisualStyleBackColor = True
        Me.uxchkFechaComunicacionTrimestreDesde.Visible = False
        '
        'uxchkFechaComunicacionBajaDesde
        '
        Me.uxchkFechaComunicacionBajaDesde.AutoSize = True
        Me.uxchkFechaComunicacionBajaDesde.Location = New System.Drawing.Point(538, 161)
        Me.uxchkFechaComunicacionBajaDesde.Name = "uxchkFechaComunicacionBajaDesde"
        Me.uxchkFechaComunicacionBajaDesde.Size = New System.Drawing.Size(15, 14)
        Me.uxchkFechaComunicacionBajaDesde.TabIndex = 53
        Me.uxchkFechaComunicacionBajaDesde.UseVisualStyleBackColor = True
        Me.uxchkFechaComunicacionBajaDesde.Visible = False
        '
        'uxNumericUpDownContratoActivoEnTrimestre
        '
        Me.uxNumericUpDownContratoActivoEnTrimestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxNumericUpDownContratoActivoEnTrimestre.Location = New System.Drawing.Point(953, 76)
        Me.uxNumericUpDownContratoActivoEnTrimestre.Maximum = New Decimal(New Integer() {2500, 0, 0, 0})
        Me.uxNumericUpDownContratoActivoEnTrimestre.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxNumericUpDownContratoActivoEnTrimestre.Name = "uxNumericUpDownContratoActivoEnTrimestre"
        Me.uxNumericUpDownContratoActivoEnTrimestre.Size = New System.Drawing.Size(46, 21)
        Me.uxNumericUpDownContratoActivoEnTrimestre.TabIndex = 52
        Me.uxNumericUpDownContratoActivoEnTrimestre.Value = New Decimal(New Integer() {2008, 0, 0, 0})
        Me.uxNumericUpDownContratoActivoEnTrimestre.Visible = False
        '
        'uxlblContratoActivoEnTrimestre
        '
        Me.uxlblContratoActivoEnTrimestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblContratoActivoEnTrimestre.AutoSize = True
        Me.uxlblContratoActivoEnTrimestre.Location = New System.Drawing.Point(928, 79)
        Me.uxlblContratoActivoEnTrimestre.Name = "uxlblContratoActivoEnTrimestre"
        Me.uxlblContratoActivoEnTrimestre.Size = New System.Drawing.Size(19, 13)
        Me.uxlblContratoActivoEnTrimestre.TabIndex = 51
        Me.uxlblContratoActivoEnTrimestre.Text = "de"
        Me.uxlblContratoActivoEnTrimestre.Visible = False
        '
        'uxcmbContratoActivoEnTrimestre
        '
        Me.uxcmbContratoActivoEnTrimestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbContratoActivoEnTrimestre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uxcmbContratoActivoEnTrimestre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uxcmbContratoActivoEnTrimestre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbContratoActivoEnTrimestre.FormattingEnabled = True
        Me.uxcmbContratoActivoEnTrimestre.Location = New System.Drawing.Point(770, 73)
        Me.uxcmbContratoActivoEnTrimestre.Name = "uxcmbContratoActivoEnTrimestre"
        Me.uxcmbContratoActivoEnTrimestre.Size = New System.Drawing.Size(152, 21)
        Me.uxcmbContratoActivoEnTrimestre.TabIndex = 50
        Me.uxcmbContratoActivoEnTrimestre.Visible = False
        '
        'uxpckFechaComunicacionTrimestreHasta
        '
        Me.uxpckFechaComunicacionTrimestreHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaComunicacionTrimestreHasta.Location = New System.Drawing.Point(684, 185)
        Me.uxpckFechaComunicacionTrimestreHasta.Name = "uxpckFechaComunicacionTrimestreHasta"
        Me.uxpckFechaComunicacionTrimestreHasta.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaComunicacionTrimestreHasta.TabIndex = 60
        Me.uxpckFechaComunicacionTrimestreHasta.Visible = False
        '
        'uxlblFechaComunicacionTrimestreHasta
        '
        Me.uxlblFechaComunicacionTrimestreHasta.AutoSize = True
        Me.uxlblFechaComunicacionTrimestreHasta.Location = New System.Drawing.Point(645, 188)
        Me.uxlblFechaComunicacionTrimestreHasta.Name = "uxlblFechaComunicacionTrimestreHasta"
        Me.uxlblFechaComunicacionTrimestreHasta.Size = New System.Drawing.Size(34, 13)
        Me.uxlblFechaComunicacionTrimestreHasta.TabIndex = 59
        Me.uxlblFechaComunicacionTrimestreHasta.Text = "hasta"
        Me.uxlblFechaComunicacionTrimestreHasta.Visible = False
        '
        'uxpckFechaComunicacionTrimestreDesde
        '
        Me.uxpckFechaComunicacionTrimestreDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaComunicacionTrimestreDesde.Location = New System.Drawing.Point(559, 184)
        Me.uxpckFechaComunicacionTrimestreDesde.Name = "uxpckFechaComunicacionTrimestreDesde"
        Me.uxpckFechaComunicacionTrimestreDesde.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaComunicacionTrimestreDesde.TabIndex = 58
        Me.uxpckFechaComunicacionTrimestreDesde.Visible = False
        '
        'uxcmbFechaComunicacionTrimestre
        '
        Me.uxcmbFechaComunicacionTrimestre.ColorFoco = System.Drawing.Color.LightCyan
        NoSi2.Nombre = "No"
        NoSi2.Valor = 0
        NoSi3.Nombre = "Sí"
        NoSi3.Valor = 1
        Me.uxcmbFechaComunicacionTrimestre.CustomTable.Add(NoSi2)
        Me.uxcmbFechaComunicacionTrimestre.CustomTable.Add(NoSi3)
        Me.uxcmbFechaComunicacionTrimestre.DisplayMember = "Nombre"
        Me.uxcmbFechaComunicacionTrimestre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFechaComunicacionTrimestre.FormattingEnabled = True
        Me.uxcmbFechaComunicacionTrimestre.Location = New System.Drawing.Point(488, 183)
        Me.uxcmbFechaComunicacionTrimestre.MiembroMostrar = Nothing
        Me.uxcmbFechaComunicacionTrimestre.MiembroValor = Nothing
        Me.uxcmbFechaComunicacionTrimestre.Name = "uxcmbFechaComunicacionTrimestre"
        Me.uxcmbFechaComunicacionTrimestre.ProcSelect = Nothing
        Me.uxcmbFechaComunicacionTrimestre.Size = New System.Drawing.Size(44, 21)
        Me.uxcmbFechaComunicacionTrimestre.TabIndex = 38
        Me.uxcmbFechaComunicacionTrimestre.UsarCustomTable = True
        Me.uxcmbFechaComunicacionTrimestre.ValueMember = "Valor"
        Me.uxcmbFechaComunicacionTrimestre.Visible = False
        '
        'uxchkFechaComunicacionTrimestre
        '
        Me.uxchkFechaComunicacionTrimestre.AutoSize = True
        Me.uxchkFechaComunicacionTrimestre.Location = New System.Drawing.Point(355, 185)
        Me.uxchkFechaComunicacionTrimestre.Name = "uxchkFechaComunicacionTrimestre"
        Me.uxchkFechaComunicacionTrimestre.Size = New System.Drawing.Size(127, 17)
        Me.uxchkFechaComunicacionTrimestre.TabIndex = 37
        Me.uxchkFechaComunicacionTrimestre.Text = "F. comunic. trimestre"
        Me.uxchkFechaComunicacionTrimestre.UseVisualStyleBackColor = True
        '
        'uxpckFechaComunicacionBajaHasta
        '
        Me.uxpckFechaComunicacionBajaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaComunicacionBajaHasta.Location = New System.Drawing.Point(684, 158)
        Me.uxpckFechaComunicacionBajaHasta.Name = "uxpckFechaComunicacionBajaHasta"
        Me.uxpckFechaComunicacionBajaHasta.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaComunicacionBajaHasta.TabIndex = 56
        Me.uxpckFechaComunicacionBajaHasta.Visible = False
        '
        'uxlblFechaComunicacionBajaHasta
        '
        Me.uxlblFechaComunicacionBajaHasta.AutoSize = True
        Me.uxlblFechaComunicacionBajaHasta.Location = New System.Drawing.Point(645, 162)
        Me.uxlblFechaComunicacionBajaHasta.Name = "uxlblFechaComunicacionBajaHasta"
        Me.uxlblFechaComunicacionBajaHasta.Size = New System.Drawing.Size(34, 13)
        Me.uxlblFechaComunicacionBajaHasta.TabIndex = 55
        Me.uxlblFechaComunicacionBajaHasta.Text = "hasta"
        Me.uxlblFechaComunicacionBajaHasta.Visible = False
        '
        'uxpckFechaComunicacionBajaDesde
        '
        Me.uxpckFechaComunicacionBajaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaComunicacionBajaDesde.Location = New System.Drawing.Point(559, 157)
        Me.uxpckFechaComunicacionBajaDesde.Name = "uxpckFechaComunicacionBajaDesde"
        Me.uxpckFechaComunicacionBajaDesde.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaComunicacionBajaDesde.TabIndex = 54
        Me.uxpckFechaComunicacionBajaDesde.Visible = False
        '
        'uxcmbFechaComunicacionBaja
        '
        Me.uxcmbFechaComunicacionBaja.ColorFoco = System.Drawing.Color.LightCyan
        NoSi4.Nombre = "No"
        NoSi4.Valor = 0
        NoSi5.Nombre = "Sí"
        NoSi5.Valor = 1
        Me.uxcmbFechaComunicacionBaja.CustomTable.Add(NoSi4)
        Me.uxcmbFechaComunicacionBaja.CustomTable.Add(NoSi5)
        Me.uxcmbFechaComunicacionBaja.DisplayMember = "Nombre"
        Me.uxcmbFechaComunicacionBaja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFechaComunicacionBaja.FormattingEnabled = True
        Me.uxcmbFechaComunicacionBaja.Location = New System.Drawing.Point(488, 156)
        Me.uxcmbFechaComunicacionBaja.MiembroMostrar = Nothing
        Me.uxcmbFechaComunicacionBaja.MiembroValor = Nothing
        Me.uxcmbFechaComunicacionBaja.Name = "uxcmbFechaComunicacionBaja"
        Me.uxcmbFechaComunicacionBaja.ProcSelect = Nothing
        Me.uxcmbFechaComunicacionBaja.Size = New System.Drawing.Size(44, 21)
        Me.uxcmbFechaComunicacionBaja.TabIndex = 36
        Me.uxcmbFechaComunicacionBaja.UsarCustomTable = True
        Me.uxcmbFechaComunicacionBaja.ValueMember = "Valor"
        Me.uxcmbFechaComunicacionBaja.Visible = False
        '
        'uxpckFechaFinRealHasta
        '
        Me.uxpckFechaFinRealHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinRealHasta.Location = New System.Drawing.Point(269, 127)
        Me.uxpckFechaFinRealHasta.Name = "uxpckFechaFinRealHasta"
        Me.uxpckFechaFinRealHasta.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaFinRealHasta.TabIndex = 23
        Me.uxpckFechaFinRealHasta.Visible = False
        '
        'uxlblFechaFinRealHasta
        '
        Me.uxlblFechaFinRealHasta.AutoSize = True
        Me.uxlblFechaFinRealHasta.Location = New System.Drawing.Point(229, 132)
        Me.uxlblFechaFinRealHasta.Name = "uxlblFechaFinRealHasta"
        Me.uxlblFechaFinRealHasta.Size = New System.Drawing.Size(34, 13)
        Me.uxlblFechaFinRealHasta.TabIndex = 22
        Me.uxlblFechaFinRealHasta.Text = "hasta"
        Me.uxlblFechaFinRealHasta.Visible = False
        '
        'uxpckFechaFinRealDesde
        '
        Me.uxpckFechaFinRealDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinRealDesde.Location = New System.Drawing.Point(143, 127)
        Me.uxpckFechaFinRealDesde.Name = "uxpckFechaFinRealDesde"
        Me.uxpckFechaFinRealDesde.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaFinRealDesde.TabIndex = 21
        Me.uxpckFechaFinRealDesde.Visible = False
        '
        'uxchkFechaFinReal
        '
        Me.uxchkFechaFinReal.AutoSize = True
        Me.uxchkFechaFinReal.Location = New System.Drawing.Point(11, 130)
        Me.uxchkFechaFinReal.Name = "uxchkFechaFinReal"
        Me.uxchkFechaFinReal.Size = New System.Drawing.Size(126, 17)
        Me.uxchkFechaFinReal.TabIndex = 20
        Me.uxchkFechaFinReal.Text = "F. fin real (fin / baja)"
        Me.uxchkFechaFinReal.UseVisualStyleBackColor = True
        '
        'uxchkNombreEntidadProveedor
        '
        Me.uxchkNombreEntidadProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkNombreEntidadProveedor.AutoSize = True
        Me.uxchkNombreEntidadProveedor.Location = New System.Drawing.Point(619, 49)
        Me.uxchkNombreEntidadProveedor.Name = "uxchkNombreEntidadProveedor"
        Me.uxchkNombreEntidadProveedor.Size = New System.Drawing.Size(127, 17)
        Me.uxchkNombreEntidadProveedor.TabIndex = 39
        Me.uxchkNombreEntidadProveedor.Text = "N. comercial asesoría"
        Me.uxchkNombreEntidadProveedor.UseVisualStyleBackColor = True
        '
        'uxtxtNombreOcupacionProfesional
        '
        Me.uxtxtNombreOcupacionProfesional.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreOcupacionProfesional.Location = New System.Drawing.Point(488, 127)
        Me.uxtxtNombreOcupacionProfesional.MaxLength = 150
        Me.uxtxtNombreOcupacionProfesional.Name = "uxtxtNombreOcupacionProfesional"
        Me.uxtxtNombreOcupacionProfesional.Size = New System.Drawing.Size(125, 21)
        Me.uxtxtNombreOcupacionProfesional.TabIndex = 30
        Me.uxtxtNombreOcupacionProfesional.Visible = False
        '
        'uxchkNombreOcupacionProfesional
        '
        Me.uxchkNombreOcupacionProfesional.AutoSize = True
        Me.uxchkNombreOcupacionProfesional.Location = New System.Drawing.Point(355, 129)
        Me.uxchkNombreOcupacionProfesional.Name = "uxchkNombreOcupacionProfesional"
        Me.uxchkNombreOcupacionProfesional.Size = New System.Drawing.Size(120, 17)
        Me.uxchkNombreOcupacionProfesional.TabIndex = 29
        Me.uxchkNombreOcupacionProfesional.Text = "Nombre ocup. prof."
        Me.uxchkNombreOcupacionProfesional.UseVisualStyleBackColor = True
        '
        'uxtxtSegundoApellidoAlumno
        '
        Me.uxtxtSegundoApellidoAlumno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtSegundoApellidoAlumno.Location = New System.Drawing.Point(559, 100)
        Me.uxtxtSegundoApellidoAlumno.MaxLength = 100
        Me.uxtxtSegundoApellidoAlumno.Name = "uxtxtSegundoApellidoAlumno"
        Me.uxtxtSegundoApellidoAlumno.Size = New System.Drawing.Size(54, 21)
        Me.uxtxtSegundoApellidoAlumno.TabIndex = 28
        Me.uxtxtSegundoApellidoAlumno.Visible = False
        '
        'uxtxtPrimerApellidoAlumno
        '
        Me.uxtxtPrimerApellidoAlumno.Location = New System.Drawing.Point(488, 100)
        Me.uxtxtPrimerApellidoAlumno.MaxLength = 100
        Me.uxtxtPrimerApellidoAlumno.Name = "uxtxtPrimerApellidoAlumno"
        Me.uxtxtPrimerApellidoAlumno.Size = New System.Drawing.Size(65, 21)
        Me.uxtxtPrimerApellidoAlumno.TabIndex = 27
        Me.uxtxtPrimerApellidoAlumno.Visible = False
        '
        'uxchkApellidosAlumno
        '
        Me.uxchkApellidosAlumno.AutoSize = True
        Me.uxchkApellidosAlumno.Location = New System.Drawing.Point(355, 102)
        Me.uxchkApellidosAlumno.Name = "uxchkApellidosAlumno"
        Me.uxchkApellidosAlumno.Size = New System.Drawing.Size(105, 17)
        Me.uxchkApellidosAlumno.TabIndex = 26
        Me.uxchkApellidosAlumno.Text = "Apellidos alumno"
        Me.uxchkApellidosAlumno.UseVisualStyleBackColor = True
        '
        'uxpckFechaFinContratoHasta
        '
        Me.uxpckFechaFinContratoHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinContratoHasta.Location = New System.Drawing.Point(269, 98)
        Me.uxpckFechaFinContratoHasta.Name = "uxpckFechaFinContratoHasta"
        Me.uxpckFechaFinContratoHasta.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaFinContratoHasta.TabIndex = 15
        Me.uxpckFechaFinContratoHasta.Visible = False
        '
        'uxlblFechaFinContratoHasta
        '
        Me.uxlblFechaFinContratoHasta.AutoSize = True
        Me.uxlblFechaFinContratoHasta.Location = New System.Drawing.Point(229, 103)
        Me.uxlblFechaFinContratoHasta.Name = "uxlblFechaFinContratoHasta"
        Me.uxlblFechaFinContratoHasta.Size = New System.Drawing.Size(34, 13)
        Me.uxlblFechaFinContratoHasta.TabIndex = 14
        Me.uxlblFechaFinContratoHasta.Text = "hasta"
        Me.uxlblFechaFinContratoHasta.Visible = False
        '
        'uxpckFechaFinContratoDesde
        '
        Me.uxpckFechaFinContratoDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinContratoDesde.Location = New System.Drawing.Point(143, 98)
        Me.uxpckFechaFinContratoDesde.Name = "uxpckFechaFinContratoDesde"
        Me.uxpckFechaFinContratoDesde.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaFinContratoDesde.TabIndex = 13
        Me.uxpckFechaFinContratoDesde.Visible = False
        '
        'uxchkFechaFinContrato
        '
        Me.uxchkFechaFinContrato.AutoSize = True
        Me.uxchkFechaFinContrato.Location = New System.Drawing.Point(11, 101)
        Me.uxchkFechaFinContrato.Name = "uxchkFechaFinContrato"
        Me.uxchkFechaFinContrato.Size = New System.Drawing.Size(51, 17)
        Me.uxchkFechaFinContrato.TabIndex = 12
        Me.uxchkFechaFinContrato.Text = "F. fin"
        Me.uxchkFechaFinContrato.UseVisualStyleBackColor = True
        '
        'uxpckFechaInicioContratoHasta
        '
        Me.uxpckFechaInicioContratoHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioContratoHasta.Location = New System.Drawing.Point(269, 71)
        Me.uxpckFechaInicioContratoHasta.Name = "uxpckFechaInicioContratoHasta"
        Me.uxpckFechaInicioContratoHasta.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaInicioContratoHasta.TabIndex = 11
        Me.uxpckFechaInicioContratoHasta.Visible = False
        '
        'uxlblFechaInicioContratoHasta
        '
        Me.uxlblFechaInicioContratoHasta.AutoSize = True
        Me.uxlblFechaInicioContratoHasta.Location = New System.Drawing.Point(229, 76)
        Me.uxlblFechaInicioContratoHasta.Name = "uxlblFechaInicioContratoHasta"
        Me.uxlblFechaInicioContratoHasta.Size = New System.Drawing.Size(34, 13)
        Me.uxlblFechaInicioContratoHasta.TabIndex = 10
        Me.uxlblFechaInicioContratoHasta.Text = "hasta"
        Me.uxlblFechaInicioContratoHasta.Visible = False
        '
        'uxpckFechaInicioContratoDesde
        '
        Me.uxpckFechaInicioContratoDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioContratoDesde.Location = New System.Drawing.Point(143, 71)
        Me.uxpckFechaInicioContratoDesde.Name = "uxpckFechaInicioContratoDesde"
        Me.uxpckFechaInicioContratoDesde.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaInicioContratoDesde.TabIndex = 9
        Me.uxpckFechaInicioContratoDesde.Visible = False
        '
        'uxchkFechaInicioContrato
        '
        Me.uxchkFechaInicioContrato.AutoSize = True
        Me.uxchkFechaInicioContrato.Location = New System.Drawing.Point(11, 74)
        Me.uxchkFechaInicioContrato.Name = "uxchkFechaInicioContrato"
        Me.uxchkFechaInicioContrato.Size = New System.Drawing.Size(62, 17)
        Me.uxchkFechaInicioContrato.TabIndex = 8
        Me.uxchkFechaInicioContrato.Text = "F. inicio"
        Me.uxchkFechaInicioContrato.UseVisualStyleBackColor = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(946, 260)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 63
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxcmbTipoContrato
        '
        Me.uxcmbTipoContrato.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uxcmbTipoContrato.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uxcmbTipoContrato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTipoContrato.FormattingEnabled = True
        Me.uxcmbTipoContrato.Location = New System.Drawing.Point(143, 18)
        Me.uxcmbTipoContrato.Name = "uxcmbTipoContrato"
        Me.uxcmbTipoContrato.Size = New System.Drawing.Size(206, 21)
        Me.uxcmbTipoContrato.TabIndex = 1
        Me.uxcmbTipoContrato.Visible = False
        '
        'uxchkTipoContrato
        '
        Me.uxchkTipoContrato.AutoSize = True
        Me.uxchkTipoContrato.Location = New System.Drawing.Point(11, 19)
        Me.uxchkTipoContrato.Name = "uxchkTipoContrato"
        Me.uxchkTipoContrato.Size = New System.Drawing.Size(90, 17)
        Me.uxchkTipoContrato.TabIndex = 0
        Me.uxchkTipoContrato.Text = "Tipo contrato"
        Me.uxchkTipoContrato.UseVisualStyleBackColor = True
        '
        'uxtxtRazonSocialCliente
        '
        Me.uxtxtRazonSocialCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRazonSocialCliente.Location = New System.Drawing.Point(487, 46)
        Me.uxtxtRazonSocialCliente.MaxLength = 150
        Me.uxtxtRazonSocialCliente.Name = "uxtxtRazonSocialCliente"
        Me.uxtxtRazonSocialCliente.Size = New System.Drawing.Size(125, 21)
        Me.uxtxtRazonSocialCliente.TabIndex = 25
        Me.uxtxtRazonSocialCliente.Visible = False
        '
        'uxchkRazonSocialCliente
        '
        Me.uxchkRazonSocialCliente.AutoSize = True
        Me.uxchkRazonSocialCliente.Location = New System.Drawing.Point(355, 49)
        Me.uxchkRazonSocialCliente.Name = "uxchkRazonSocialCliente"
        Me.uxchkRazonSocialCliente.Size = New System.Drawing.Size(119, 17)
        Me.uxchkRazonSocialCliente.TabIndex = 24
        Me.uxchkRazonSocialCliente.Text = "Razón social cliente"
        Me.uxchkRazonSocialCliente.UseVisualStyleBackColor = True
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
        'uxToolStripContactos
        '
        Me.uxToolStripContactos.BackgroundImage = CType(resources.GetObject("uxToolStripContactos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripContactos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContactos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContactos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripContactos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerContactosComerciales})
        Me.uxToolStripContactos.Location = New System.Drawing.Point(182, 0)
        Me.uxToolStripContactos.Name = "uxToolStripContactos"
        Me.uxToolStripContactos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContactos.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripContactos.TabIndex = 3
        Me.uxToolStripContactos.Text = "Contactos"
        '
        'uxToolStripButtonVerContactosComerciales
        '
        Me.uxToolStripButtonVerContactosComerciales.AutoSize = False
        Me.uxToolStripButtonVerContactosComerciales.AutoToolTip = False
        Me.uxToolStripButtonVerContactosComerciales.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerContactosComerciales.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerContactosComerciales.Name = "uxToolStripButtonVerContactosComerciales"
        Me.uxToolStripButtonVerContactosComerciales.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerContactosComerciales.Text = "Llamada16"
        Me.uxToolStripButtonVerContactosComerciales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerContactosComerciales.ToolTipText = "Ver contactos de comerciales"
        '
        'uxToolStripSeguimientoYControl
        '
        Me.uxToolStripSeguimientoYControl.BackgroundImage = CType(resources.GetObject("uxToolStripSeguimientoYControl.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripSeguimientoYControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripSeguimientoYControl.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripSeguimientoYControl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripSeguimientoYControl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonComunicacionBaja, Me.uxToolStripButtonImprimirComunicacionBaja, Me.uxToolStripButtonAlumnosEnTrimestre, Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre})
        Me.uxToolStripSeguimientoYControl.Location = New System.Drawing.Point(209, 0)
        Me.uxToolStripSeguimientoYControl.Name = "uxToolStripSeguimientoYControl"
        Me.uxToolStripSeguimientoYControl.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripSeguimientoYControl.Size = New System.Drawing.Size(99, 27)
        Me.uxToolStripSeguimientoYControl.TabIndex = 2
        Me.uxToolStripSeguimientoYControl.Text = "Seguimiento y control"
        '
        'uxToolStripButtonComunicacionBaja
        '
        Me.uxToolStripButtonComunicacionBaja.AutoSize = False
        Me.uxToolStripButtonComunicacionBaja.AutoToolTip = False
        Me.uxToolStripButtonComunicacionBaja.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonComunicacionBaja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonComunicacionBaja.Name = "uxToolStripButtonComunicacionBaja"
        Me.uxToolStripButtonComunicacionBaja.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonComunicacionBaja.Text = "CheckSiRojo16"
        Me.uxToolStripButtonComunicacionBaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonComunicacionBaja.ToolTipText = "Comunicación de baja o fin de los contratos seleccionados"
        '
        'uxToolStripButtonImprimirComunicacionBaja
        '
        Me.uxToolStripButtonImprimirComunicacionBaja.AutoSize = False
        Me.uxToolStripButtonImprimirComunicacionBaja.AutoToolTip = False
        Me.uxToolStripButtonImprimirComunicacionBaja.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonImprimirComunicacionBaja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonImprimirComunicacionBaja.Name = "uxToolStripButtonImprimirComunicacionBaja"
        Me.uxToolStripButtonImprimirComunicacionBaja.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonImprimirComunicacionBaja.Text = "Imprimir16"
        Me.uxToolStripButtonImprimirComunicacionBaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonImprimirComunicacionBaja.ToolTipText = "Imprimir la comunicación de baja o fin de los contratos seleccionados"
        '
        'uxToolStripButtonAlumnosEnTrimestre
        '
        Me.uxToolStripButtonAlumnosEnTrimestre.AutoSize = False
        Me.uxToolStripButtonAlumnosEnTrimestre.AutoToolTip = False
        Me.uxToolStripButtonAlumnosEnTrimestre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAlumnosEnTrimestre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAlumnosEnTrimestre.Name = "uxToolStripButtonAlumnosEnTrimestre"
        Me.uxToolStripButtonAlumnosEnTrimestre.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAlumnosEnTrimestre.Text = "CheckSiAmarillo16"
        Me.uxToolStripButtonAlumnosEnTrimestre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAlumnosEnTrimestre.ToolTipText = "Alumnos en trimestre"
        '
        'uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre
        '
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.AutoSize = False
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.AutoToolTip = False
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.Name = "uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre"
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.Text = "Imprimir16"
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.ToolTipText = "Imprimir la comunicación trimestral de los contratos seleccionados"
        '
        'uxToolStripMatrizArchivos
        '
        Me.uxToolStripMatrizArchivos.BackgroundImage = CType(resources.GetObject("uxToolStripMatrizArchivos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripMatrizArchivos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripMatrizArchivos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripMatrizArchivos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripMatrizArchivos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerMatrizArchivos, Me.uxToolStripButtonAñadirIntegrante, Me.uxToolStripButtonAñadirIntegranteAutomaticamente, Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes, Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado})
        Me.uxToolStripMatrizArchivos.Location = New System.Drawing.Point(308, 0)
        Me.uxToolStripMatrizArchivos.Name = "uxToolStripMatrizArchivos"
        Me.uxToolStripMatrizArchivos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripMatrizArchivos.Size = New System.Drawing.Size(123, 27)
        Me.uxToolStripMatrizArchivos.TabIndex = 6
        Me.uxToolStripMatrizArchivos.Text = "Matriz archivos"
        '
        'uxToolStripButtonVerMatrizArchivos
        '
        Me.uxToolStripButtonVerMatrizArchivos.AutoSize = False
        Me.uxToolStripButtonVerMatrizArchivos.AutoToolTip = False
        Me.uxToolStripButtonVerMatrizArchivos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerMatrizArchivos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerMatrizArchivos.Name = "uxToolStripButtonVerMatrizArchivos"
        Me.uxToolStripButtonVerMatrizArchivos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerMatrizArchivos.Text = "Albaran16"
        Me.uxToolStripButtonVerMatrizArchivos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerMatrizArchivos.ToolTipText = "Ver matriz de archivos"
        '
        'uxToolStripButtonAñadirIntegrante
        '
        Me.uxToolStripButtonAñadirIntegrante.AutoSize = False
        Me.uxToolStripButtonAñadirIntegrante.AutoToolTip = False
        Me.uxToolStripButtonAñadirIntegrante.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAñadirIntegrante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAñadirIntegrante.Name = "uxToolStripButtonAñadirIntegrante"
        Me.uxToolStripButtonAñadirIntegrante.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAñadirIntegrante.Text = "Grupos16"
        Me.uxToolStripButtonAñadirIntegrante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAñadirIntegrante.ToolTipText = "Añadir integrante"
        '
        'uxToolStripButtonAñadirIntegranteAutomaticamente
        '
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.AutoSize = False
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.AutoToolTip = False
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.Name = "uxToolStripButtonAñadirIntegranteAutomaticamente"
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.Text = "Grupos16"
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAñadirIntegranteAutomaticamente.ToolTipText = "Añadir integrante automaticamente"
        '
        'uxToolStripButtonVerEstadoDocumentacionIntegrantes
        '
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.AutoSize = False
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.AutoToolTip = False
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.Name = "uxToolStripButtonVerEstadoDocumentacionIntegrantes"
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.Text = "CarpetaRoja16"
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerEstadoDocumentacionIntegrantes.ToolTipText = "Ver estado documentación integrantes"
        '
        'uxToolStripButtonVerEstadoDocumentacionSeleccionado
        '
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.AutoSize = False
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.AutoToolTip = False
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.Name = "uxToolStripButtonVerEstadoDocumentacionSeleccionado"
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.Text = "CarpetaRoja16"
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerEstadoDocumentacionSeleccionado.ToolTipText = "Ver estado documentación integrantes seleccionados"
        '
        'uxToolStripDocumentosEventos
        '
        Me.uxToolStripDocumentosEventos.BackgroundImage = CType(resources.GetObject("uxToolStripDocumentosEventos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDocumentosEventos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDocumentosEventos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDocumentosEventos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDocumentosEventos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonDocumentos, Me.uxToolStripButtonEventos})
        Me.uxToolStripDocumentosEventos.Location = New System.Drawing.Point(431, 0)
        Me.uxToolStripDocumentosEventos.Name = "uxToolStripDocumentosEventos"
        Me.uxToolStripDocumentosEventos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDocumentosEventos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDocumentosEventos.TabIndex = 3
        Me.uxToolStripDocumentosEventos.Text = "Documentos y eventos"
        '
        'uxToolStripButtonDocumentos
        '
        Me.uxToolStripButtonDocumentos.AutoSize = False
        Me.uxToolStripButtonDocumentos.AutoToolTip = False
        Me.uxToolStripButtonDocumentos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonDocumentos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonDocumentos.Name = "uxToolStripButtonDocumentos"
        Me.uxToolStripButtonDocumentos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonDocumentos.Text = "Albaran16"
        Me.uxToolStripButtonDocumentos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonDocumentos.ToolTipText = "Documentos"
        '
        'uxToolStripButtonEventos
        '
        Me.uxToolStripButtonEventos.AutoSize = False
        Me.uxToolStripButtonEventos.AutoToolTip = False
        Me.uxToolStripButtonEventos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEventos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEventos.Name = "uxToolStripButtonEventos"
        Me.uxToolStripButtonEventos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEventos.Text = "Evento16"
        Me.uxToolStripButtonEventos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEventos.ToolTipText = "Eventos"
        '
        'ToolStripProrrogasBajas
        '
        Me.ToolStripProrrogasBajas.BackgroundImage = CType(resources.GetObject("ToolStripProrrogasBajas.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripProrrogasBajas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripProrrogasBajas.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripProrrogasBajas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripProrrogasBajas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonProrrogar, Me.uxToolStripButtonModificarBaja})
        Me.ToolStripProrrogasBajas.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStripProrrogasBajas.Location = New System.Drawing.Point(482, 0)
        Me.ToolStripProrrogasBajas.Name = "ToolStripProrrogasBajas"
        Me.ToolStripProrrogasBajas.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripProrrogasBajas.Size = New System.Drawing.Size(51, 27)
        Me.ToolStripProrrogasBajas.TabIndex = 4
        Me.ToolStripProrrogasBajas.Text = "Prórrogas / Bajas"
        '
        'uxToolStripButtonProrrogar
        '
        Me.uxToolStripButtonProrrogar.AutoSize = False
        Me.uxToolStripButtonProrrogar.AutoToolTip = False
        Me.uxToolStripButtonProrrogar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonProrrogar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonProrrogar.Name = "uxToolStripButtonProrrogar"
        Me.uxToolStripButtonProrrogar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonProrrogar.Text = "Siguiente16"
        Me.uxToolStripButtonProrrogar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonProrrogar.ToolTipText = "Prorrogar contrato"
        '
        'uxToolStripButtonModificarBaja
        '
        Me.uxToolStripButtonModificarBaja.AutoSize = False
        Me.uxToolStripButtonModificarBaja.AutoToolTip = False
        Me.uxToolStripButtonModificarBaja.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificarBaja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificarBaja.Name = "uxToolStripButtonModificarBaja"
        Me.uxToolStripButtonModificarBaja.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonModificarBaja.Text = "ModificarBaja16"
        Me.uxToolStripButtonModificarBaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonModificarBaja.ToolTipText = "Añadir / Modificar baja"
        '
        'uxToolStrpEnviosMaterial
        '
        Me.uxToolStrpEnviosMaterial.BackgroundImage = CType(resources.GetObject("uxToolStrpEnviosMaterial.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStrpEnviosMaterial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStrpEnviosMaterial.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStrpEnviosMaterial.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStrpEnviosMaterial.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonCrearOrdenEnvio, Me.uxToolStripButtonVerOrdenesEnvio, Me.uxToolStripButtonVerEnviosMaterial})
        Me.uxToolStrpEnviosMaterial.Location = New System.Drawing.Point(533, 0)
        Me.uxToolStrpEnviosMaterial.Name = "uxToolStrpEnviosMaterial"
        Me.uxToolStrpEnviosMaterial.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStrpEnviosMaterial.Size = New System.Drawing.Size(75, 27)
        Me.uxToolStrpEnviosMaterial.TabIndex = 7
        Me.uxToolStrpEnviosMaterial.Text = "Envíos de material"
        '
        'uxToolStripButtonCrearOrdenEnvio
        '
        Me.uxToolStripButtonCrearOrdenEnvio.AutoSize = False
        Me.uxToolStripButtonCrearOrdenEnvio.AutoToolTip = False
        Me.uxToolStripButtonCrearOrdenEnvio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCrearOrdenEnvio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCrearOrdenEnvio.Name = "uxToolStripButtonCrearOrdenEnvio"
        Me.uxToolStripButtonCrearOrdenEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonCrearOrdenEnvio.Text = "OrdenFabricacion16"
        Me.uxToolStripButtonCrearOrdenEnvio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonCrearOrdenEnvio.ToolTipText = "Crear orden de envío"
        '
        'uxToolStripButtonVerOrdenesEnvio
        '
        Me.uxToolStripButtonVerOrdenesEnvio.AutoSize = False
        Me.uxToolStripButtonVerOrdenesEnvio.AutoToolTip = False
        Me.uxToolStripButtonVerOrdenesEnvio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerOrdenesEnvio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerOrdenesEnvio.Name = "uxToolStripButtonVerOrdenesEnvio"
        Me.uxToolStripButtonVerOrdenesEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerOrdenesEnvio.Text = "OrdenFabricacion16"
        Me.uxToolStripButtonVerOrdenesEnvio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerOrdenesEnvio.ToolTipText = "Ver/Modificar órdenes de envío"
        '
        'uxToolStripButtonVerEnviosMaterial
        '
        Me.uxToolStripButtonVerEnviosMaterial.AutoSize = False
        Me.uxToolStripButtonVerEnviosMaterial.AutoToolTip = False
        Me.uxToolStripButtonVerEnviosMaterial.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerEnviosMaterial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerEnviosMaterial.Name = "uxToolStripButtonVerEnviosMaterial"
        Me.uxToolStripButtonVerEnviosMaterial.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerEnviosMaterial.Text = "Pedido16"
        Me.uxToolStripButtonVerEnviosMaterial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerEnviosMaterial.ToolTipText = "Ver/Modificar envíos de material"
        '
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonTarifasPeriodos, Me.uxToolStripButtonCargarExamenes})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(611, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(82, 27)
        Me.uxToolStripOtros.TabIndex = 2
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonTarifasPeriodos
        '
        Me.uxToolStripButtonTarifasPeriodos.AutoSize = False
        Me.uxToolStripButtonTarifasPeriodos.AutoToolTip = False
        Me.uxToolStripButtonTarifasPeriodos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonTarifasPeriodos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonTarifasPeriodos.Name = "uxToolStripButtonTarifasPeriodos"
        Me.uxToolStripButtonTarifasPeriodos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonTarifasPeriodos.Text = "DineroVerde16"
        Me.uxToolStripButtonTarifasPeriodos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonTarifasPeriodos.ToolTipText = "Ver/Modificar tarifas de períodos"
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxgrdContratos
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxToolStripButtonCargarExamenes
        '
        Me.uxToolStripButtonCargarExamenes.AutoSize = False
        Me.uxToolStripButtonCargarExamenes.AutoToolTip = False
        Me.uxToolStripButtonCargarExamenes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCargarExamenes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCargarExamenes.Name = "uxToolStripButtonCargarExamenes"
        Me.uxToolStripButtonCargarExamenes.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonCargarExamenes.Tag = ""
        Me.uxToolStripButtonCargarExamenes.Text = "MarcarPortapapeles16"
        Me.uxToolStripButtonCargarExamenes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonCargarExamenes.ToolTipText = "Cargar exámenes"
        '
        'ContratosFormacionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrdContratos
        Me.GroupBoxFiltros = Me.uxGroupBoxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.InformacionObservaciones.IconosLLamativos = False
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(940, 500)
        Me.Name = "ContratosFormacionForm"
        Me.NombreId = "@IdContratoFormacion"
        Me.NombreIdRegistro = "IdContratoFormacion"
        Me.NombreMostrarModoSeleccion = "DenominacionContratoFormacion"
        Me.NombreValorModoSeleccion = "IdContratoFormacion"
        Me.ProcDelete = "up_cf_ContratosFormacion_Delete"
        Me.ProcInsert = "up_cf_ContratosFormacion_Insert"
        Me.ProcSelect = "up_cf_ContratosFormacion_Select_Corto"
        Me.ProcUpdate = "up_cf_ContratosFormacion_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pizarra16"
        Me.Text = "Contratos de formación"
        Me.ToolStripContainer = Me.uxToolStripContainer
        ToolTipRow1.Control = Me.uxchkFechaComunicacionBaja
        ToolTipRow1.Texto = "Fecha de comunicación de baja o fin de contrato"
        ToolTipRow2.Control = Me.uxchkContratoActivoEnTrimestre
        ToolTipRow2.Texto = "Contratos cuya fecha de fin o baja sea posterior al trimestre indicado"
        ToolTipRow3.Control = Nothing
        ToolTipRow3.Texto = "Contrato activo hasta hace dos meses"
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        CType(Me.uxgrdContratos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBoxFiltros.ResumeLayout(False)
        Me.uxGroupBoxFiltros.PerformLayout()
        CType(Me.uxNumericUpDownContratoActivoEnTrimestre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripContactos.ResumeLayout(False)
        Me.uxToolStripContactos.PerformLayout()
        Me.uxToolStripSeguimientoYControl.ResumeLayout(False)
        Me.uxToolStripSeguimientoYControl.PerformLayout()
        Me.uxToolStripMatrizArchivos.ResumeLayout(False)
        Me.uxToolStripMatrizArchivos.PerformLayout()
        Me.uxToolStripDocumentosEventos.ResumeLayout(False)
        Me.uxToolStripDocumentosEventos.PerformLayout()
        Me.ToolStripProrrogasBajas.ResumeLayout(False)
        Me.ToolStripProrrogasBajas.PerformLayout()
        Me.uxToolStrpEnviosMaterial.ResumeLayout(False)
        Me.uxToolStrpEnviosMaterial.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
