<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModuloCampañasIntegrantesForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModuloCampañasIntegrantesForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxlblObservaciones = New System.Windows.Forms.Label
        Me.uxtxtObservaciones = New Recursos.TextBoxI
        Me.uxgrdContactos = New System.Windows.Forms.DataGridView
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
        Me.uxColumnNombrePropietarioAsociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClasificadoComo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRellamada = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcionContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdCampañaIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCampaña = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnContactos = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnCampaña = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCampañaEstadoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnaCampañaEstadoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCampañaPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCampañaPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonal_AñadidoPor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDocumento = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnRazonSocial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoPostal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnWeb = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnFax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumContactosPlanificados = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnNumContactosRealizados = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnObservacionesIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltCampaña = New Recursos.FiltroBuscar
        Me.uxfltRazonSocial = New Recursos.FiltroText
        Me.uxfltDocumento = New Recursos.FiltroText
        Me.uxfltPersonal = New Recursos.FiltroBuscar
        Me.uxfltTipoEstado = New Recursos.FiltroCombo
        Me.uxfltNombre = New Recursos.FiltroText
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
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonEliminarSeleccionados = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonAñadirIntegrantes = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonAsignarPersonal = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVentasCruzadas = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdContactos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionArchivos
        '
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "Nombre"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "IdCampañaIntegrante"
        Me.myInformacionArchivos.UsarPanel = True
        '
        'myInformacionInformes
        '
        Me.myInformacionInformes.CampoEmail = "Mail"
        Me.myInformacionInformes.CampoIdentificador = "IdCampañaIntegrante"
        Me.myInformacionInformes.UsarVersion2 = True
        '
        'myInformacionAvisos
        '
        Me.myInformacionAvisos.CampoEmail = "Mail"
        Me.myInformacionAvisos.CampoIdPropietario = "IdCampañaIntegrante"
        Me.myInformacionAvisos.NombreOrigenEnvio = "ModuloCampañasIntegrantesForm"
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxlblObservaciones)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxtxtObservaciones)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdContactos)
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
        'uxlblObservaciones
        '
        Me.uxlblObservaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblObservaciones.AutoSize = True
        Me.uxlblObservaciones.Location = New System.Drawing.Point(3, 619)
        Me.uxlblObservaciones.Name = "uxlblObservaciones"
        Me.uxlblObservaciones.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservaciones.TabIndex = 4
        Me.uxlblObservaciones.Text = "Observaciones"
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.AcceptsReturn = True
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxtxtObservaciones.Enabled = False
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(3, 635)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(1006, 43)
        Me.uxtxtObservaciones.TabIndex = 5
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Comun
        '
        'uxgrdContactos
        '
        Me.uxgrdContactos.AllowUserToAddRows = False
        Me.uxgrdContactos.AllowUserToDeleteRows = False
        Me.uxgrdContactos.AllowUserToResizeRows = False
        Me.uxgrdContactos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdContactos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdContactos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdContactos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdContactos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContacto, Me.uxColumnIdTipoPropietarioRealizador, Me.uxColumnIdTipoPropietarioAsociado, Me.uxColumnIdPropietarioRealizador, Me.uxColumnIdPropietarioAsociado, Me.uxColumnNivel, Me.uxColumnNombrePropietarioRealizador, Me.uxColumnFecha, Me.uxColumnHora, Me.uxColumnNumero, Me.uxColumnPlanificadoRealizado, Me.uxColumnPlanificadoRealizadoTexto, Me.uxColumnTipo, Me.uxColumnNombrePropietarioAsociado, Me.uxColumnPersonaContacto, Me.uxColumnClasificadoComo, Me.uxColumnRellamada, Me.uxColumnObservaciones, Me.uxColumnDescripcionContacto})
        Me.uxgrdContactos.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdContactos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdContactos.Location = New System.Drawing.Point(81, 205)
        Me.uxgrdContactos.Name = "uxgrdContactos"
        Me.uxgrdContactos.ReadOnly = True
        Me.uxgrdContactos.RowHeadersWidth = 22
        Me.uxgrdContactos.Size = New System.Drawing.Size(876, 174)
        Me.uxgrdContactos.TabIndex = 2
        Me.uxgrdContactos.Visible = False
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
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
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
        DataGridViewCellStyle2.Format = "t"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnHora.DefaultCellStyle = DataGridViewCellStyle2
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
        Me.uxColumnNombrePropietarioAsociado.HeaderText = "Asociado"
        Me.uxColumnNombrePropietarioAsociado.Name = "uxColumnNombrePropietarioAsociado"
        Me.uxColumnNombrePropietarioAsociado.ReadOnly = True
        Me.uxColumnNombrePropietarioAsociado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCampañaIntegrante, Me.uxColumnIdCampaña, Me.uxColumnContactos, Me.uxColumnCampaña, Me.uxColumnIdCampañaEstadoIntegrante, Me.uxColumnaCampañaEstadoIntegrante, Me.uxColumnIdCampañaPersonal, Me.uxColumnIdTipoPropietario, Me.uxColumnTipoPropietario, Me.uxColumnIdPropietario, Me.uxColumnCampañaPersonal, Me.uxColumnPersonal_AñadidoPor, Me.uxColumnIdTipoDocumento, Me.uxColumnTipoDocumento, Me.uxColumnDocumento, Me.uxColumnRazonSocial, Me.uxColumnNombre, Me.uxColumnDireccion, Me.uxColumnCodigoPostal, Me.uxColumnPoblacion, Me.uxColumnTelefono, Me.uxColumnMail, Me.uxColumnWeb, Me.uxColumnFax, Me.uxColumnNumContactosPlanificados, Me.uxColumnNumContactosRealizados, Me.uxColumnObservacionesIntegrante, Me.uxColumnColor})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 109)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.RowHeadersWidth = 23
        Me.uxgrd.Size = New System.Drawing.Size(1006, 507)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdCampañaIntegrante
        '
        Me.uxColumnIdCampañaIntegrante.DataPropertyName = "IdCampañaIntegrante"
        Me.uxColumnIdCampañaIntegrante.HeaderText = "IdCampañaIntegrante"
        Me.uxColumnIdCampañaIntegrante.Name = "uxColumnIdCampañaIntegrante"
        Me.uxColumnIdCampañaIntegrante.ReadOnly = True
        Me.uxColumnIdCampañaIntegrante.Visible = False
        '
        'uxColumnIdCampaña
        '
        Me.uxColumnIdCampaña.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdCampaña.DataPropertyName = "IdCampaña"
        Me.uxColumnIdCampaña.HeaderText = "IdCampaña"
        Me.uxColumnIdCampaña.Name = "uxColumnIdCampaña"
        Me.uxColumnIdCampaña.ReadOnly = True
        Me.uxColumnIdCampaña.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIdCampaña.Visible = False
        Me.uxColumnIdCampaña.Width = 200
        '
        'uxColumnContactos
        '
        Me.uxColumnContactos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnContactos.Description = "Contactos del integrante"
        Me.uxColumnContactos.HeaderText = ""
        Me.uxColumnContactos.Name = "uxColumnContactos"
        Me.uxColumnContactos.ReadOnly = True
        Me.uxColumnContactos.Width = 23
        '
        'uxColumnCampaña
        '
        Me.uxColumnCampaña.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCampaña.DataPropertyName = "Campaña"
        Me.uxColumnCampaña.HeaderText = "Campaña"
        Me.uxColumnCampaña.Name = "uxColumnCampaña"
        Me.uxColumnCampaña.ReadOnly = True
        Me.uxColumnCampaña.Width = 200
        '
        'uxColumnIdCampañaEstadoIntegrante
        '
        Me.uxColumnIdCampañaEstadoIntegrante.DataPropertyName = "IdCampañaEstadoIntegrante"
        Me.uxColumnIdCampañaEstadoIntegrante.HeaderText = "IdCampañaEstadoIntegrante"
        Me.uxColumnIdCampañaEstadoIntegrante.Name = "uxColumnIdCampañaEstadoIntegrante"
        Me.uxColumnIdCampañaEstadoIntegrante.ReadOnly = True
        Me.uxColumnIdCampañaEstadoIntegrante.Visible = False
        '
        'uxColumnaCampañaEstadoIntegrante
        '
        Me.uxColumnaCampañaEstadoIntegrante.DataPropertyName = "CampañaEstadoIntegrante"
        Me.uxColumnaCampañaEstadoIntegrante.HeaderText = "Estado"
        Me.uxColumnaCampañaEstadoIntegrante.Name = "uxColumnaCampañaEstadoIntegrante"
        Me.uxColumnaCampañaEstadoIntegrante.ReadOnly = True
        Me.uxColumnaCampañaEstadoIntegrante.ToolTipText = "Estado del integrante en la campaña"
        Me.uxColumnaCampañaEstadoIntegrante.Width = 90
        '
        'uxColumnIdCampañaPersonal
        '
        Me.uxColumnIdCampañaPersonal.DataPropertyName = "IdCampañaPersonal"
        Me.uxColumnIdCampañaPersonal.HeaderText = "IdCampañaPersonal"
        Me.uxColumnIdCampañaPersonal.Name = "uxColumnIdCampañaPersonal"
        Me.uxColumnIdCampañaPersonal.ReadOnly = True
        Me.uxColumnIdCampañaPersonal.Visible = False
        '
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.ReadOnly = True
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxColumnTipoPropietario
        '
        Me.uxColumnTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnTipoPropietario.HeaderText = "Tipo"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        Me.uxColumnTipoPropietario.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnTipoPropietario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnTipoPropietario.Width = 60
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnCampañaPersonal
        '
        Me.uxColumnCampañaPersonal.DataPropertyName = "CampañaPersonal"
        Me.uxColumnCampañaPersonal.HeaderText = "Asignado a"
        Me.uxColumnCampañaPersonal.Name = "uxColumnCampañaPersonal"
        Me.uxColumnCampañaPersonal.ReadOnly = True
        Me.uxColumnCampañaPersonal.Width = 110
        '
        'uxColumnPersonal_AñadidoPor
        '
        Me.uxColumnPersonal_AñadidoPor.DataPropertyName = "Personal_AñadidoPor"
        Me.uxColumnPersonal_AñadidoPor.HeaderText = "Añadido por"
        Me.uxColumnPersonal_AñadidoPor.Name = "uxColumnPersonal_AñadidoPor"
        '
        'uxColumnIdTipoDocumento
        '
        Me.uxColumnIdTipoDocumento.DataPropertyName = "IdTipoDocumento"
        Me.uxColumnIdTipoDocumento.HeaderText = "IdTipoDocumento"
        Me.uxColumnIdTipoDocumento.Name = "uxColumnIdTipoDocumento"
        Me.uxColumnIdTipoDocumento.ReadOnly = True
        Me.uxColumnIdTipoDocumento.Visible = False
        '
        'uxColumnTipoDocumento
        '
        Me.uxColumnTipoDocumento.DataPropertyName = "TipoDocumento"
        Me.uxColumnTipoDocumento.HeaderText = "T.Doc"
        Me.uxColumnTipoDocumento.Name = "uxColumnTipoDocumento"
        Me.uxColumnTipoDocumento.ReadOnly = True
        Me.uxColumnTipoDocumento.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnTipoDocumento.ToolTipText = "Tipo de documento de identidad"
        Me.uxColumnTipoDocumento.Width = 40
        '
        'uxColumnDocumento
        '
        Me.uxColumnDocumento.DataPropertyName = "Documento"
        Me.uxColumnDocumento.HeaderText = "Documento"
        Me.uxColumnDocumento.Name = "uxColumnDocumento"
        Me.uxColumnDocumento.ReadOnly = True
        Me.uxColumnDocumento.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnDocumento.ToolTipText = "Documento de identidad"
        Me.uxColumnDocumento.Width = 70
        '
        'uxColumnRazonSocial
        '
        Me.uxColumnRazonSocial.DataPropertyName = "RazonSocial"
        Me.uxColumnRazonSocial.HeaderText = "R. Social"
        Me.uxColumnRazonSocial.Name = "uxColumnRazonSocial"
        Me.uxColumnRazonSocial.ReadOnly = True
        Me.uxColumnRazonSocial.ToolTipText = "Razón social"
        Me.uxColumnRazonSocial.Width = 120
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnNombre.Width = 120
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Direccion"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        Me.uxColumnDireccion.Width = 120
        '
        'uxColumnCodigoPostal
        '
        Me.uxColumnCodigoPostal.DataPropertyName = "CodigoPostal"
        Me.uxColumnCodigoPostal.HeaderText = "C.P."
        Me.uxColumnCodigoPostal.Name = "uxColumnCodigoPostal"
        Me.uxColumnCodigoPostal.ReadOnly = True
        Me.uxColumnCodigoPostal.Width = 40
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        Me.uxColumnPoblacion.Width = 90
        '
        'uxColumnTelefono
        '
        Me.uxColumnTelefono.DataPropertyName = "Telefono"
        Me.uxColumnTelefono.HeaderText = "Teléfono"
        Me.uxColumnTelefono.Name = "uxColumnTelefono"
        Me.uxColumnTelefono.ReadOnly = True
        Me.uxColumnTelefono.Width = 65
        '
        'uxColumnMail
        '
        Me.uxColumnMail.DataPropertyName = "Mail"
        Me.uxColumnMail.HeaderText = "Mail"
        Me.uxColumnMail.Name = "uxColumnMail"
        Me.uxColumnMail.ReadOnly = True
        Me.uxColumnMail.Width = 80
        '
        'uxColumnWeb
        '
        Me.uxColumnWeb.DataPropertyName = "Web"
        Me.uxColumnWeb.HeaderText = "Web"
        Me.uxColumnWeb.Name = "uxColumnWeb"
        Me.uxColumnWeb.ReadOnly = True
        '
        'uxColumnFax
        '
        Me.uxColumnFax.DataPropertyName = "Fax"
        Me.uxColumnFax.HeaderText = "Fax"
        Me.uxColumnFax.Name = "uxColumnFax"
        Me.uxColumnFax.ReadOnly = True
        Me.uxColumnFax.Width = 65
        '
        'uxColumnNumContactosPlanificados
        '
        Me.uxColumnNumContactosPlanificados.DataPropertyName = "NumContactosPlanificados"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumContactosPlanificados.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnNumContactosPlanificados.HeaderText = "Nº cont. Planif."
        Me.uxColumnNumContactosPlanificados.Name = "uxColumnNumContactosPlanificados"
        Me.uxColumnNumContactosPlanificados.ReadOnly = True
        Me.uxColumnNumContactosPlanificados.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNumContactosPlanificados.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnNumContactosPlanificados.Width = 45
        '
        'uxColumnNumContactosRealizados
        '
        Me.uxColumnNumContactosRealizados.DataPropertyName = "NumContactosRealizados"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumContactosRealizados.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnNumContactosRealizados.HeaderText = "Nº cont. Realiz."
        Me.uxColumnNumContactosRealizados.Name = "uxColumnNumContactosRealizados"
        Me.uxColumnNumContactosRealizados.ReadOnly = True
        Me.uxColumnNumContactosRealizados.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNumContactosRealizados.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnNumContactosRealizados.Width = 45
        '
        'uxColumnObservacionesIntegrante
        '
        Me.uxColumnObservacionesIntegrante.DataPropertyName = "Observaciones"
        Me.uxColumnObservacionesIntegrante.HeaderText = "Observaciones"
        Me.uxColumnObservacionesIntegrante.Name = "uxColumnObservacionesIntegrante"
        Me.uxColumnObservacionesIntegrante.Width = 200
        '
        'uxColumnColor
        '
        Me.uxColumnColor.DataPropertyName = "Color"
        Me.uxColumnColor.HeaderText = "Color"
        Me.uxColumnColor.Name = "uxColumnColor"
        Me.uxColumnColor.ReadOnly = True
        Me.uxColumnColor.Visible = False
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCampaña)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltRazonSocial)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDocumento)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPersonal)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoEstado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 100)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltCampaña
        '
        Me.uxfltCampaña.AnchoListBox = 0
        Me.uxfltCampaña.AutoCargarDatos = True
        Me.uxfltCampaña.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCampaña.Buscador = True
        Me.uxfltCampaña.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Enlazado
        Me.uxfltCampaña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCampaña.CheckBox.AutoSize = True
        Me.uxfltCampaña.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCampaña.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCampaña.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCampaña.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltCampaña.CheckBox.TabIndex = 0
        Me.uxfltCampaña.CheckBox.Text = "Campaña"
        Me.uxfltCampaña.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCampaña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCampaña.ControlEnlazado = Nothing
        Me.uxfltCampaña.DataTable = Nothing
        Me.uxfltCampaña.Estilo = Recursos.FiltroBase.EstiloControl.Completo
        Me.uxfltCampaña.GenerarCadenaFiltrado = False
        Me.uxfltCampaña.GenerarParametros = False
        Me.uxfltCampaña.IgnorarAcentos = False
        Me.uxfltCampaña.LanzarClickBotonF4 = False
        Me.uxfltCampaña.Location = New System.Drawing.Point(7, 41)
        Me.uxfltCampaña.MargenPanelControles = 0
        Me.uxfltCampaña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCampaña.MiembroFiltrar = Nothing
        Me.uxfltCampaña.MiembroMostrar = "Nombre"
        Me.uxfltCampaña.MiembroValor = "IdCampaña"
        Me.uxfltCampaña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCampaña.Name = "uxfltCampaña"
        Me.uxfltCampaña.NombreParametro = "@IdCampaña"
        Me.uxfltCampaña.NombreParametroFiltrado = "@Nombre"
        Me.uxfltCampaña.ProcSelect = "up_cp_Campañas_Select"
        Me.uxfltCampaña.Size = New System.Drawing.Size(463, 24)
        Me.uxfltCampaña.TabIndex = 1
        Me.uxfltCampaña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCampaña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Comun
        '
        'uxfltRazonSocial
        '
        Me.uxfltRazonSocial.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRazonSocial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltRazonSocial.CheckBox.AutoSize = True
        Me.uxfltRazonSocial.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRazonSocial.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltRazonSocial.CheckBox.Name = "uxchkFiltro"
        Me.uxfltRazonSocial.CheckBox.Size = New System.Drawing.Size(83, 17)
        Me.uxfltRazonSocial.CheckBox.TabIndex = 0
        Me.uxfltRazonSocial.CheckBox.Text = "RazonSocial"
        Me.uxfltRazonSocial.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltRazonSocial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltRazonSocial.Estilo = Recursos.FiltroBase.EstiloControl.Completo
        Me.uxfltRazonSocial.Location = New System.Drawing.Point(481, 65)
        Me.uxfltRazonSocial.MargenPanelControles = 0
        Me.uxfltRazonSocial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltRazonSocial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltRazonSocial.Name = "uxfltRazonSocial"
        Me.uxfltRazonSocial.NombreParametro = "@RazonSocial"
        Me.uxfltRazonSocial.Size = New System.Drawing.Size(439, 24)
        Me.uxfltRazonSocial.TabIndex = 5
        Me.uxfltRazonSocial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltRazonSocial.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltRazonSocial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Comun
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
        Me.uxfltDocumento.Estilo = Recursos.FiltroBase.EstiloControl.Completo
        Me.uxfltDocumento.Location = New System.Drawing.Point(481, 41)
        Me.uxfltDocumento.MargenPanelControles = 0
        Me.uxfltDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDocumento.Name = "uxfltDocumento"
        Me.uxfltDocumento.NombreParametro = "@Documento"
        Me.uxfltDocumento.Size = New System.Drawing.Size(240, 24)
        Me.uxfltDocumento.TabIndex = 4
        Me.uxfltDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDocumento.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Comun
        '
        'uxfltPersonal
        '
        Me.uxfltPersonal.AnchoListBox = 0
        Me.uxfltPersonal.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPersonal.Buscador = True
        Me.uxfltPersonal.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Enlazado
        Me.uxfltPersonal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPersonal.CheckBox.AutoSize = True
        Me.uxfltPersonal.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPersonal.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPersonal.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPersonal.CheckBox.Size = New System.Drawing.Size(79, 17)
        Me.uxfltPersonal.CheckBox.TabIndex = 0
        Me.uxfltPersonal.CheckBox.Text = "Asignado a"
        Me.uxfltPersonal.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPersonal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPersonal.ControlEnlazado = Nothing
        Me.uxfltPersonal.DataTable = Nothing
        Me.uxfltPersonal.Estilo = Recursos.FiltroBase.EstiloControl.Completo
        Me.uxfltPersonal.IgnorarAcentos = False
        Me.uxfltPersonal.LanzarClickBotonF4 = False
        Me.uxfltPersonal.Location = New System.Drawing.Point(481, 17)
        Me.uxfltPersonal.MargenPanelControles = 0
        Me.uxfltPersonal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPersonal.MiembroFiltrar = Nothing
        Me.uxfltPersonal.MiembroMostrar = ""
        Me.uxfltPersonal.MiembroValor = ""
        Me.uxfltPersonal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPersonal.Name = "uxfltPersonal"
        Me.uxfltPersonal.NombreParametro = "@IdPersonal"
        Me.uxfltPersonal.NombreParametroFiltrado = ""
        Me.uxfltPersonal.ProcSelect = ""
        Me.uxfltPersonal.Size = New System.Drawing.Size(439, 24)
        Me.uxfltPersonal.TabIndex = 3
        Me.uxfltPersonal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPersonal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Comun
        '
        'uxfltTipoEstado
        '
        Me.uxfltTipoEstado.AnadirElementoSinAsignar = True
        Me.uxfltTipoEstado.AutoCargarDatos = True
        Me.uxfltTipoEstado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoEstado.CheckBox.AutoSize = True
        Me.uxfltTipoEstado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoEstado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoEstado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoEstado.CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.uxfltTipoEstado.CheckBox.TabIndex = 0
        Me.uxfltTipoEstado.CheckBox.Text = "Estado en campaña"
        Me.uxfltTipoEstado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoEstado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoEstado.Estilo = Recursos.FiltroBase.EstiloControl.Completo
        Me.uxfltTipoEstado.Location = New System.Drawing.Point(7, 65)
        Me.uxfltTipoEstado.MargenPanelControles = 10
        Me.uxfltTipoEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoEstado.MiembroMostrar = "Nombre"
        Me.uxfltTipoEstado.MiembroValor = "IdTipo"
        Me.uxfltTipoEstado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoEstado.Name = "uxfltTipoEstado"
        Me.uxfltTipoEstado.NombreParametro = "@IdTipoEstadoIntegrante"
        Me.uxfltTipoEstado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "22"))
        Me.uxfltTipoEstado.ProcSelect = "up_Tipos_Select"
        Me.uxfltTipoEstado.SeleccionarSiempre = True
        Me.uxfltTipoEstado.Size = New System.Drawing.Size(463, 24)
        Me.uxfltTipoEstado.TabIndex = 2
        Me.uxfltTipoEstado.UsarComboEscribe = True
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
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Completo
        Me.uxfltNombre.Location = New System.Drawing.Point(7, 17)
        Me.uxfltNombre.MargenPanelControles = 0
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(463, 24)
        Me.uxfltNombre.TabIndex = 0
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Comun
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 39)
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
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonEliminarSeleccionados, Me.uxToolStripButtonAñadirIntegrantes, Me.uxToolStripButtonAsignarPersonal, Me.uxToolStripButtonVentasCruzadas})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(495, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(130, 27)
        Me.uxToolStripOtros.TabIndex = 3
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonEliminarSeleccionados
        '
        Me.uxToolStripButtonEliminarSeleccionados.AutoSize = False
        Me.uxToolStripButtonEliminarSeleccionados.AutoToolTip = False
        Me.uxToolStripButtonEliminarSeleccionados.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminarSeleccionados.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminarSeleccionados.Name = "uxToolStripButtonEliminarSeleccionados"
        Me.uxToolStripButtonEliminarSeleccionados.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminarSeleccionados.Tag = ""
        Me.uxToolStripButtonEliminarSeleccionados.Text = "CheckNoVarios16"
        Me.uxToolStripButtonEliminarSeleccionados.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminarSeleccionados.ToolTipText = "Eliminar seleccionados"
        '
        'uxToolStripButtonAñadirIntegrantes
        '
        Me.uxToolStripButtonAñadirIntegrantes.AutoSize = False
        Me.uxToolStripButtonAñadirIntegrantes.AutoToolTip = False
        Me.uxToolStripButtonAñadirIntegrantes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAñadirIntegrantes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAñadirIntegrantes.Name = "uxToolStripButtonAñadirIntegrantes"
        Me.uxToolStripButtonAñadirIntegrantes.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAñadirIntegrantes.Tag = ""
        Me.uxToolStripButtonAñadirIntegrantes.Text = "PersonaAsignar16"
        Me.uxToolStripButtonAñadirIntegrantes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAñadirIntegrantes.ToolTipText = "Añadir integrantes"
        '
        'uxToolStripButtonAsignarPersonal
        '
        Me.uxToolStripButtonAsignarPersonal.AutoSize = False
        Me.uxToolStripButtonAsignarPersonal.AutoToolTip = False
        Me.uxToolStripButtonAsignarPersonal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarPersonal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarPersonal.Name = "uxToolStripButtonAsignarPersonal"
        Me.uxToolStripButtonAsignarPersonal.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAsignarPersonal.Tag = ""
        Me.uxToolStripButtonAsignarPersonal.Text = "Cliente16"
        Me.uxToolStripButtonAsignarPersonal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAsignarPersonal.ToolTipText = "Asignar personal"
        '
        'uxToolStripButtonVentasCruzadas
        '
        Me.uxToolStripButtonVentasCruzadas.AutoSize = False
        Me.uxToolStripButtonVentasCruzadas.AutoToolTip = False
        Me.uxToolStripButtonVentasCruzadas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVentasCruzadas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVentasCruzadas.Name = "uxToolStripButtonVentasCruzadas"
        Me.uxToolStripButtonVentasCruzadas.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVentasCruzadas.Tag = ""
        Me.uxToolStripButtonVentasCruzadas.Text = "Registradora16"
        Me.uxToolStripButtonVentasCruzadas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVentasCruzadas.ToolTipText = "Crear venta cruzada"
        '
        'ModuloCampañasIntegrantesForm
        '
        Me.Alto = 300
        Me.AltoGrid = 507
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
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
        Me.Name = "ModuloCampañasIntegrantesForm"
        Me.NombreId = "@IdCampañaIntegrante"
        Me.NombreIdRegistro = "IdCampañaIntegrante"
        Me.NombreMostrarModoSeleccion = "Nombre"
        Me.NombreValorModoSeleccion = "IdCampañaIntegrante"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_cp_CampañasIntegrantes_Delete"
        Me.ProcInsert = "up_cp_CampañasIntegrantes_Insert"
        Me.ProcSelect = "up_cp_CampañasIntegrantes_Select"
        Me.ProcUpdate = "up_cp_CampañasIntegrantes_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Grupos16"
        Me.Text = "Integrantes"
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.ToolStripProgressBar = Me.uxToolStripProgressBar
        Me.ToolStripStatusLabelFiltro = Me.uxToolStripStatusLabelFiltro
        Me.ToolStripStatusLabelRegistros = Me.uxToolStripStatusLabelRegistros
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.ContentPanel.PerformLayout()
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        CType(Me.uxgrdContactos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltNombre As Recursos.FiltroText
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
    Friend WithEvents uxgrdContactos As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlanificadoRealizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlanificadoRealizadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPersonaContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClasificadoComo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRellamada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonEliminarSeleccionados As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonAñadirIntegrantes As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltTipoEstado As Recursos.FiltroCombo
    Friend WithEvents uxToolStripButtonAsignarPersonal As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxlblObservaciones As System.Windows.Forms.Label
    Friend WithEvents uxtxtObservaciones As Recursos.TextBoxI
    Friend WithEvents uxfltPersonal As Recursos.FiltroBuscar
    Friend WithEvents uxfltRazonSocial As Recursos.FiltroText
    Friend WithEvents uxfltDocumento As Recursos.FiltroText
    Friend WithEvents uxfltCampaña As Recursos.FiltroBuscar
    Friend WithEvents uxColumnIdCampañaIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampaña As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContactos As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnCampaña As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampañaEstadoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnaCampañaEstadoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampañaPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCampañaPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPersonal_AñadidoPor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnRazonSocial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnWeb As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumContactosPlanificados As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnNumContactosRealizados As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnObservacionesIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripButtonVentasCruzadas As System.Windows.Forms.ToolStripButton
End Class
