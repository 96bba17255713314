Imports Recursos

Partial Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArchivosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnCheckBox = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnIdArchivoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdArchivoPadre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCarpeta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnArchivoTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVersionTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVersionPrincipal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVersionSecundaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIcono = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnAbrir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnDescargar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnImprimir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnEnviarCorreo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnFechaCreacionArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaModificacionArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaCreacionRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumFechaModificacionRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRutaDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRutaDestinoOculta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnModoGuardado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnModoTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTamano = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccionWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccionFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnServidorFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnUsuarioFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnContrasenaFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxtxtCodigo = New Recursos.FiltroText()
        Me.uxfltNombrePropietarios = New Recursos.FiltroText()
        Me.uxpckFechaModificacionRegistro = New Recursos.FiltroDateDesdeHasta()
        Me.uxpckFechaCreacionRegistro = New Recursos.FiltroDateDesdeHasta()
        Me.uxchkMostrarUltimaVersion = New System.Windows.Forms.CheckBox()
        Me.uxfltFechaModificacionArchivo = New Recursos.FiltroDateDesdeHasta()
        Me.uxfltFechaCreacionArchivo = New Recursos.FiltroDateDesdeHasta()
        Me.uxfltDocumento = New Recursos.FiltroText()
        Me.ufltExtension = New Recursos.FiltroText()
        Me.uxfltTipoArchivo = New Recursos.FiltroCombo()
        Me.uxfltTipoPropietario = New Recursos.FiltroCombo()
        Me.uxfltNombre = New Recursos.FiltroText()
        Me.uxfltPropietario = New Recursos.FiltroBuscar()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonAsignarPropietario = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonAsignarArchivos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonDeasignarArchivos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonDuplicar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonFirmarArchivo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonCopiarPropietario = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEnviarCorreo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.i = New System.Windows.Forms.ToolStripButton()
        Me.uxSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxSplitContainer.Panel1.SuspendLayout()
        Me.uxSplitContainer.Panel2.SuspendLayout()
        Me.uxSplitContainer.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        Me.uxToolStripContainer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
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
        'uxSplitContainer
        '
        Me.uxSplitContainer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxSplitContainer.Location = New System.Drawing.Point(10, 148)
        Me.uxSplitContainer.Name = "uxSplitContainer"
        '
        'uxSplitContainer.Panel1
        '
        Me.uxSplitContainer.Panel1.Controls.Add(Me.uxgrd)
        Me.uxSplitContainer.Panel1MinSize = 0
        '
        'uxSplitContainer.Panel2
        '
        Me.uxSplitContainer.Panel2.Controls.Add(Me.uxTableLayoutPanel)
        Me.uxSplitContainer.Panel2MinSize = 0
        Me.uxSplitContainer.Size = New System.Drawing.Size(999, 528)
        Me.uxSplitContainer.SplitterDistance = 432
        Me.uxSplitContainer.TabIndex = 12
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCheckBox, Me.uxColumnIdArchivoPropietario, Me.uxColumnIdArchivo, Me.uxColumnIdArchivoPadre, Me.uxColumnCarpeta, Me.uxColumnArchivoTipo, Me.uxColumnNombre, Me.uxColumnDocumento, Me.uxColumnVersionTotal, Me.uxColumnVersionPrincipal, Me.uxColumnVersionSecundaria, Me.uxColumnIcono, Me.uxColumnAbrir, Me.uxColumnDescargar, Me.uxColumnImprimir, Me.uxColumnEnviarCorreo, Me.uxColumnFechaCreacionArchivo, Me.uxColumnFechaModificacionArchivo, Me.uxColumnFechaCreacionRegistro, Me.uxColumFechaModificacionRegistro, Me.uxColumnRutaDestino, Me.uxColumnRutaDestinoOculta, Me.uxColumnModoGuardado, Me.uxColumnModoTrabajo, Me.uxColumnTamano, Me.uxColumnDireccionWeb, Me.uxColumnDireccionFtp, Me.uxColumnServidorFtp, Me.uxColumnUsuarioFtp, Me.uxColumnContrasenaFtp})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(0, 0)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(432, 528)
        Me.uxgrd.TabIndex = 0
        '
        'uxColumnCheckBox
        '
        Me.uxColumnCheckBox.DataPropertyName = "CheckBox"
        Me.uxColumnCheckBox.HeaderText = ""
        Me.uxColumnCheckBox.Name = "uxColumnCheckBox"
        Me.uxColumnCheckBox.ReadOnly = True
        Me.uxColumnCheckBox.Visible = False
        Me.uxColumnCheckBox.Width = 40
        '
        'uxColumnIdArchivoPropietario
        '
        Me.uxColumnIdArchivoPropietario.DataPropertyName = "IdArchivoPropietario"
        Me.uxColumnIdArchivoPropietario.HeaderText = "IdArchivoPropietario"
        Me.uxColumnIdArchivoPropietario.Name = "uxColumnIdArchivoPropietario"
        Me.uxColumnIdArchivoPropietario.ReadOnly = True
        Me.uxColumnIdArchivoPropietario.Visible = False
        '
        'uxColumnIdArchivo
        '
        Me.uxColumnIdArchivo.DataPropertyName = "IdArchivo"
        Me.uxColumnIdArchivo.HeaderText = "Código"
        Me.uxColumnIdArchivo.Name = "uxColumnIdArchivo"
        Me.uxColumnIdArchivo.ReadOnly = True
        '
        'uxColumnIdArchivoPadre
        '
        Me.uxColumnIdArchivoPadre.DataPropertyName = "IdArchivoPadre"
        Me.uxColumnIdArchivoPadre.HeaderText = "IdArchivoPadre"
        Me.uxColumnIdArchivoPadre.Name = "uxColumnIdArchivoPadre"
        Me.uxColumnIdArchivoPadre.ReadOnly = True
        Me.uxColumnIdArchivoPadre.Visible = False
        '
        'uxColumnCarpeta
        '
        Me.uxColumnCarpeta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCarpeta.DataPropertyName = "Carpeta"
        Me.uxColumnCarpeta.HeaderText = "Carpeta"
        Me.uxColumnCarpeta.Name = "uxColumnCarpeta"
        Me.uxColumnCarpeta.ReadOnly = True
        Me.uxColumnCarpeta.Width = 55
        '
        'uxColumnArchivoTipo
        '
        Me.uxColumnArchivoTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnArchivoTipo.DataPropertyName = "NombreArchivoTipo"
        Me.uxColumnArchivoTipo.HeaderText = "Tipo de archivo"
        Me.uxColumnArchivoTipo.Name = "uxColumnArchivoTipo"
        Me.uxColumnArchivoTipo.ReadOnly = True
        Me.uxColumnArchivoTipo.Width = 120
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
        'uxColumnDocumento
        '
        Me.uxColumnDocumento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDocumento.DataPropertyName = "Documento"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnDocumento.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnDocumento.HeaderText = "Documento"
        Me.uxColumnDocumento.Name = "uxColumnDocumento"
        Me.uxColumnDocumento.ReadOnly = True
        Me.uxColumnDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnVersionTotal
        '
        Me.uxColumnVersionTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersionTotal.DataPropertyName = "VersionTotal"
        Me.uxColumnVersionTotal.HeaderText = "Versión"
        Me.uxColumnVersionTotal.Name = "uxColumnVersionTotal"
        Me.uxColumnVersionTotal.ReadOnly = True
        Me.uxColumnVersionTotal.Width = 24
        '
        'uxColumnVersionPrincipal
        '
        Me.uxColumnVersionPrincipal.DataPropertyName = "VersionPrincipal"
        Me.uxColumnVersionPrincipal.HeaderText = "VersionPrincipal"
        Me.uxColumnVersionPrincipal.Name = "uxColumnVersionPrincipal"
        Me.uxColumnVersionPrincipal.ReadOnly = True
        Me.uxColumnVersionPrincipal.Visible = False
        '
        'uxColumnVersionSecundaria
        '
        Me.uxColumnVersionSecundaria.DataPropertyName = "VersionSecundaria"
        Me.uxColumnVersionSecundaria.HeaderText = "VersionSecundara"
        Me.uxColumnVersionSecundaria.Name = "uxColumnVersionSecundaria"
        Me.uxColumnVersionSecundaria.ReadOnly = True
        Me.uxColumnVersionSecundaria.Visible = False
        '
        'uxColumnIcono
        '
        Me.uxColumnIcono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIcono.HeaderText = ""
        Me.uxColumnIcono.Name = "uxColumnIcono"
        Me.uxColumnIcono.ReadOnly = True
        Me.uxColumnIcono.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIcono.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnIcono.ToolTipText = "Icono"
        Me.uxColumnIcono.Width = 23
        '
        'uxColumnAbrir
        '
        Me.uxColumnAbrir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAbrir.HeaderText = ""
        Me.uxColumnAbrir.Name = "uxColumnAbrir"
        Me.uxColumnAbrir.ReadOnly = True
        Me.uxColumnAbrir.ToolTipText = "Abrir"
        Me.uxColumnAbrir.Width = 23
        '
        'uxColumnDescargar
        '
        Me.uxColumnDescargar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescargar.HeaderText = ""
        Me.uxColumnDescargar.Name = "uxColumnDescargar"
        Me.uxColumnDescargar.ReadOnly = True
        Me.uxColumnDescargar.ToolTipText = "Descargar"
        Me.uxColumnDescargar.Width = 23
        '
        'uxColumnImprimir
        '
        Me.uxColumnImprimir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnImprimir.HeaderText = ""
        Me.uxColumnImprimir.Name = "uxColumnImprimir"
        Me.uxColumnImprimir.ReadOnly = True
        Me.uxColumnImprimir.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnImprimir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnImprimir.ToolTipText = "Imprimir"
        Me.uxColumnImprimir.Width = 23
        '
        'uxColumnEnviarCorreo
        '
        Me.uxColumnEnviarCorreo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEnviarCorreo.HeaderText = ""
        Me.uxColumnEnviarCorreo.Name = "uxColumnEnviarCorreo"
        Me.uxColumnEnviarCorreo.ReadOnly = True
        Me.uxColumnEnviarCorreo.ToolTipText = "Enviar correo"
        Me.uxColumnEnviarCorreo.Width = 23
        '
        'uxColumnFechaCreacionArchivo
        '
        Me.uxColumnFechaCreacionArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCreacionArchivo.DataPropertyName = "FechaCreacionArchivo"
        Me.uxColumnFechaCreacionArchivo.HeaderText = "F. creación arch."
        Me.uxColumnFechaCreacionArchivo.Name = "uxColumnFechaCreacionArchivo"
        Me.uxColumnFechaCreacionArchivo.ReadOnly = True
        Me.uxColumnFechaCreacionArchivo.Width = 98
        '
        'uxColumnFechaModificacionArchivo
        '
        Me.uxColumnFechaModificacionArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaModificacionArchivo.DataPropertyName = "FechaModificacionArchivo"
        Me.uxColumnFechaModificacionArchivo.HeaderText = "F. modificación arch."
        Me.uxColumnFechaModificacionArchivo.Name = "uxColumnFechaModificacionArchivo"
        Me.uxColumnFechaModificacionArchivo.ReadOnly = True
        Me.uxColumnFechaModificacionArchivo.Width = 98
        '
        'uxColumnFechaCreacionRegistro
        '
        Me.uxColumnFechaCreacionRegistro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCreacionRegistro.DataPropertyName = "FechaCreacionRegistro"
        Me.uxColumnFechaCreacionRegistro.HeaderText = "F. creación reg."
        Me.uxColumnFechaCreacionRegistro.Name = "uxColumnFechaCreacionRegistro"
        Me.uxColumnFechaCreacionRegistro.ReadOnly = True
        Me.uxColumnFechaCreacionRegistro.Width = 98
        '
        'uxColumFechaModificacionRegistro
        '
        Me.uxColumFechaModificacionRegistro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumFechaModificacionRegistro.DataPropertyName = "FechaModificacionRegistro"
        Me.uxColumFechaModificacionRegistro.HeaderText = "F.modificación reg."
        Me.uxColumFechaModificacionRegistro.Name = "uxColumFechaModificacionRegistro"
        Me.uxColumFechaModificacionRegistro.ReadOnly = True
        Me.uxColumFechaModificacionRegistro.Width = 98
        '
        'uxColumnRutaDestino
        '
        Me.uxColumnRutaDestino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRutaDestino.DataPropertyName = "RutaDestinoTexto"
        Me.uxColumnRutaDestino.HeaderText = "Ruta destino"
        Me.uxColumnRutaDestino.Name = "uxColumnRutaDestino"
        Me.uxColumnRutaDestino.ReadOnly = True
        Me.uxColumnRutaDestino.Width = 200
        '
        'uxColumnRutaDestinoOculta
        '
        Me.uxColumnRutaDestinoOculta.DataPropertyName = "RutaDestino"
        Me.uxColumnRutaDestinoOculta.HeaderText = "RutaDestino"
        Me.uxColumnRutaDestinoOculta.Name = "uxColumnRutaDestinoOculta"
        Me.uxColumnRutaDestinoOculta.ReadOnly = True
        Me.uxColumnRutaDestinoOculta.Visible = False
        '
        'uxColumnModoGuardado
        '
        Me.uxColumnModoGuardado.DataPropertyName = "ModoGuardado"
        Me.uxColumnModoGuardado.HeaderText = "ModoGuardado"
        Me.uxColumnModoGuardado.Name = "uxColumnModoGuardado"
        Me.uxColumnModoGuardado.ReadOnly = True
        Me.uxColumnModoGuardado.Visible = False
        '
        'uxColumnModoTrabajo
        '
        Me.uxColumnModoTrabajo.DataPropertyName = "ModoTrabajo"
        Me.uxColumnModoTrabajo.HeaderText = "ModoTrabajo"
        Me.uxColumnModoTrabajo.Name = "uxColumnModoTrabajo"
        Me.uxColumnModoTrabajo.ReadOnly = True
        Me.uxColumnModoTrabajo.Visible = False
        '
        'uxColumnTamano
        '
        Me.uxColumnTamano.DataPropertyName = "TamanoTexto"
        Me.uxColumnTamano.HeaderText = "Tamaño"
        Me.uxColumnTamano.Name = "uxColumnTamano"
        Me.uxColumnTamano.ReadOnly = True
        '
        'uxColumnDireccionWeb
        '
        Me.uxColumnDireccionWeb.DataPropertyName = "DireccionWeb"
        Me.uxColumnDireccionWeb.HeaderText = "DireccionWeb"
        Me.uxColumnDireccionWeb.Name = "uxColumnDireccionWeb"
        Me.uxColumnDireccionWeb.ReadOnly = True
        Me.uxColumnDireccionWeb.Visible = False
        '
        'uxColumnDireccionFtp
        '
        Me.uxColumnDireccionFtp.DataPropertyName = "DireccionFtp"
        Me.uxColumnDireccionFtp.HeaderText = "DireccionFtp"
        Me.uxColumnDireccionFtp.Name = "uxColumnDireccionFtp"
        Me.uxColumnDireccionFtp.ReadOnly = True
        Me.uxColumnDireccionFtp.Visible = False
        '
        'uxColumnServidorFtp
        '
        Me.uxColumnServidorFtp.DataPropertyName = "ServidorFtp"
        Me.uxColumnServidorFtp.HeaderText = "ServidorFtp"
        Me.uxColumnServidorFtp.Name = "uxColumnServidorFtp"
        Me.uxColumnServidorFtp.ReadOnly = True
        Me.uxColumnServidorFtp.Visible = False
        '
        'uxColumnUsuarioFtp
        '
        Me.uxColumnUsuarioFtp.DataPropertyName = "UsuarioFtp"
        Me.uxColumnUsuarioFtp.HeaderText = "UsuarioFtp"
        Me.uxColumnUsuarioFtp.Name = "uxColumnUsuarioFtp"
        Me.uxColumnUsuarioFtp.ReadOnly = True
        Me.uxColumnUsuarioFtp.Visible = False
        '
        'uxColumnContrasenaFtp
        '
        Me.uxColumnContrasenaFtp.DataPropertyName = "ContrasenaFtp"
        Me.uxColumnContrasenaFtp.HeaderText = "ContrasenaFtp"
        Me.uxColumnContrasenaFtp.Name = "uxColumnContrasenaFtp"
        Me.uxColumnContrasenaFtp.ReadOnly = True
        Me.uxColumnContrasenaFtp.Visible = False
        '
        'uxTableLayoutPanel
        '
        Me.uxTableLayoutPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxTableLayoutPanel.AutoScroll = True
        Me.uxTableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.uxTableLayoutPanel.ColumnCount = 2
        Me.uxTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel.Location = New System.Drawing.Point(9, 10)
        Me.uxTableLayoutPanel.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.uxTableLayoutPanel.Name = "uxTableLayoutPanel"
        Me.uxTableLayoutPanel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.uxTableLayoutPanel.RowCount = 1
        Me.uxTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 526.0!))
        Me.uxTableLayoutPanel.Size = New System.Drawing.Size(547, 518)
        Me.uxTableLayoutPanel.TabIndex = 0
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombrePropietarios)
        Me.uxgbxFiltros.Controls.Add(Me.uxpckFechaModificacionRegistro)
        Me.uxgbxFiltros.Controls.Add(Me.uxpckFechaCreacionRegistro)
        Me.uxgbxFiltros.Controls.Add(Me.uxchkMostrarUltimaVersion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaModificacionArchivo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaCreacionArchivo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDocumento)
        Me.uxgbxFiltros.Controls.Add(Me.ufltExtension)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoArchivo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(10, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(999, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.CheckBox.AutoSize = True
        Me.uxtxtCodigo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.CheckBox.Name = "uxchkFiltro"
        Me.uxtxtCodigo.CheckBox.Size = New System.Drawing.Size(59, 17)
        Me.uxtxtCodigo.CheckBox.TabIndex = 0
        Me.uxtxtCodigo.CheckBox.Text = "Código"
        Me.uxtxtCodigo.CheckBox.UseVisualStyleBackColor = False
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxtxtCodigo.Location = New System.Drawing.Point(348, 89)
        Me.uxtxtCodigo.MargenPanelControles = -50
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreParametro = "@IdArchivo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(161, 24)
        Me.uxtxtCodigo.TabIndex = 6
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.IniciaCon
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltNombrePropietarios
        '
        Me.uxfltNombrePropietarios.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombrePropietarios.Bloqueado = True
        Me.uxfltNombrePropietarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombrePropietarios.CheckBox.AutoSize = True
        Me.uxfltNombrePropietarios.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombrePropietarios.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombrePropietarios.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombrePropietarios.CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.uxfltNombrePropietarios.CheckBox.TabIndex = 0
        Me.uxfltNombrePropietarios.CheckBox.Text = "Pert. a los registros"
        Me.uxfltNombrePropietarios.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombrePropietarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombrePropietarios.Enabled = False
        Me.uxfltNombrePropietarios.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltNombrePropietarios.GenerarParametros = False
        Me.uxfltNombrePropietarios.Location = New System.Drawing.Point(527, 65)
        Me.uxfltNombrePropietarios.MargenPanelControles = 15
        Me.uxfltNombrePropietarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombrePropietarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombrePropietarios.Name = "uxfltNombrePropietarios"
        Me.uxfltNombrePropietarios.NombreParametro = "@NombrePropietarios"
        Me.uxfltNombrePropietarios.Size = New System.Drawing.Size(397, 24)
        Me.uxfltNombrePropietarios.TabIndex = 10
        Me.uxfltNombrePropietarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombrePropietarios.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.IniciaCon
        Me.uxfltNombrePropietarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxpckFechaModificacionRegistro
        '
        Me.uxpckFechaModificacionRegistro.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaModificacionRegistro.CheckBox.AutoSize = True
        Me.uxpckFechaModificacionRegistro.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaModificacionRegistro.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaModificacionRegistro.CheckBox.Name = "uxchkFiltro"
        Me.uxpckFechaModificacionRegistro.CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.uxpckFechaModificacionRegistro.CheckBox.TabIndex = 0
        Me.uxpckFechaModificacionRegistro.CheckBox.Text = "F. modificación reg."
        Me.uxpckFechaModificacionRegistro.CheckBox.UseVisualStyleBackColor = False
        Me.uxpckFechaModificacionRegistro.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxpckFechaModificacionRegistro.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxpckFechaModificacionRegistro.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxpckFechaModificacionRegistro.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxpckFechaModificacionRegistro.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxpckFechaModificacionRegistro.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaModificacionRegistro.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaModificacionRegistro.Location = New System.Drawing.Point(7, 113)
        Me.uxpckFechaModificacionRegistro.MargenPanelControles = 15
        Me.uxpckFechaModificacionRegistro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaModificacionRegistro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaModificacionRegistro.Name = "uxpckFechaModificacionRegistro"
        Me.uxpckFechaModificacionRegistro.NombreParametroDesde = "@FechaModificacionRegistroDesde"
        Me.uxpckFechaModificacionRegistro.NombreParametroHasta = "@FechaModificacionRegistroHasta"
        Me.uxpckFechaModificacionRegistro.ShowCheckBoxDesde = False
        Me.uxpckFechaModificacionRegistro.ShowCheckBoxHasta = False
        Me.uxpckFechaModificacionRegistro.Size = New System.Drawing.Size(331, 24)
        Me.uxpckFechaModificacionRegistro.TabIndex = 4
        '
        'uxpckFechaCreacionRegistro
        '
        Me.uxpckFechaCreacionRegistro.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacionRegistro.CheckBox.AutoSize = True
        Me.uxpckFechaCreacionRegistro.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacionRegistro.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaCreacionRegistro.CheckBox.Name = "uxchkFiltro"
        Me.uxpckFechaCreacionRegistro.CheckBox.Size = New System.Drawing.Size(102, 17)
        Me.uxpckFechaCreacionRegistro.CheckBox.TabIndex = 0
        Me.uxpckFechaCreacionRegistro.CheckBox.Text = "F. creación reg."
        Me.uxpckFechaCreacionRegistro.CheckBox.UseVisualStyleBackColor = False
        Me.uxpckFechaCreacionRegistro.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxpckFechaCreacionRegistro.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxpckFechaCreacionRegistro.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxpckFechaCreacionRegistro.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxpckFechaCreacionRegistro.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxpckFechaCreacionRegistro.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCreacionRegistro.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCreacionRegistro.Location = New System.Drawing.Point(7, 89)
        Me.uxpckFechaCreacionRegistro.MargenPanelControles = 15
        Me.uxpckFechaCreacionRegistro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaCreacionRegistro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaCreacionRegistro.Name = "uxpckFechaCreacionRegistro"
        Me.uxpckFechaCreacionRegistro.NombreParametroDesde = "@FechaCreacionRegistroDesde"
        Me.uxpckFechaCreacionRegistro.NombreParametroHasta = "@FechaCreacionRegistroHasta"
        Me.uxpckFechaCreacionRegistro.ShowCheckBoxDesde = False
        Me.uxpckFechaCreacionRegistro.ShowCheckBoxHasta = False
        Me.uxpckFechaCreacionRegistro.Size = New System.Drawing.Size(331, 24)
        Me.uxpckFechaCreacionRegistro.TabIndex = 3
        '
        'uxchkMostrarUltimaVersion
        '
        Me.uxchkMostrarUltimaVersion.AutoSize = True
        Me.uxchkMostrarUltimaVersion.Checked = True
        Me.uxchkMostrarUltimaVersion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkMostrarUltimaVersion.Location = New System.Drawing.Point(348, 117)
        Me.uxchkMostrarUltimaVersion.Name = "uxchkMostrarUltimaVersion"
        Me.uxchkMostrarUltimaVersion.Size = New System.Drawing.Size(166, 17)
        Me.uxchkMostrarUltimaVersion.TabIndex = 7
        Me.uxchkMostrarUltimaVersion.Text = "Mostrar sólo últimas versiones"
        Me.uxchkMostrarUltimaVersion.UseVisualStyleBackColor = True
        '
        'uxfltFechaModificacionArchivo
        '
        Me.uxfltFechaModificacionArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaModificacionArchivo.CheckBox.AutoSize = True
        Me.uxfltFechaModificacionArchivo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaModificacionArchivo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaModificacionArchivo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaModificacionArchivo.CheckBox.Size = New System.Drawing.Size(125, 17)
        Me.uxfltFechaModificacionArchivo.CheckBox.TabIndex = 0
        Me.uxfltFechaModificacionArchivo.CheckBox.Text = "F. modificación arch."
        Me.uxfltFechaModificacionArchivo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaModificacionArchivo.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaModificacionArchivo.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaModificacionArchivo.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxfltFechaModificacionArchivo.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxfltFechaModificacionArchivo.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltFechaModificacionArchivo.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaModificacionArchivo.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaModificacionArchivo.Location = New System.Drawing.Point(527, 113)
        Me.uxfltFechaModificacionArchivo.MargenPanelControles = 15
        Me.uxfltFechaModificacionArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaModificacionArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaModificacionArchivo.Name = "uxfltFechaModificacionArchivo"
        Me.uxfltFechaModificacionArchivo.NombreParametroDesde = "@FechaModificacionArchivoDesde"
        Me.uxfltFechaModificacionArchivo.NombreParametroHasta = "@FechaModificacionArchivoHasta"
        Me.uxfltFechaModificacionArchivo.ShowCheckBoxDesde = False
        Me.uxfltFechaModificacionArchivo.ShowCheckBoxHasta = False
        Me.uxfltFechaModificacionArchivo.Size = New System.Drawing.Size(331, 24)
        Me.uxfltFechaModificacionArchivo.TabIndex = 12
        '
        'uxfltFechaCreacionArchivo
        '
        Me.uxfltFechaCreacionArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaCreacionArchivo.CheckBox.AutoSize = True
        Me.uxfltFechaCreacionArchivo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaCreacionArchivo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaCreacionArchivo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaCreacionArchivo.CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.uxfltFechaCreacionArchivo.CheckBox.TabIndex = 0
        Me.uxfltFechaCreacionArchivo.CheckBox.Text = "F. creación arch."
        Me.uxfltFechaCreacionArchivo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaCreacionArchivo.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaCreacionArchivo.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaCreacionArchivo.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxfltFechaCreacionArchivo.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaAño
        Me.uxfltFechaCreacionArchivo.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltFechaCreacionArchivo.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaCreacionArchivo.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaCreacionArchivo.Location = New System.Drawing.Point(527, 89)
        Me.uxfltFechaCreacionArchivo.MargenPanelControles = 15
        Me.uxfltFechaCreacionArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaCreacionArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaCreacionArchivo.Name = "uxfltFechaCreacionArchivo"
        Me.uxfltFechaCreacionArchivo.NombreParametroDesde = "@FechaCreacionArchivoDesde"
        Me.uxfltFechaCreacionArchivo.NombreParametroHasta = "@FechaCreacionArchivoHasta"
        Me.uxfltFechaCreacionArchivo.ShowCheckBoxDesde = False
        Me.uxfltFechaCreacionArchivo.ShowCheckBoxHasta = False
        Me.uxfltFechaCreacionArchivo.Size = New System.Drawing.Size(331, 24)
        Me.uxfltFechaCreacionArchivo.TabIndex = 11
        '
        'uxfltDocumento
        '
        Me.uxfltDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDocumento.CheckBox.AutoSize = True
        Me.uxfltDocumento.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDocumento.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDocumento.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltDocumento.CheckBox.TabIndex = 0
        Me.uxfltDocumento.CheckBox.Text = "Documento"
        Me.uxfltDocumento.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDocumento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDocumento.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltDocumento.Location = New System.Drawing.Point(7, 65)
        Me.uxfltDocumento.MargenPanelControles = 0
        Me.uxfltDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDocumento.Name = "uxfltDocumento"
        Me.uxfltDocumento.NombreParametro = "@Documento"
        Me.uxfltDocumento.Size = New System.Drawing.Size(487, 24)
        Me.uxfltDocumento.TabIndex = 2
        Me.uxfltDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDocumento.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.IniciaCon
        Me.uxfltDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'ufltExtension
        '
        Me.ufltExtension.BackColor = System.Drawing.Color.Transparent
        Me.ufltExtension.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ufltExtension.CheckBox.AutoSize = True
        Me.ufltExtension.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ufltExtension.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.ufltExtension.CheckBox.Name = "uxchkFiltro"
        Me.ufltExtension.CheckBox.Size = New System.Drawing.Size(73, 17)
        Me.ufltExtension.CheckBox.TabIndex = 0
        Me.ufltExtension.CheckBox.Text = "Extensión"
        Me.ufltExtension.CheckBox.UseVisualStyleBackColor = False
        Me.ufltExtension.ColorFoco = System.Drawing.Color.LightCyan
        Me.ufltExtension.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.ufltExtension.Location = New System.Drawing.Point(348, 17)
        Me.ufltExtension.MargenPanelControles = -40
        Me.ufltExtension.Margin = New System.Windows.Forms.Padding(0)
        Me.ufltExtension.MinimumSize = New System.Drawing.Size(0, 24)
        Me.ufltExtension.Name = "ufltExtension"
        Me.ufltExtension.NombreParametro = "@Extension"
        Me.ufltExtension.Size = New System.Drawing.Size(161, 24)
        Me.ufltExtension.TabIndex = 5
        Me.ufltExtension.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ufltExtension.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.IniciaCon
        Me.ufltExtension.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltTipoArchivo
        '
        Me.uxfltTipoArchivo.AnadirElementoSinAsignar = True
        Me.uxfltTipoArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoArchivo.CheckBox.AutoSize = True
        Me.uxfltTipoArchivo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoArchivo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoArchivo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoArchivo.CheckBox.Size = New System.Drawing.Size(99, 17)
        Me.uxfltTipoArchivo.CheckBox.TabIndex = 0
        Me.uxfltTipoArchivo.CheckBox.Text = "Tipo de archivo"
        Me.uxfltTipoArchivo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoArchivo.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltTipoArchivo.Location = New System.Drawing.Point(7, 17)
        Me.uxfltTipoArchivo.MargenPanelControles = 0
        Me.uxfltTipoArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoArchivo.MiembroMostrar = "Nombre"
        Me.uxfltTipoArchivo.MiembroValor = "IdArchivoTipo"
        Me.uxfltTipoArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoArchivo.Name = "uxfltTipoArchivo"
        Me.uxfltTipoArchivo.NombreParametro = "@IdArchivoTipo"
        Me.uxfltTipoArchivo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdIdentidadConAcceso", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxfltTipoArchivo.ProcSelect = "up_ArchivosTipos_Select "
        Me.uxfltTipoArchivo.Size = New System.Drawing.Size(303, 24)
        Me.uxfltTipoArchivo.TabIndex = 0
        '
        'uxfltTipoPropietario
        '
        Me.uxfltTipoPropietario.AutoCargarDatos = True
        Me.uxfltTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario.CheckBox.Size = New System.Drawing.Size(115, 17)
        Me.uxfltTipoPropietario.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario.CheckBox.Text = "Pertenece al menú"
        Me.uxfltTipoPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltTipoPropietario.Location = New System.Drawing.Point(527, 17)
        Me.uxfltTipoPropietario.MargenPanelControles = 15
        Me.uxfltTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario.Name = "uxfltTipoPropietario"
        Me.uxfltTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietario.ProcSelect = "up_TiposPropietarios_Select"
        Me.uxfltTipoPropietario.Size = New System.Drawing.Size(397, 24)
        Me.uxfltTipoPropietario.TabIndex = 8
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
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltNombre.Location = New System.Drawing.Point(7, 41)
        Me.uxfltNombre.MargenPanelControles = 0
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(487, 24)
        Me.uxfltNombre.TabIndex = 1
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.IniciaCon
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.AutoCargarDatos = True
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.Buscador = True
        Me.uxfltPropietario.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.AlAbrirPadreYSeleccion
        Me.uxfltPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario.CheckBox.AutoSize = True
        Me.uxfltPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltPropietario.CheckBox.TabIndex = 0
        Me.uxfltPropietario.CheckBox.Text = "Pertenece al registro"
        Me.uxfltPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario.ControlEnlazado = Nothing
        Me.uxfltPropietario.DataTable = Nothing
        Me.uxfltPropietario.Enabled = False
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.TextBox
        Me.uxfltPropietario.Location = New System.Drawing.Point(527, 41)
        Me.uxfltPropietario.MargenPanelControles = 15
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MiembroMostrar = "ApellidosNombre"
        Me.uxfltPropietario.MiembroValor = "Id"
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario.NombreParametroFiltrado = "@ApellidosNombre"
        Me.uxfltPropietario.ProcSelect = "up_fx_Autores_Select"
        Me.uxfltPropietario.Size = New System.Drawing.Size(397, 24)
        Me.uxfltPropietario.TabIndex = 9
        Me.uxfltPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(932, 78)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 13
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
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonAsignarPropietario, Me.uxToolStripButtonAsignarArchivos, Me.uxToolStripButtonDeasignarArchivos, Me.uxToolStripButtonDuplicar, Me.uxToolStripButtonFirmarArchivo, Me.uxToolStripButtonCopiarPropietario, Me.uxToolStripButtonEnviarCorreo})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(181, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(171, 27)
        Me.uxToolStripOtros.TabIndex = 1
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
        Me.uxToolStripButtonAsignarPropietario.ToolTipText = "Asignar registro al archivo"
        '
        'uxToolStripButtonAsignarArchivos
        '
        Me.uxToolStripButtonAsignarArchivos.AutoSize = False
        Me.uxToolStripButtonAsignarArchivos.AutoToolTip = False
        Me.uxToolStripButtonAsignarArchivos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarArchivos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarArchivos.Name = "uxToolStripButtonAsignarArchivos"
        Me.uxToolStripButtonAsignarArchivos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAsignarArchivos.Text = "Presupuesto16"
        Me.uxToolStripButtonAsignarArchivos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAsignarArchivos.ToolTipText = "Asignar archivo existente"
        '
        'uxToolStripButtonDeasignarArchivos
        '
        Me.uxToolStripButtonDeasignarArchivos.AutoSize = False
        Me.uxToolStripButtonDeasignarArchivos.AutoToolTip = False
        Me.uxToolStripButtonDeasignarArchivos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonDeasignarArchivos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonDeasignarArchivos.Name = "uxToolStripButtonDeasignarArchivos"
        Me.uxToolStripButtonDeasignarArchivos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonDeasignarArchivos.Text = "EditarEliminar16"
        Me.uxToolStripButtonDeasignarArchivos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonDeasignarArchivos.ToolTipText = "Desasignar archivo"
        '
        'uxToolStripButtonDuplicar
        '
        Me.uxToolStripButtonDuplicar.AutoSize = False
        Me.uxToolStripButtonDuplicar.AutoToolTip = False
        Me.uxToolStripButtonDuplicar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonDuplicar.Name = "uxToolStripButtonDuplicar"
        Me.uxToolStripButtonDuplicar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonDuplicar.Text = "Duplicar16"
        Me.uxToolStripButtonDuplicar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonDuplicar.ToolTipText = "Copiar"
        '
        'uxToolStripButtonFirmarArchivo
        '
        Me.uxToolStripButtonFirmarArchivo.AutoSize = False
        Me.uxToolStripButtonFirmarArchivo.AutoToolTip = False
        Me.uxToolStripButtonFirmarArchivo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonFirmarArchivo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonFirmarArchivo.Name = "uxToolStripButtonFirmarArchivo"
        Me.uxToolStripButtonFirmarArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonFirmarArchivo.Text = "Pluma16"
        Me.uxToolStripButtonFirmarArchivo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonFirmarArchivo.ToolTipText = "Firmar archivo"
        '
        'uxToolStripButtonCopiarPropietario
        '
        Me.uxToolStripButtonCopiarPropietario.AutoSize = False
        Me.uxToolStripButtonCopiarPropietario.AutoToolTip = False
        Me.uxToolStripButtonCopiarPropietario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCopiarPropietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCopiarPropietario.Name = "uxToolStripButtonCopiarPropietario"
        Me.uxToolStripButtonCopiarPropietario.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonCopiarPropietario.Text = "Seguir16"
        Me.uxToolStripButtonCopiarPropietario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonCopiarPropietario.ToolTipText = "Copiar archivo y asignarlo a un registro"
        '
        'uxToolStripButtonEnviarCorreo
        '
        Me.uxToolStripButtonEnviarCorreo.AutoSize = False
        Me.uxToolStripButtonEnviarCorreo.AutoToolTip = False
        Me.uxToolStripButtonEnviarCorreo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEnviarCorreo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEnviarCorreo.Name = "uxToolStripButtonEnviarCorreo"
        Me.uxToolStripButtonEnviarCorreo.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEnviarCorreo.Text = "Correo16"
        Me.uxToolStripButtonEnviarCorreo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEnviarCorreo.ToolTipText = "Enviar correo"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(569, 0)
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDatos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDatos.TabIndex = 2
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
        'i
        '
        Me.i.AutoSize = False
        Me.i.AutoToolTip = False
        Me.i.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.i.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.i.Name = "i"
        Me.i.Size = New System.Drawing.Size(24, 24)
        Me.i.Text = "Seguir16"
        Me.i.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.i.ToolTipText = "Asignar"
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'ArchivosForm
        '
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
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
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
        Me.Name = "ArchivosForm"
        Me.NombreId = "@IdArchivo"
        Me.NombreIdRegistro = "IdArchivo"
        Me.ProcDelete = "up_Archivos_Delete"
        Me.ProcInsert = "up_Archivos_Insert"
        Me.ProcSelect = "up_Archivos_Select"
        Me.ProcUpdate = "up_Archivos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Presupuesto16"
        Me.Text = "Archivos"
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
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxgbxFiltros.PerformLayout()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
