Partial Class AvisosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20
    
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    
        components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AvisosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdAvisos = New System.Windows.Forms.DataGridView
        Me.uxColumnIdTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoEnvioImagen = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnTipoAviso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnActivo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnActivoImagen = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnIdTipoAccesoAviso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoAccesoAvisoImagen = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnTieneArchivosAdjuntos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTieneArchivosAdjuntosImagen = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnProgramacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDestinatarios = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaRemitente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaUltimaEjecucionOk = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAviso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoEjecucion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRequiereParametros = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxLeyenda = New System.Windows.Forms.GroupBox
        Me.uxgbxLeyendaTipoEnvio = New System.Windows.Forms.GroupBox
        Me.uxlblAvisoPorFax = New System.Windows.Forms.Label
        Me.uxlblAvisoPorFaxImagen = New System.Windows.Forms.Label
        Me.uxlblAvisoPorSms = New System.Windows.Forms.Label
        Me.uxlblAvisoPorMail = New System.Windows.Forms.Label
        Me.uxlblAvisoPorSmsImagen = New System.Windows.Forms.Label
        Me.uxlblAvisoPorMailImagen = New System.Windows.Forms.Label
        Me.uxgbxLeyendaNoVisible = New System.Windows.Forms.GroupBox
        Me.uxlblNoVisibleColor = New System.Windows.Forms.Label
        Me.uxlblNoVisible = New System.Windows.Forms.Label
        Me.uxgbxLeyendaBloqueado = New System.Windows.Forms.GroupBox
        Me.uxlblAvisoBloqueado = New System.Windows.Forms.Label
        Me.uxlblAvisoNoBloqueado = New System.Windows.Forms.Label
        Me.uxlblAvisoBloqueadoImagen = New System.Windows.Forms.Label
        Me.uxlblAvisoNoBloqueadoImagen = New System.Windows.Forms.Label
        Me.uxgbxLeyendaAdjuntos = New System.Windows.Forms.GroupBox
        Me.uxlblAvisoSinAdjuntos = New System.Windows.Forms.Label
        Me.uxlblAvisoConAdjuntos = New System.Windows.Forms.Label
        Me.uxlblAvisoSinAdjuntosImagen = New System.Windows.Forms.Label
        Me.uxlblAvisoConAdjuntosImagen = New System.Windows.Forms.Label
        Me.uxgbxLeyendaActivo = New System.Windows.Forms.GroupBox
        Me.uxlblAvisoDesactivado = New System.Windows.Forms.Label
        Me.uxlblAvisoActivo = New System.Windows.Forms.Label
        Me.uxlblAvisoDesactivadoImagen = New System.Windows.Forms.Label
        Me.uxlblAvisoActivoImagen = New System.Windows.Forms.Label
        Me.uxgbxLeyendaEjecucion = New System.Windows.Forms.GroupBox
        Me.uxlblEjecucionPorEvento = New System.Windows.Forms.Label
        Me.uxlblEjecucionPeriodica = New System.Windows.Forms.Label
        Me.uxlblEjecucionPorEventoColor = New System.Windows.Forms.Label
        Me.uxlblEjecucionPeriodicaColor = New System.Windows.Forms.Label
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltActivoDesdeHasta = New Recursos.FiltroDateDesdeHasta
        Me.uxfltIdProveedorServicio = New Recursos.FiltroCombo
        Me.uxfltRemitentes = New Recursos.FiltroCombo
        Me.uxfltIdTipoAviso = New Recursos.FiltroCombo
        Me.uxfltDescripcionEvento = New Recursos.FiltroText
        Me.uxfltIdTipoEjecucion = New Recursos.FiltroCombo
        Me.uxfltObservacionesListaDestinatarios = New Recursos.FiltroText
        Me.uxfltListaCCO = New Recursos.FiltroText
        Me.uxfltListaCC = New Recursos.FiltroText
        Me.uxfltListaDestinatarios = New Recursos.FiltroText
        Me.uxfltTexto = New Recursos.FiltroText
        Me.uxfltCadenaIdsTipoEnvio = New Recursos.FiltroList
        Me.uxfltAsunto = New Recursos.FiltroText
        Me.uxfltNombreDescripcion = New Recursos.FiltroText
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
        Me.uxToolStripArchivosAdjuntos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonArchivosAdjuntos = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonEnviarAvisosSeleccionados = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonActivarDesactivar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonRegistroAvisos = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonOrdenEnvio = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonOrigenesEnvioAviso = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxLeyenda.SuspendLayout()
        Me.uxgbxLeyendaTipoEnvio.SuspendLayout()
        Me.uxgbxLeyendaNoVisible.SuspendLayout()
        Me.uxgbxLeyendaBloqueado.SuspendLayout()
        Me.uxgbxLeyendaAdjuntos.SuspendLayout()
        Me.uxgbxLeyendaActivo.SuspendLayout()
        Me.uxgbxLeyendaEjecucion.SuspendLayout()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripArchivosAdjuntos.SuspendLayout()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdAvisos)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxLeyenda)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripArchivosAdjuntos)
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
        'uxgrdAvisos
        '
        Me.uxgrdAvisos.AllowUserToAddRows = False
        Me.uxgrdAvisos.AllowUserToDeleteRows = False
        Me.uxgrdAvisos.AllowUserToResizeRows = False
        Me.uxgrdAvisos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdAvisos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdAvisos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdAvisos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdAvisos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTipoEnvio, Me.uxColumnTipoEnvioImagen, Me.uxColumnTipoAviso, Me.uxColumnNombre, Me.uxColumnActivo, Me.uxColumnActivoImagen, Me.uxColumnIdTipoAccesoAviso, Me.uxColumnIdTipoAccesoAvisoImagen, Me.uxColumnTieneArchivosAdjuntos, Me.uxColumnTieneArchivosAdjuntosImagen, Me.uxColumnProgramacion, Me.uxColumnDestinatarios, Me.uxColumnCuentaRemitente, Me.uxColumnFechaUltimaEjecucionOk, Me.uxColumnIdAviso, Me.uxColumnIdTipoEjecucion, Me.uxColumnRequiereParametros})
        Me.uxgrdAvisos.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdAvisos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdAvisos.Location = New System.Drawing.Point(3, 155)
        Me.uxgrdAvisos.Name = "uxgrdAvisos"
        Me.uxgrdAvisos.ReadOnly = True
        Me.uxgrdAvisos.Size = New System.Drawing.Size(1006, 435)
        Me.uxgrdAvisos.TabIndex = 1
        '
        'uxColumnIdTipoEnvio
        '
        Me.uxColumnIdTipoEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoEnvio.DataPropertyName = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.HeaderText = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.Name = "uxColumnIdTipoEnvio"
        Me.uxColumnIdTipoEnvio.ReadOnly = True
        Me.uxColumnIdTipoEnvio.Visible = False
        '
        'uxColumnTipoEnvioImagen
        '
        Me.uxColumnTipoEnvioImagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoEnvioImagen.HeaderText = "T. envío"
        Me.uxColumnTipoEnvioImagen.Name = "uxColumnTipoEnvioImagen"
        Me.uxColumnTipoEnvioImagen.ReadOnly = True
        Me.uxColumnTipoEnvioImagen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnTipoEnvioImagen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnTipoEnvioImagen.Width = 80
        '
        'uxColumnTipoAviso
        '
        Me.uxColumnTipoAviso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoAviso.DataPropertyName = "TipoAviso"
        Me.uxColumnTipoAviso.HeaderText = "T. aviso"
        Me.uxColumnTipoAviso.Name = "uxColumnTipoAviso"
        Me.uxColumnTipoAviso.ReadOnly = True
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 175
        '
        'uxColumnActivo
        '
        Me.uxColumnActivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnActivo.DataPropertyName = "Activo"
        Me.uxColumnActivo.HeaderText = "Activo"
        Me.uxColumnActivo.Name = "uxColumnActivo"
        Me.uxColumnActivo.ReadOnly = True
        Me.uxColumnActivo.Visible = False
        '
        'uxColumnActivoImagen
        '
        Me.uxColumnActivoImagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnActivoImagen.HeaderText = "Activo"
        Me.uxColumnActivoImagen.Name = "uxColumnActivoImagen"
        Me.uxColumnActivoImagen.ReadOnly = True
        Me.uxColumnActivoImagen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnActivoImagen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnActivoImagen.Width = 42
        '
        'uxColumnIdTipoAccesoAviso
        '
        Me.uxColumnIdTipoAccesoAviso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoAccesoAviso.DataPropertyName = "IdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.HeaderText = "IdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.Name = "uxColumnIdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.ReadOnly = True
        Me.uxColumnIdTipoAccesoAviso.Visible = False
        '
        'uxColumnIdTipoAccesoAvisoImagen
        '
        Me.uxColumnIdTipoAccesoAvisoImagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoAccesoAvisoImagen.HeaderText = "Bloqueado"
        Me.uxColumnIdTipoAccesoAvisoImagen.Name = "uxColumnIdTipoAccesoAvisoImagen"
        Me.uxColumnIdTipoAccesoAvisoImagen.ReadOnly = True
        Me.uxColumnIdTipoAccesoAvisoImagen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIdTipoAccesoAvisoImagen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnIdTipoAccesoAvisoImagen.Width = 62
        '
        'uxColumnTieneArchivosAdjuntos
        '
        Me.uxColumnTieneArchivosAdjuntos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTieneArchivosAdjuntos.DataPropertyName = "TieneArchivosAdjuntos"
        Me.uxColumnTieneArchivosAdjuntos.HeaderText = "Adjuntos"
        Me.uxColumnTieneArchivosAdjuntos.Name = "uxColumnTieneArchivosAdjuntos"
        Me.uxColumnTieneArchivosAdjuntos.ReadOnly = True
        Me.uxColumnTieneArchivosAdjuntos.Visible = False
        '
        'uxColumnTieneArchivosAdjuntosImagen
        '
        Me.uxColumnTieneArchivosAdjuntosImagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = "System.Drawing.Bitmap"
        Me.uxColumnTieneArchivosAdjuntosImagen.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnTieneArchivosAdjuntosImagen.HeaderText = "Adjuntos"
        Me.uxColumnTieneArchivosAdjuntosImagen.Name = "uxColumnTieneArchivosAdjuntosImagen"
        Me.uxColumnTieneArchivosAdjuntosImagen.ReadOnly = True
        Me.uxColumnTieneArchivosAdjuntosImagen.Width = 54
        '
        'uxColumnProgramacion
        '
        Me.uxColumnProgramacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnProgramacion.DataPropertyName = "Programacion"
        Me.uxColumnProgramacion.HeaderText = "Ejecución"
        Me.uxColumnProgramacion.Name = "uxColumnProgramacion"
        Me.uxColumnProgramacion.ReadOnly = True
        Me.uxColumnProgramacion.Width = 250
        '
        'uxColumnDestinatarios
        '
        Me.uxColumnDestinatarios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDestinatarios.DataPropertyName = "Destinatarios"
        Me.uxColumnDestinatarios.HeaderText = "Destinatarios"
        Me.uxColumnDestinatarios.Name = "uxColumnDestinatarios"
        Me.uxColumnDestinatarios.ReadOnly = True
        Me.uxColumnDestinatarios.Width = 190
        '
        'uxColumnCuentaRemitente
        '
        Me.uxColumnCuentaRemitente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCuentaRemitente.DataPropertyName = "CuentaRemitente"
        Me.uxColumnCuentaRemitente.HeaderText = "Remitente"
        Me.uxColumnCuentaRemitente.Name = "uxColumnCuentaRemitente"
        Me.uxColumnCuentaRemitente.ReadOnly = True
        Me.uxColumnCuentaRemitente.Width = 150
        '
        'uxColumnFechaUltimaEjecucionOk
        '
        Me.uxColumnFechaUltimaEjecucionOk.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaUltimaEjecucionOk.DataPropertyName = "FechaUltimaEjecucionOk"
        DataGridViewCellStyle2.Format = "G"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFechaUltimaEjecucionOk.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaUltimaEjecucionOk.HeaderText = "Última ejec. ok"
        Me.uxColumnFechaUltimaEjecucionOk.Name = "uxColumnFechaUltimaEjecucionOk"
        Me.uxColumnFechaUltimaEjecucionOk.ReadOnly = True
        Me.uxColumnFechaUltimaEjecucionOk.Width = 130
        '
        'uxColumnIdAviso
        '
        Me.uxColumnIdAviso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdAviso.DataPropertyName = "IdAviso"
        Me.uxColumnIdAviso.HeaderText = "IdAviso"
        Me.uxColumnIdAviso.Name = "uxColumnIdAviso"
        Me.uxColumnIdAviso.ReadOnly = True
        Me.uxColumnIdAviso.Visible = False
        '
        'uxColumnIdTipoEjecucion
        '
        Me.uxColumnIdTipoEjecucion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoEjecucion.DataPropertyName = "IdTipoEjecucion"
        Me.uxColumnIdTipoEjecucion.HeaderText = "IdTipoEjecucion"
        Me.uxColumnIdTipoEjecucion.Name = "uxColumnIdTipoEjecucion"
        Me.uxColumnIdTipoEjecucion.ReadOnly = True
        Me.uxColumnIdTipoEjecucion.Visible = False
        '
        'uxColumnRequiereParametros
        '
        Me.uxColumnRequiereParametros.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRequiereParametros.DataPropertyName = "RequiereParametros"
        Me.uxColumnRequiereParametros.HeaderText = "Requiere parámetros"
        Me.uxColumnRequiereParametros.Name = "uxColumnRequiereParametros"
        Me.uxColumnRequiereParametros.ReadOnly = True
        Me.uxColumnRequiereParametros.Visible = False
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrdAvisos
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxLeyenda
        '
        Me.uxgbxLeyenda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyenda.Controls.Add(Me.uxgbxLeyendaTipoEnvio)
        Me.uxgbxLeyenda.Controls.Add(Me.uxgbxLeyendaNoVisible)
        Me.uxgbxLeyenda.Controls.Add(Me.uxgbxLeyendaBloqueado)
        Me.uxgbxLeyenda.Controls.Add(Me.uxgbxLeyendaAdjuntos)
        Me.uxgbxLeyenda.Controls.Add(Me.uxgbxLeyendaActivo)
        Me.uxgbxLeyenda.Controls.Add(Me.uxgbxLeyendaEjecucion)
        Me.uxgbxLeyenda.Location = New System.Drawing.Point(3, 587)
        Me.uxgbxLeyenda.Name = "uxgbxLeyenda"
        Me.uxgbxLeyenda.Size = New System.Drawing.Size(1006, 89)
        Me.uxgbxLeyenda.TabIndex = 6
        Me.uxgbxLeyenda.TabStop = False
        '
        'uxgbxLeyendaTipoEnvio
        '
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorFax)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorFaxImagen)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorSms)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorMail)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorSmsImagen)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorMailImagen)
        Me.uxgbxLeyendaTipoEnvio.Location = New System.Drawing.Point(701, 9)
        Me.uxgbxLeyendaTipoEnvio.Name = "uxgbxLeyendaTipoEnvio"
        Me.uxgbxLeyendaTipoEnvio.Size = New System.Drawing.Size(137, 74)
        Me.uxgbxLeyendaTipoEnvio.TabIndex = 12
        Me.uxgbxLeyendaTipoEnvio.TabStop = False
        Me.uxgbxLeyendaTipoEnvio.Text = "Leyenda col. ""T. envío"""
        '
        'uxlblAvisoPorFax
        '
        Me.uxlblAvisoPorFax.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uxlblAvisoPorFax.AutoSize = True
        Me.uxlblAvisoPorFax.Location = New System.Drawing.Point(34, 53)
        Me.uxlblAvisoPorFax.Name = "uxlblAvisoPorFax"
        Me.uxlblAvisoPorFax.Size = New System.Drawing.Size(71, 13)
        Me.uxlblAvisoPorFax.TabIndex = 6
        Me.uxlblAvisoPorFax.Text = "Envío por fax"
        Me.uxlblAvisoPorFax.Visible = False
        '
        'uxlblAvisoPorFaxImagen
        '
        Me.uxlblAvisoPorFaxImagen.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uxlblAvisoPorFaxImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoPorFaxImagen.Location = New System.Drawing.Point(8, 48)
        Me.uxlblAvisoPorFaxImagen.Name = "uxlblAvisoPorFaxImagen"
        Me.uxlblAvisoPorFaxImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAvisoPorFaxImagen.TabIndex = 5
        Me.uxlblAvisoPorFaxImagen.Tag = "Fax16"
        Me.uxlblAvisoPorFaxImagen.Visible = False
        '
        'uxlblAvisoPorSms
        '
        Me.uxlblAvisoPorSms.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uxlblAvisoPorSms.AutoSize = True
        Me.uxlblAvisoPorSms.Location = New System.Drawing.Point(34, 42)
        Me.uxlblAvisoPorSms.Name = "uxlblAvisoPorSms"
        Me.uxlblAvisoPorSms.Size = New System.Drawing.Size(75, 13)
        Me.uxlblAvisoPorSms.TabIndex = 4
        Me.uxlblAvisoPorSms.Text = "Envío por SMS"
        '
        'uxlblAvisoPorMail
        '
        Me.uxlblAvisoPorMail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uxlblAvisoPorMail.AutoSize = True
        Me.uxlblAvisoPorMail.Location = New System.Drawing.Point(34, 22)
        Me.uxlblAvisoPorMail.Name = "uxlblAvisoPorMail"
        Me.uxlblAvisoPorMail.Size = New System.Drawing.Size(79, 13)
        Me.uxlblAvisoPorMail.TabIndex = 3
        Me.uxlblAvisoPorMail.Text = "Envío por email"
        '
        'uxlblAvisoPorSmsImagen
        '
        Me.uxlblAvisoPorSmsImagen.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uxlblAvisoPorSmsImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoPorSmsImagen.Location = New System.Drawing.Point(8, 37)
        Me.uxlblAvisoPorSmsImagen.Name = "uxlblAvisoPorSmsImagen"
        Me.uxlblAvisoPorSmsImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAvisoPorSmsImagen.TabIndex = 1
        Me.uxlblAvisoPorSmsImagen.Tag = "TelefonoMovil16"
        '
        'uxlblAvisoPorMailImagen
        '
        Me.uxlblAvisoPorMailImagen.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.uxlblAvisoPorMailImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoPorMailImagen.Location = New System.Drawing.Point(8, 17)
        Me.uxlblAvisoPorMailImagen.Name = "uxlblAvisoPorMailImagen"
        Me.uxlblAvisoPorMailImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAvisoPorMailImagen.TabIndex = 0
        Me.uxlblAvisoPorMailImagen.Tag = "Sobre16"
        '
        'uxgbxLeyendaNoVisible
        '
        Me.uxgbxLeyendaNoVisible.Controls.Add(Me.uxlblNoVisibleColor)
        Me.uxgbxLeyendaNoVisible.Controls.Add(Me.uxlblNoVisible)
        Me.uxgbxLeyendaNoVisible.Location = New System.Drawing.Point(844, 9)
        Me.uxgbxLeyendaNoVisible.Name = "uxgbxLeyendaNoVisible"
        Me.uxgbxLeyendaNoVisible.Size = New System.Drawing.Size(156, 74)
        Me.uxgbxLeyendaNoVisible.TabIndex = 9
        Me.uxgbxLeyendaNoVisible.TabStop = False
        Me.uxgbxLeyendaNoVisible.Visible = False
        '
        'uxlblNoVisibleColor
        '
        Me.uxlblNoVisibleColor.AutoSize = True
        Me.uxlblNoVisibleColor.BackColor = System.Drawing.Color.White
        Me.uxlblNoVisibleColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblNoVisibleColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.uxlblNoVisibleColor.ForeColor = System.Drawing.Color.DimGray
        Me.uxlblNoVisibleColor.Location = New System.Drawing.Point(6, 34)
        Me.uxlblNoVisibleColor.Name = "uxlblNoVisibleColor"
        Me.uxlblNoVisibleColor.Size = New System.Drawing.Size(39, 15)
        Me.uxlblNoVisibleColor.TabIndex = 6
        Me.uxlblNoVisibleColor.Text = "Abcde"
        '
        'uxlblNoVisible
        '
        Me.uxlblNoVisible.BackColor = System.Drawing.Color.Transparent
        Me.uxlblNoVisible.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblNoVisible.ForeColor = System.Drawing.Color.DimGray
        Me.uxlblNoVisible.Location = New System.Drawing.Point(51, 19)
        Me.uxlblNoVisible.Name = "uxlblNoVisible"
        Me.uxlblNoVisible.Size = New System.Drawing.Size(87, 47)
        Me.uxlblNoVisible.TabIndex = 5
        Me.uxlblNoVisible.Text = "Aviso no visible (sólo se ve desde código)"
        '
        'uxgbxLeyendaBloqueado
        '
        Me.uxgbxLeyendaBloqueado.Controls.Add(Me.uxlblAvisoBloqueado)
        Me.uxgbxLeyendaBloqueado.Controls.Add(Me.uxlblAvisoNoBloqueado)
        Me.uxgbxLeyendaBloqueado.Controls.Add(Me.uxlblAvisoBloqueadoImagen)
        Me.uxgbxLeyendaBloqueado.Controls.Add(Me.uxlblAvisoNoBloqueadoImagen)
        Me.uxgbxLeyendaBloqueado.Location = New System.Drawing.Point(323, 9)
        Me.uxgbxLeyendaBloqueado.Name = "uxgbxLeyendaBloqueado"
        Me.uxgbxLeyendaBloqueado.Size = New System.Drawing.Size(187, 74)
        Me.uxgbxLeyendaBloqueado.TabIndex = 8
        Me.uxgbxLeyendaBloqueado.TabStop = False
        Me.uxgbxLeyendaBloqueado.Text = "Leyenda columna ""Bloqueado"""
        '
        'uxlblAvisoBloqueado
        '
        Me.uxlblAvisoBloqueado.AutoSize = True
        Me.uxlblAvisoBloqueado.Location = New System.Drawing.Point(32, 42)
        Me.uxlblAvisoBloqueado.Name = "uxlblAvisoBloqueado"
        Me.uxlblAvisoBloqueado.Size = New System.Drawing.Size(152, 13)
        Me.uxlblAvisoBloqueado.TabIndex = 4
        Me.uxlblAvisoBloqueado.Text = "Aviso bloqueado (sólo lectura)"
        '
        'uxlblAvisoNoBloqueado
        '
        Me.uxlblAvisoNoBloqueado.AutoSize = True
        Me.uxlblAvisoNoBloqueado.Location = New System.Drawing.Point(32, 22)
        Me.uxlblAvisoNoBloqueado.Name = "uxlblAvisoNoBloqueado"
        Me.uxlblAvisoNoBloqueado.Size = New System.Drawing.Size(150, 13)
        Me.uxlblAvisoNoBloqueado.TabIndex = 3
        Me.uxlblAvisoNoBloqueado.Text = "Aviso no bloqueado (editable)"
        '
        'uxlblAvisoBloqueadoImagen
        '
        Me.uxlblAvisoBloqueadoImagen.BackColor = System.Drawing.Color.Transparent
        Me.uxlblAvisoBloqueadoImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoBloqueadoImagen.Location = New System.Drawing.Point(8, 35)
        Me.uxlblAvisoBloqueadoImagen.Name = "uxlblAvisoBloqueadoImagen"
        Me.uxlblAvisoBloqueadoImagen.Size = New System.Drawing.Size(18, 20)
        Me.uxlblAvisoBloqueadoImagen.TabIndex = 1
        Me.uxlblAvisoBloqueadoImagen.Tag = "CandadoCerradoNaranja16"
        '
        'uxlblAvisoNoBloqueadoImagen
        '
        Me.uxlblAvisoNoBloqueadoImagen.BackColor = System.Drawing.Color.Transparent
        Me.uxlblAvisoNoBloqueadoImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoNoBloqueadoImagen.Location = New System.Drawing.Point(8, 15)
        Me.uxlblAvisoNoBloqueadoImagen.Name = "uxlblAvisoNoBloqueadoImagen"
        Me.uxlblAvisoNoBloqueadoImagen.Size = New System.Drawing.Size(18, 20)
        Me.uxlblAvisoNoBloqueadoImagen.TabIndex = 0
        Me.uxlblAvisoNoBloqueadoImagen.Tag = "CandadoAbiertoAmarillo16"
        '
        'uxgbxLeyendaAdjuntos
        '
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAvisoSinAdjuntos)
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAvisoConAdjuntos)
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAvisoSinAdjuntosImagen)
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAvisoConAdjuntosImagen)
        Me.uxgbxLeyendaAdjuntos.Location = New System.Drawing.Point(516, 9)
        Me.uxgbxLeyendaAdjuntos.Name = "uxgbxLeyendaAdjuntos"
        Me.uxgbxLeyendaAdjuntos.Size = New System.Drawing.Size(179, 74)
        Me.uxgbxLeyendaAdjuntos.TabIndex = 7
        Me.uxgbxLeyendaAdjuntos.TabStop = False
        Me.uxgbxLeyendaAdjuntos.Text = "Leyenda columna ""Adjuntos"""
        '
        'uxlblAvisoSinAdjuntos
        '
        Me.uxlblAvisoSinAdjuntos.AutoSize = True
        Me.uxlblAvisoSinAdjuntos.Location = New System.Drawing.Point(32, 42)
        Me.uxlblAvisoSinAdjuntos.Name = "uxlblAvisoSinAdjuntos"
        Me.uxlblAvisoSinAdjuntos.Size = New System.Drawing.Size(137, 13)
        Me.uxlblAvisoSinAdjuntos.TabIndex = 4
        Me.uxlblAvisoSinAdjuntos.Text = "Aviso sin archivos adjuntos"
        '
        'uxlblAvisoConAdjuntos
        '
        Me.uxlblAvisoConAdjuntos.AutoSize = True
        Me.uxlblAvisoConAdjuntos.Location = New System.Drawing.Point(32, 22)
        Me.uxlblAvisoConAdjuntos.Name = "uxlblAvisoConAdjuntos"
        Me.uxlblAvisoConAdjuntos.Size = New System.Drawing.Size(141, 13)
        Me.uxlblAvisoConAdjuntos.TabIndex = 3
        Me.uxlblAvisoConAdjuntos.Text = "Aviso con archivos adjuntos"
        '
        'uxlblAvisoSinAdjuntosImagen
        '
        Me.uxlblAvisoSinAdjuntosImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoSinAdjuntosImagen.Location = New System.Drawing.Point(8, 37)
        Me.uxlblAvisoSinAdjuntosImagen.Name = "uxlblAvisoSinAdjuntosImagen"
        Me.uxlblAvisoSinAdjuntosImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAvisoSinAdjuntosImagen.TabIndex = 1
        Me.uxlblAvisoSinAdjuntosImagen.Tag = "AdjuntarGris16"
        '
        'uxlblAvisoConAdjuntosImagen
        '
        Me.uxlblAvisoConAdjuntosImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoConAdjuntosImagen.Location = New System.Drawing.Point(8, 17)
        Me.uxlblAvisoConAdjuntosImagen.Name = "uxlblAvisoConAdjuntosImagen"
        Me.uxlblAvisoConAdjuntosImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAvisoConAdjuntosImagen.TabIndex = 0
        Me.uxlblAvisoConAdjuntosImagen.Tag = "Adjuntar16"
        '
        'uxgbxLeyendaActivo
        '
        Me.uxgbxLeyendaActivo.Controls.Add(Me.uxlblAvisoDesactivado)
        Me.uxgbxLeyendaActivo.Controls.Add(Me.uxlblAvisoActivo)
        Me.uxgbxLeyendaActivo.Controls.Add(Me.uxlblAvisoDesactivadoImagen)
        Me.uxgbxLeyendaActivo.Controls.Add(Me.uxlblAvisoActivoImagen)
        Me.uxgbxLeyendaActivo.Location = New System.Drawing.Point(172, 9)
        Me.uxgbxLeyendaActivo.Name = "uxgbxLeyendaActivo"
        Me.uxgbxLeyendaActivo.Size = New System.Drawing.Size(145, 74)
        Me.uxgbxLeyendaActivo.TabIndex = 6
        Me.uxgbxLeyendaActivo.TabStop = False
        Me.uxgbxLeyendaActivo.Text = "Leyenda columna ""Activo"""
        '
        'uxlblAvisoDesactivado
        '
        Me.uxlblAvisoDesactivado.AutoSize = True
        Me.uxlblAvisoDesactivado.Location = New System.Drawing.Point(32, 42)
        Me.uxlblAvisoDesactivado.Name = "uxlblAvisoDesactivado"
        Me.uxlblAvisoDesactivado.Size = New System.Drawing.Size(94, 13)
        Me.uxlblAvisoDesactivado.TabIndex = 4
        Me.uxlblAvisoDesactivado.Text = "Aviso desactivado"
        '
        'uxlblAvisoActivo
        '
        Me.uxlblAvisoActivo.AutoSize = True
        Me.uxlblAvisoActivo.Location = New System.Drawing.Point(32, 22)
        Me.uxlblAvisoActivo.Name = "uxlblAvisoActivo"
        Me.uxlblAvisoActivo.Size = New System.Drawing.Size(65, 13)
        Me.uxlblAvisoActivo.TabIndex = 3
        Me.uxlblAvisoActivo.Text = "Aviso activo"
        '
        'uxlblAvisoDesactivadoImagen
        '
        Me.uxlblAvisoDesactivadoImagen.BackColor = System.Drawing.Color.Transparent
        Me.uxlblAvisoDesactivadoImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoDesactivadoImagen.Location = New System.Drawing.Point(8, 35)
        Me.uxlblAvisoDesactivadoImagen.Name = "uxlblAvisoDesactivadoImagen"
        Me.uxlblAvisoDesactivadoImagen.Size = New System.Drawing.Size(18, 20)
        Me.uxlblAvisoDesactivadoImagen.TabIndex = 1
        Me.uxlblAvisoDesactivadoImagen.Tag = "PuntoRojo16"
        '
        'uxlblAvisoActivoImagen
        '
        Me.uxlblAvisoActivoImagen.BackColor = System.Drawing.Color.Transparent
        Me.uxlblAvisoActivoImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoActivoImagen.Location = New System.Drawing.Point(8, 15)
        Me.uxlblAvisoActivoImagen.Name = "uxlblAvisoActivoImagen"
        Me.uxlblAvisoActivoImagen.Size = New System.Drawing.Size(18, 20)
        Me.uxlblAvisoActivoImagen.TabIndex = 0
        Me.uxlblAvisoActivoImagen.Tag = "PuntoVerde16"
        '
        'uxgbxLeyendaEjecucion
        '
        Me.uxgbxLeyendaEjecucion.Controls.Add(Me.uxlblEjecucionPorEvento)
        Me.uxgbxLeyendaEjecucion.Controls.Add(Me.uxlblEjecucionPeriodica)
        Me.uxgbxLeyendaEjecucion.Controls.Add(Me.uxlblEjecucionPorEventoColor)
        Me.uxgbxLeyendaEjecucion.Controls.Add(Me.uxlblEjecucionPeriodicaColor)
        Me.uxgbxLeyendaEjecucion.Location = New System.Drawing.Point(6, 9)
        Me.uxgbxLeyendaEjecucion.Name = "uxgbxLeyendaEjecucion"
        Me.uxgbxLeyendaEjecucion.Size = New System.Drawing.Size(160, 74)
        Me.uxgbxLeyendaEjecucion.TabIndex = 3
        Me.uxgbxLeyendaEjecucion.TabStop = False
        Me.uxgbxLeyendaEjecucion.Text = "Leyenda columna ""Ejecución"""
        '
        'uxlblEjecucionPorEvento
        '
        Me.uxlblEjecucionPorEvento.AutoSize = True
        Me.uxlblEjecucionPorEvento.Location = New System.Drawing.Point(39, 42)
        Me.uxlblEjecucionPorEvento.Name = "uxlblEjecucionPorEvento"
        Me.uxlblEjecucionPorEvento.Size = New System.Drawing.Size(108, 13)
        Me.uxlblEjecucionPorEvento.TabIndex = 4
        Me.uxlblEjecucionPorEvento.Text = "Ejecución por evento"
        '
        'uxlblEjecucionPeriodica
        '
        Me.uxlblEjecucionPeriodica.AutoSize = True
        Me.uxlblEjecucionPeriodica.Location = New System.Drawing.Point(39, 22)
        Me.uxlblEjecucionPeriodica.Name = "uxlblEjecucionPeriodica"
        Me.uxlblEjecucionPeriodica.Size = New System.Drawing.Size(98, 13)
        Me.uxlblEjecucionPeriodica.TabIndex = 3
        Me.uxlblEjecucionPeriodica.Text = "Ejecución periódica"
        '
        'uxlblEjecucionPorEventoColor
        '
        Me.uxlblEjecucionPorEventoColor.BackColor = System.Drawing.Color.LemonChiffon
        Me.uxlblEjecucionPorEventoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblEjecucionPorEventoColor.Location = New System.Drawing.Point(8, 41)
        Me.uxlblEjecucionPorEventoColor.Name = "uxlblEjecucionPorEventoColor"
        Me.uxlblEjecucionPorEventoColor.Size = New System.Drawing.Size(25, 15)
        Me.uxlblEjecucionPorEventoColor.TabIndex = 1
        '
        'uxlblEjecucionPeriodicaColor
        '
        Me.uxlblEjecucionPeriodicaColor.BackColor = System.Drawing.Color.LightCyan
        Me.uxlblEjecucionPeriodicaColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblEjecucionPeriodicaColor.Location = New System.Drawing.Point(8, 21)
        Me.uxlblEjecucionPeriodicaColor.Name = "uxlblEjecucionPeriodicaColor"
        Me.uxlblEjecucionPeriodicaColor.Size = New System.Drawing.Size(25, 15)
        Me.uxlblEjecucionPeriodicaColor.TabIndex = 0
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltActivoDesdeHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdProveedorServicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltRemitentes)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoAviso)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcionEvento)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoEjecucion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltObservacionesListaDestinatarios)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltListaCCO)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltListaCC)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltListaDestinatarios)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTexto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCadenaIdsTipoEnvio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAsunto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombreDescripcion)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 146)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltActivoDesdeHasta
        '
        Me.uxfltActivoDesdeHasta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltActivoDesdeHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltActivoDesdeHasta.CheckBox.AutoSize = True
        Me.uxfltActivoDesdeHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltActivoDesdeHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltActivoDesdeHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltActivoDesdeHasta.CheckBox.Size = New System.Drawing.Size(56, 17)
        Me.uxfltActivoDesdeHasta.CheckBox.TabIndex = 0
        Me.uxfltActivoDesdeHasta.CheckBox.Text = "Activo"
        Me.uxfltActivoDesdeHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltActivoDesdeHasta.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltActivoDesdeHasta.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltActivoDesdeHasta.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.MesActual
        Me.uxfltActivoDesdeHasta.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.MesActual
        Me.uxfltActivoDesdeHasta.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltActivoDesdeHasta.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltActivoDesdeHasta.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltActivoDesdeHasta.Location = New System.Drawing.Point(624, 41)
        Me.uxfltActivoDesdeHasta.MargenPanelControles = 20
        Me.uxfltActivoDesdeHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltActivoDesdeHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltActivoDesdeHasta.Name = "uxfltActivoDesdeHasta"
        Me.uxfltActivoDesdeHasta.NombreParametroDesde = "@ActivoDesde"
        Me.uxfltActivoDesdeHasta.NombreParametroHasta = "@ActivoHasta"
        Me.uxfltActivoDesdeHasta.ShowCheckBoxDesde = False
        Me.uxfltActivoDesdeHasta.ShowCheckBoxHasta = False
        Me.uxfltActivoDesdeHasta.Size = New System.Drawing.Size(323, 24)
        Me.uxfltActivoDesdeHasta.TabIndex = 10
        '
        'uxfltIdProveedorServicio
        '
        Me.uxfltIdProveedorServicio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltIdProveedorServicio.AutoCargarDatos = True
        Me.uxfltIdProveedorServicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdProveedorServicio.CheckBox.AutoSize = True
        Me.uxfltIdProveedorServicio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdProveedorServicio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltIdProveedorServicio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltIdProveedorServicio.CheckBox.Size = New System.Drawing.Size(121, 17)
        Me.uxfltIdProveedorServicio.CheckBox.TabIndex = 0
        Me.uxfltIdProveedorServicio.CheckBox.Text = "Proveedor del serv."
        Me.uxfltIdProveedorServicio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltIdProveedorServicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltIdProveedorServicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltIdProveedorServicio.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltIdProveedorServicio.Location = New System.Drawing.Point(624, 65)
        Me.uxfltIdProveedorServicio.MargenPanelControles = 20
        Me.uxfltIdProveedorServicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIdProveedorServicio.MiembroMostrar = "Nombre"
        Me.uxfltIdProveedorServicio.MiembroValor = "IdProveedorServicio"
        Me.uxfltIdProveedorServicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIdProveedorServicio.Name = "uxfltIdProveedorServicio"
        Me.uxfltIdProveedorServicio.NombreParametro = "@IdProveedorServicio"
        Me.uxfltIdProveedorServicio.ProcSelect = "up_av_ProveedoresServicios_Select"
        Me.uxfltIdProveedorServicio.SeleccionarSiempre = True
        Me.uxfltIdProveedorServicio.Size = New System.Drawing.Size(312, 24)
        Me.uxfltIdProveedorServicio.TabIndex = 11
        '
        'uxfltRemitentes
        '
        Me.uxfltRemitentes.AnadirElementoSinAsignar = True
        Me.uxfltRemitentes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltRemitentes.AutoCargarDatos = True
        Me.uxfltRemitentes.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRemitentes.CheckBox.AutoSize = True
        Me.uxfltRemitentes.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRemitentes.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltRemitentes.CheckBox.Name = "uxchkFiltro"
        Me.uxfltRemitentes.CheckBox.Size = New System.Drawing.Size(75, 17)
        Me.uxfltRemitentes.CheckBox.TabIndex = 0
        Me.uxfltRemitentes.CheckBox.Text = "Remitente"
        Me.uxfltRemitentes.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltRemitentes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltRemitentes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltRemitentes.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltRemitentes.Location = New System.Drawing.Point(624, 17)
        Me.uxfltRemitentes.MargenPanelControles = 20
        Me.uxfltRemitentes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltRemitentes.MiembroMostrar = "Cuenta"
        Me.uxfltRemitentes.MiembroValor = "IdRemitente"
        Me.uxfltRemitentes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltRemitentes.Name = "uxfltRemitentes"
        Me.uxfltRemitentes.NombreParametro = "@IdRemitente"
        Me.uxfltRemitentes.ProcSelect = "up_av_Remitentes_Select"
        Me.uxfltRemitentes.SeleccionarSiempre = True
        Me.uxfltRemitentes.Size = New System.Drawing.Size(375, 24)
        Me.uxfltRemitentes.TabIndex = 9
        Me.uxfltRemitentes.UsarComboEscribe = True
        '
        'uxfltIdTipoAviso
        '
        Me.uxfltIdTipoAviso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltIdTipoAviso.AutoCargarDatos = True
        Me.uxfltIdTipoAviso.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoAviso.CheckBox.AutoSize = True
        Me.uxfltIdTipoAviso.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoAviso.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltIdTipoAviso.CheckBox.Name = "uxchkFiltro"
        Me.uxfltIdTipoAviso.CheckBox.Size = New System.Drawing.Size(89, 17)
        Me.uxfltIdTipoAviso.CheckBox.TabIndex = 0
        Me.uxfltIdTipoAviso.CheckBox.Text = "Tipo de aviso"
        Me.uxfltIdTipoAviso.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltIdTipoAviso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltIdTipoAviso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltIdTipoAviso.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltIdTipoAviso.Location = New System.Drawing.Point(624, 113)
        Me.uxfltIdTipoAviso.MargenPanelControles = 20
        Me.uxfltIdTipoAviso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIdTipoAviso.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoAviso.MiembroValor = "IdTipo"
        Me.uxfltIdTipoAviso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIdTipoAviso.Name = "uxfltIdTipoAviso"
        Me.uxfltIdTipoAviso.NombreParametro = "@IdTipoAviso"
        Me.uxfltIdTipoAviso.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, CType("1", Object)))
        Me.uxfltIdTipoAviso.ProcSelect = "up_av_Tipos_Select"
        Me.uxfltIdTipoAviso.SeleccionarSiempre = True
        Me.uxfltIdTipoAviso.Size = New System.Drawing.Size(312, 24)
        Me.uxfltIdTipoAviso.TabIndex = 13
        Me.uxfltIdTipoAviso.UsarComboEscribe = True
        '
        'uxfltDescripcionEvento
        '
        Me.uxfltDescripcionEvento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltDescripcionEvento.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcionEvento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDescripcionEvento.CheckBox.AutoSize = True
        Me.uxfltDescripcionEvento.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcionEvento.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDescripcionEvento.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDescripcionEvento.CheckBox.Size = New System.Drawing.Size(134, 17)
        Me.uxfltDescripcionEvento.CheckBox.TabIndex = 0
        Me.uxfltDescripcionEvento.CheckBox.Text = "Descripción del evento"
        Me.uxfltDescripcionEvento.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDescripcionEvento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDescripcionEvento.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltDescripcionEvento.Location = New System.Drawing.Point(624, 89)
        Me.uxfltDescripcionEvento.MargenPanelControles = 20
        Me.uxfltDescripcionEvento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescripcionEvento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescripcionEvento.Name = "uxfltDescripcionEvento"
        Me.uxfltDescripcionEvento.NombreParametro = "@DescripcionEvento"
        Me.uxfltDescripcionEvento.Size = New System.Drawing.Size(312, 24)
        Me.uxfltDescripcionEvento.TabIndex = 12
        Me.uxfltDescripcionEvento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDescripcionEvento.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltDescripcionEvento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxfltIdTipoEjecucion
        '
        Me.uxfltIdTipoEjecucion.AutoCargarDatos = True
        Me.uxfltIdTipoEjecucion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoEjecucion.CheckBox.AutoSize = True
        Me.uxfltIdTipoEjecucion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoEjecucion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltIdTipoEjecucion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltIdTipoEjecucion.CheckBox.Size = New System.Drawing.Size(109, 17)
        Me.uxfltIdTipoEjecucion.CheckBox.TabIndex = 0
        Me.uxfltIdTipoEjecucion.CheckBox.Text = "Tipo de ejecución"
        Me.uxfltIdTipoEjecucion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltIdTipoEjecucion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltIdTipoEjecucion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltIdTipoEjecucion.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltIdTipoEjecucion.Location = New System.Drawing.Point(7, 113)
        Me.uxfltIdTipoEjecucion.MargenPanelControles = 20
        Me.uxfltIdTipoEjecucion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIdTipoEjecucion.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoEjecucion.MiembroValor = "IdTipo"
        Me.uxfltIdTipoEjecucion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIdTipoEjecucion.Name = "uxfltIdTipoEjecucion"
        Me.uxfltIdTipoEjecucion.NombreParametro = "@IdTipoEjecucion"
        Me.uxfltIdTipoEjecucion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, CType("1", Object)))
        Me.uxfltIdTipoEjecucion.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxfltIdTipoEjecucion.SeleccionarSiempre = True
        Me.uxfltIdTipoEjecucion.Size = New System.Drawing.Size(240, 24)
        Me.uxfltIdTipoEjecucion.TabIndex = 3
        '
        'uxfltObservacionesListaDestinatarios
        '
        Me.uxfltObservacionesListaDestinatarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltObservacionesListaDestinatarios.BackColor = System.Drawing.Color.Transparent
        Me.uxfltObservacionesListaDestinatarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltObservacionesListaDestinatarios.CheckBox.AutoSize = True
        Me.uxfltObservacionesListaDestinatarios.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltObservacionesListaDestinatarios.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltObservacionesListaDestinatarios.CheckBox.Name = "uxchkFiltro"
        Me.uxfltObservacionesListaDestinatarios.CheckBox.Size = New System.Drawing.Size(145, 17)
        Me.uxfltObservacionesListaDestinatarios.CheckBox.TabIndex = 0
        Me.uxfltObservacionesListaDestinatarios.CheckBox.Text = "Obs. de los destinatarios"
        Me.uxfltObservacionesListaDestinatarios.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltObservacionesListaDestinatarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltObservacionesListaDestinatarios.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltObservacionesListaDestinatarios.Location = New System.Drawing.Point(319, 113)
        Me.uxfltObservacionesListaDestinatarios.MargenPanelControles = 40
        Me.uxfltObservacionesListaDestinatarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltObservacionesListaDestinatarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltObservacionesListaDestinatarios.Name = "uxfltObservacionesListaDestinatarios"
        Me.uxfltObservacionesListaDestinatarios.NombreParametro = "@ObservacionesListaDestinatarios"
        Me.uxfltObservacionesListaDestinatarios.Size = New System.Drawing.Size(293, 24)
        Me.uxfltObservacionesListaDestinatarios.TabIndex = 8
        Me.uxfltObservacionesListaDestinatarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltObservacionesListaDestinatarios.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltObservacionesListaDestinatarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxfltListaCCO
        '
        Me.uxfltListaCCO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltListaCCO.BackColor = System.Drawing.Color.Transparent
        Me.uxfltListaCCO.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltListaCCO.CheckBox.AutoSize = True
        Me.uxfltListaCCO.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltListaCCO.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltListaCCO.CheckBox.Name = "uxchkFiltro"
        Me.uxfltListaCCO.CheckBox.Size = New System.Drawing.Size(116, 17)
        Me.uxfltListaCCO.CheckBox.TabIndex = 0
        Me.uxfltListaCCO.CheckBox.Text = "Lista de dest. CCO"
        Me.uxfltListaCCO.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltListaCCO.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltListaCCO.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltListaCCO.Location = New System.Drawing.Point(319, 89)
        Me.uxfltListaCCO.MargenPanelControles = 40
        Me.uxfltListaCCO.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltListaCCO.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltListaCCO.Name = "uxfltListaCCO"
        Me.uxfltListaCCO.NombreParametro = "@ListaCCO"
        Me.uxfltListaCCO.Size = New System.Drawing.Size(293, 24)
        Me.uxfltListaCCO.TabIndex = 7
        Me.uxfltListaCCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltListaCCO.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltListaCCO.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxfltListaCC
        '
        Me.uxfltListaCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltListaCC.BackColor = System.Drawing.Color.Transparent
        Me.uxfltListaCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltListaCC.CheckBox.AutoSize = True
        Me.uxfltListaCC.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltListaCC.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltListaCC.CheckBox.Name = "uxchkFiltro"
        Me.uxfltListaCC.CheckBox.Size = New System.Drawing.Size(108, 17)
        Me.uxfltListaCC.CheckBox.TabIndex = 0
        Me.uxfltListaCC.CheckBox.Text = "Lista de dest. CC"
        Me.uxfltListaCC.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltListaCC.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltListaCC.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltListaCC.Location = New System.Drawing.Point(319, 65)
        Me.uxfltListaCC.MargenPanelControles = 40
        Me.uxfltListaCC.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltListaCC.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltListaCC.Name = "uxfltListaCC"
        Me.uxfltListaCC.NombreParametro = "@ListaCC"
        Me.uxfltListaCC.Size = New System.Drawing.Size(293, 24)
        Me.uxfltListaCC.TabIndex = 6
        Me.uxfltListaCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltListaCC.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltListaCC.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxfltListaDestinatarios
        '
        Me.uxfltListaDestinatarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltListaDestinatarios.BackColor = System.Drawing.Color.Transparent
        Me.uxfltListaDestinatarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltListaDestinatarios.CheckBox.AutoSize = True
        Me.uxfltListaDestinatarios.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltListaDestinatarios.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltListaDestinatarios.CheckBox.Name = "uxchkFiltro"
        Me.uxfltListaDestinatarios.CheckBox.Size = New System.Drawing.Size(128, 17)
        Me.uxfltListaDestinatarios.CheckBox.TabIndex = 0
        Me.uxfltListaDestinatarios.CheckBox.Text = "Lista de destinatarios"
        Me.uxfltListaDestinatarios.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltListaDestinatarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltListaDestinatarios.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltListaDestinatarios.Location = New System.Drawing.Point(319, 41)
        Me.uxfltListaDestinatarios.MargenPanelControles = 40
        Me.uxfltListaDestinatarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltListaDestinatarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltListaDestinatarios.Name = "uxfltListaDestinatarios"
        Me.uxfltListaDestinatarios.NombreParametro = "@ListaDestinatarios"
        Me.uxfltListaDestinatarios.Size = New System.Drawing.Size(293, 24)
        Me.uxfltListaDestinatarios.TabIndex = 5
        Me.uxfltListaDestinatarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltListaDestinatarios.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltListaDestinatarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxfltTexto
        '
        Me.uxfltTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltTexto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTexto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltTexto.CheckBox.AutoSize = True
        Me.uxfltTexto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTexto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTexto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTexto.CheckBox.Size = New System.Drawing.Size(54, 17)
        Me.uxfltTexto.CheckBox.TabIndex = 0
        Me.uxfltTexto.CheckBox.Text = "Texto"
        Me.uxfltTexto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTexto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTexto.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltTexto.Location = New System.Drawing.Point(319, 17)
        Me.uxfltTexto.MargenPanelControles = 40
        Me.uxfltTexto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTexto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTexto.Name = "uxfltTexto"
        Me.uxfltTexto.NombreParametro = "@Texto"
        Me.uxfltTexto.Size = New System.Drawing.Size(293, 24)
        Me.uxfltTexto.TabIndex = 4
        Me.uxfltTexto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltTexto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltTexto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxfltCadenaIdsTipoEnvio
        '
        Me.uxfltCadenaIdsTipoEnvio.AutoCargarDatos = True
        Me.uxfltCadenaIdsTipoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.AutoSize = True
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.Size = New System.Drawing.Size(90, 17)
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.TabIndex = 0
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.Text = "Tipo de envío"
        Me.uxfltCadenaIdsTipoEnvio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCadenaIdsTipoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCadenaIdsTipoEnvio.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltCadenaIdsTipoEnvio.Location = New System.Drawing.Point(7, 65)
        Me.uxfltCadenaIdsTipoEnvio.MargenPanelControles = 20
        Me.uxfltCadenaIdsTipoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCadenaIdsTipoEnvio.MiembroMostrar = "Nombre"
        Me.uxfltCadenaIdsTipoEnvio.MiembroValor = "IdTipo"
        Me.uxfltCadenaIdsTipoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCadenaIdsTipoEnvio.Name = "uxfltCadenaIdsTipoEnvio"
        Me.uxfltCadenaIdsTipoEnvio.NombreParametro = "@CadenaIdsTipoEnvio"
        Me.uxfltCadenaIdsTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, CType("2", Object)))
        Me.uxfltCadenaIdsTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@MostrarHijos", System.Data.SqlDbType.TinyInt, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, CType("0", Object)))
        Me.uxfltCadenaIdsTipoEnvio.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxfltCadenaIdsTipoEnvio.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltCadenaIdsTipoEnvio.Size = New System.Drawing.Size(237, 48)
        Me.uxfltCadenaIdsTipoEnvio.TabIndex = 2
        '
        'uxfltAsunto
        '
        Me.uxfltAsunto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsunto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltAsunto.CheckBox.AutoSize = True
        Me.uxfltAsunto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsunto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAsunto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAsunto.CheckBox.Size = New System.Drawing.Size(60, 17)
        Me.uxfltAsunto.CheckBox.TabIndex = 0
        Me.uxfltAsunto.CheckBox.Text = "Asunto"
        Me.uxfltAsunto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAsunto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAsunto.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltAsunto.Location = New System.Drawing.Point(7, 41)
        Me.uxfltAsunto.MargenPanelControles = 20
        Me.uxfltAsunto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAsunto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAsunto.Name = "uxfltAsunto"
        Me.uxfltAsunto.NombreParametro = "@Asunto"
        Me.uxfltAsunto.Size = New System.Drawing.Size(299, 24)
        Me.uxfltAsunto.TabIndex = 1
        Me.uxfltAsunto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltAsunto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltAsunto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxfltNombreDescripcion
        '
        Me.uxfltNombreDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombreDescripcion.CheckBox.AutoSize = True
        Me.uxfltNombreDescripcion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreDescripcion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombreDescripcion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombreDescripcion.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltNombreDescripcion.CheckBox.TabIndex = 0
        Me.uxfltNombreDescripcion.CheckBox.Text = "Nombre / descripción"
        Me.uxfltNombreDescripcion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombreDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombreDescripcion.Estilo = Recursos.FiltroBase.EstiloControl.CheckControl
        Me.uxfltNombreDescripcion.Location = New System.Drawing.Point(7, 17)
        Me.uxfltNombreDescripcion.MargenPanelControles = 20
        Me.uxfltNombreDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombreDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombreDescripcion.Name = "uxfltNombreDescripcion"
        Me.uxfltNombreDescripcion.NombreParametro = "@NombreDescripcion"
        Me.uxfltNombreDescripcion.Size = New System.Drawing.Size(299, 24)
        Me.uxfltNombreDescripcion.TabIndex = 0
        Me.uxfltNombreDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombreDescripcion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empiece
        Me.uxfltNombreDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validar
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 85)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 14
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
        'uxToolStripArchivosAdjuntos
        '
        Me.uxToolStripArchivosAdjuntos.BackgroundImage = CType(resources.GetObject("uxToolStripArchivosAdjuntos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripArchivosAdjuntos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripArchivosAdjuntos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripArchivosAdjuntos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripArchivosAdjuntos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonArchivosAdjuntos})
        Me.uxToolStripArchivosAdjuntos.Location = New System.Drawing.Point(182, 0)
        Me.uxToolStripArchivosAdjuntos.Name = "uxToolStripArchivosAdjuntos"
        Me.uxToolStripArchivosAdjuntos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripArchivosAdjuntos.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripArchivosAdjuntos.TabIndex = 5
        Me.uxToolStripArchivosAdjuntos.Text = "Archivos adjuntos"
        '
        'uxToolStripButtonArchivosAdjuntos
        '
        Me.uxToolStripButtonArchivosAdjuntos.AutoSize = False
        Me.uxToolStripButtonArchivosAdjuntos.AutoToolTip = False
        Me.uxToolStripButtonArchivosAdjuntos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonArchivosAdjuntos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonArchivosAdjuntos.Name = "uxToolStripButtonArchivosAdjuntos"
        Me.uxToolStripButtonArchivosAdjuntos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonArchivosAdjuntos.Text = "Adjuntar16"
        Me.uxToolStripButtonArchivosAdjuntos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonArchivosAdjuntos.ToolTipText = "Archivos adjuntos"
        '
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonEnviarAvisosSeleccionados, Me.uxToolStripButtonActivarDesactivar, Me.uxToolStripButtonRegistroAvisos, Me.uxToolStripButtonOrdenEnvio, Me.uxToolStripButtonOrigenesEnvioAviso})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(209, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(123, 27)
        Me.uxToolStripOtros.TabIndex = 2
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonEnviarAvisosSeleccionados
        '
        Me.uxToolStripButtonEnviarAvisosSeleccionados.AutoSize = False
        Me.uxToolStripButtonEnviarAvisosSeleccionados.AutoToolTip = False
        Me.uxToolStripButtonEnviarAvisosSeleccionados.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEnviarAvisosSeleccionados.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEnviarAvisosSeleccionados.Name = "uxToolStripButtonEnviarAvisosSeleccionados"
        Me.uxToolStripButtonEnviarAvisosSeleccionados.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEnviarAvisosSeleccionados.Text = "AvisosEnviarAviso16"
        Me.uxToolStripButtonEnviarAvisosSeleccionados.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEnviarAvisosSeleccionados.ToolTipText = "Enviar los avisos seleccionados"
        '
        'uxToolStripButtonActivarDesactivar
        '
        Me.uxToolStripButtonActivarDesactivar.AutoSize = False
        Me.uxToolStripButtonActivarDesactivar.AutoToolTip = False
        Me.uxToolStripButtonActivarDesactivar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonActivarDesactivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonActivarDesactivar.Name = "uxToolStripButtonActivarDesactivar"
        Me.uxToolStripButtonActivarDesactivar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonActivarDesactivar.Text = "PuntoVerdeRojo16"
        Me.uxToolStripButtonActivarDesactivar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonActivarDesactivar.ToolTipText = "Activar / desactivar"
        '
        'uxToolStripButtonRegistroAvisos
        '
        Me.uxToolStripButtonRegistroAvisos.AutoSize = False
        Me.uxToolStripButtonRegistroAvisos.AutoToolTip = False
        Me.uxToolStripButtonRegistroAvisos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonRegistroAvisos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonRegistroAvisos.Name = "uxToolStripButtonRegistroAvisos"
        Me.uxToolStripButtonRegistroAvisos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonRegistroAvisos.Text = "HistorialVerde16"
        Me.uxToolStripButtonRegistroAvisos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonRegistroAvisos.ToolTipText = "Registro de avisos"
        '
        'uxToolStripButtonOrdenEnvio
        '
        Me.uxToolStripButtonOrdenEnvio.AutoSize = False
        Me.uxToolStripButtonOrdenEnvio.AutoToolTip = False
        Me.uxToolStripButtonOrdenEnvio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonOrdenEnvio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonOrdenEnvio.Name = "uxToolStripButtonOrdenEnvio"
        Me.uxToolStripButtonOrdenEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonOrdenEnvio.Text = "SubirBajar16"
        Me.uxToolStripButtonOrdenEnvio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonOrdenEnvio.ToolTipText = "Orden de envío"
        '
        'uxToolStripButtonOrigenesEnvioAviso
        '
        Me.uxToolStripButtonOrigenesEnvioAviso.AutoSize = False
        Me.uxToolStripButtonOrigenesEnvioAviso.AutoToolTip = False
        Me.uxToolStripButtonOrigenesEnvioAviso.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonOrigenesEnvioAviso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonOrigenesEnvioAviso.Name = "uxToolStripButtonOrigenesEnvioAviso"
        Me.uxToolStripButtonOrigenesEnvioAviso.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonOrigenesEnvioAviso.Text = "AvisosOrigenEnvio16"
        Me.uxToolStripButtonOrigenesEnvioAviso.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonOrigenesEnvioAviso.ToolTipText = "Orígenes de envío del aviso"
        '
        'AvisosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrdAvisos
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
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(930, 400)
        Me.Name = "AvisosForm"
        Me.NombreId = "@IdAviso"
        Me.NombreIdRegistro = "IdAviso"
        Me.ProcDelete = "up_av_Avisos_Delete"
        Me.ProcInsert = ""
        Me.ProcSelect = "up_av_Avisos_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Despertador16"
        Me.Text = "Avisos"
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
        CType(Me.uxgrdAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxLeyenda.ResumeLayout(False)
        Me.uxgbxLeyendaTipoEnvio.ResumeLayout(False)
        Me.uxgbxLeyendaTipoEnvio.PerformLayout()
        Me.uxgbxLeyendaNoVisible.ResumeLayout(False)
        Me.uxgbxLeyendaNoVisible.PerformLayout()
        Me.uxgbxLeyendaBloqueado.ResumeLayout(False)
        Me.uxgbxLeyendaBloqueado.PerformLayout()
        Me.uxgbxLeyendaAdjuntos.ResumeLayout(False)
        Me.uxgbxLeyendaAdjuntos.PerformLayout()
        Me.uxgbxLeyendaActivo.ResumeLayout(False)
        Me.uxgbxLeyendaActivo.PerformLayout()
        Me.uxgbxLeyendaEjecucion.ResumeLayout(False)
        Me.uxgbxLeyendaEjecucion.PerformLayout()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripArchivosAdjuntos.ResumeLayout(False)
        Me.uxToolStripArchivosAdjuntos.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
