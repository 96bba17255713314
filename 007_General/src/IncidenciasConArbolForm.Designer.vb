<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncidenciasConArbolForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IncidenciasConArbolForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxSplitContainerRaiz = New System.Windows.Forms.SplitContainer()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdIncidencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoPropietarioAsociado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPropietarioAsociado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombrePropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoIncidencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombrePropietarioAsociado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnClasificadoComo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIncidencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxSplitContainerArbol = New System.Windows.Forms.SplitContainer()
        Me.uxSplitContainerDetalles = New System.Windows.Forms.SplitContainer()
        Me.uxArbol_v1 = New General.ArbolConsultas()
        Me.uxArbol_v2 = New General.ArbolConsultas_v2()
        Me.uxcmbConsulta = New Recursos.LabelCombo()
        Me.uxgbxObservaciones = New System.Windows.Forms.GroupBox()
        Me.uxtxtIncidencia = New Recursos.TextBoxI()
        Me.uxGroupBoxTotal = New System.Windows.Forms.GroupBox()
        Me.uxtxtTotal = New Recursos.TextBoxI()
        Me.uxlblTotal = New System.Windows.Forms.Label()
        Me.uxGroupBoxAgrupados = New System.Windows.Forms.GroupBox()
        Me.uxlblColorPersona = New System.Windows.Forms.Label()
        Me.uxlblColorFecha = New System.Windows.Forms.Label()
        Me.uxlblColorDetalle = New System.Windows.Forms.Label()
        Me.uxchkPersona = New System.Windows.Forms.CheckBox()
        Me.uxchkFecha = New System.Windows.Forms.CheckBox()
        Me.uxchkDetalle = New System.Windows.Forms.CheckBox()
        Me.uxlblRealizador = New System.Windows.Forms.Label()
        Me.uxlblFecha = New System.Windows.Forms.Label()
        Me.uxlblDetalle = New System.Windows.Forms.Label()
        Me.uxlblObservaciones = New System.Windows.Forms.Label()
        Me.uxGroupBoxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltTipoPropietario_Realizador = New Recursos.FiltroCombo()
        Me.uxfltPropietario_Realizador = New Recursos.FiltroBuscar()
        Me.uxfltTipoPropietario_Asociado = New Recursos.FiltroCombo()
        Me.uxfltPropietario_Asociado = New Recursos.FiltroBuscar()
        Me.uxfltClasificado = New Recursos.FiltroCombo()
        Me.uxfltEstado = New Recursos.FiltroCombo()
        Me.ufltTipoIncidencia = New Recursos.FiltroCombo()
        Me.uxfltFechaIncidencia = New Recursos.FiltroDateDesdeHasta()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonIncidenciasClasificacion = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonIncidenciasTipos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxSplitContainerRaiz.Panel1.SuspendLayout()
        Me.uxSplitContainerRaiz.Panel2.SuspendLayout()
        Me.uxSplitContainerRaiz.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxSplitContainerArbol.Panel1.SuspendLayout()
        Me.uxSplitContainerArbol.SuspendLayout()
        Me.uxSplitContainerDetalles.Panel1.SuspendLayout()
        Me.uxSplitContainerDetalles.Panel2.SuspendLayout()
        Me.uxSplitContainerDetalles.SuspendLayout()
        Me.uxgbxObservaciones.SuspendLayout()
        Me.uxGroupBoxTotal.SuspendLayout()
        Me.uxGroupBoxAgrupados.SuspendLayout()
        Me.uxGroupBoxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionArchivos
        '
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "Incidencia"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "IdIncidencia"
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxSplitContainerRaiz)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxlblObservaciones)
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
        Me.uxToolStripStatusLabelFiltro.BorderSides = CType(System.Windows.Forms.ToolStripStatusLabelBorderSides.All, System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me.uxToolStripStatusLabelRegistros.BorderSides = CType(System.Windows.Forms.ToolStripStatusLabelBorderSides.All, System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        'uxSplitContainerRaiz
        '
        Me.uxSplitContainerRaiz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxSplitContainerRaiz.Location = New System.Drawing.Point(3, 105)
        Me.uxSplitContainerRaiz.Name = "uxSplitContainerRaiz"
        Me.uxSplitContainerRaiz.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'uxSplitContainerRaiz.Panel1
        '
        Me.uxSplitContainerRaiz.Panel1.Controls.Add(Me.uxgrd)
        '
        'uxSplitContainerRaiz.Panel2
        '
        Me.uxSplitContainerRaiz.Panel2.Controls.Add(Me.uxSplitContainerArbol)
        Me.uxSplitContainerRaiz.Size = New System.Drawing.Size(1006, 571)
        Me.uxSplitContainerRaiz.SplitterDistance = 168
        Me.uxSplitContainerRaiz.TabIndex = 6
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdIncidencia, Me.uxColumnIdTipoPropietarioRealizador, Me.uxColumnIdTipoPropietarioAsociado, Me.uxColumnIdPropietarioRealizador, Me.uxColumnIdPropietarioAsociado, Me.uxColumnNivel, Me.uxColumnNombrePropietarioRealizador, Me.uxColumnFecha, Me.uxColumnHora, Me.uxColumnNumero, Me.uxColumnTipoIncidencia, Me.uxColumnNombrePropietarioAsociado, Me.uxColumnClasificadoComo, Me.uxColumnIncidencia})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(0, 0)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(1006, 168)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdIncidencia
        '
        Me.uxColumnIdIncidencia.DataPropertyName = "IdIncidencia"
        Me.uxColumnIdIncidencia.HeaderText = "IdIncidencia"
        Me.uxColumnIdIncidencia.Name = "uxColumnIdIncidencia"
        Me.uxColumnIdIncidencia.ReadOnly = True
        Me.uxColumnIdIncidencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdIncidencia.Visible = False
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
        'uxColumnTipoIncidencia
        '
        Me.uxColumnTipoIncidencia.DataPropertyName = "TipoIncidencia"
        Me.uxColumnTipoIncidencia.HeaderText = "Tipo"
        Me.uxColumnTipoIncidencia.Name = "uxColumnTipoIncidencia"
        Me.uxColumnTipoIncidencia.ReadOnly = True
        Me.uxColumnTipoIncidencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnNombrePropietarioAsociado
        '
        Me.uxColumnNombrePropietarioAsociado.DataPropertyName = "NombrePropietarioAsociado"
        Me.uxColumnNombrePropietarioAsociado.HeaderText = "Asociado"
        Me.uxColumnNombrePropietarioAsociado.Name = "uxColumnNombrePropietarioAsociado"
        Me.uxColumnNombrePropietarioAsociado.ReadOnly = True
        Me.uxColumnNombrePropietarioAsociado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnClasificadoComo
        '
        Me.uxColumnClasificadoComo.DataPropertyName = "Clasificacion"
        Me.uxColumnClasificadoComo.HeaderText = "Clasificado como"
        Me.uxColumnClasificadoComo.Name = "uxColumnClasificadoComo"
        Me.uxColumnClasificadoComo.ReadOnly = True
        Me.uxColumnClasificadoComo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnIncidencia
        '
        Me.uxColumnIncidencia.DataPropertyName = "Incidencia"
        Me.uxColumnIncidencia.HeaderText = "Incidencia"
        Me.uxColumnIncidencia.Name = "uxColumnIncidencia"
        Me.uxColumnIncidencia.ReadOnly = True
        Me.uxColumnIncidencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'uxSplitContainerArbol
        '
        Me.uxSplitContainerArbol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainerArbol.Location = New System.Drawing.Point(0, 0)
        Me.uxSplitContainerArbol.Name = "uxSplitContainerArbol"
        Me.uxSplitContainerArbol.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'uxSplitContainerArbol.Panel1
        '
        Me.uxSplitContainerArbol.Panel1.Controls.Add(Me.uxSplitContainerDetalles)
        Me.uxSplitContainerArbol.Size = New System.Drawing.Size(1006, 399)
        Me.uxSplitContainerArbol.SplitterDistance = 171
        Me.uxSplitContainerArbol.TabIndex = 0
        '
        'uxSplitContainerDetalles
        '
        Me.uxSplitContainerDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainerDetalles.Location = New System.Drawing.Point(0, 0)
        Me.uxSplitContainerDetalles.Name = "uxSplitContainerDetalles"
        '
        'uxSplitContainerDetalles.Panel1
        '
        Me.uxSplitContainerDetalles.Panel1.Controls.Add(Me.uxArbol_v1)
        Me.uxSplitContainerDetalles.Panel1.Controls.Add(Me.uxArbol_v2)
        Me.uxSplitContainerDetalles.Panel1.Controls.Add(Me.uxcmbConsulta)
        '
        'uxSplitContainerDetalles.Panel2
        '
        Me.uxSplitContainerDetalles.Panel2.Controls.Add(Me.uxgbxObservaciones)
        Me.uxSplitContainerDetalles.Panel2.Controls.Add(Me.uxGroupBoxTotal)
        Me.uxSplitContainerDetalles.Panel2.Controls.Add(Me.uxGroupBoxAgrupados)
        Me.uxSplitContainerDetalles.Size = New System.Drawing.Size(1006, 171)
        Me.uxSplitContainerDetalles.SplitterDistance = 573
        Me.uxSplitContainerDetalles.TabIndex = 0
        '
        'uxArbol_v1
        '
        Me.uxArbol_v1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxArbol_v1.HideSelection = False
        Me.uxArbol_v1.Location = New System.Drawing.Point(0, 24)
        Me.uxArbol_v1.MaximoNivel = 0
        Me.uxArbol_v1.Name = "uxArbol_v1"
        Me.uxArbol_v1.Raiz = Nothing
        Me.uxArbol_v1.Size = New System.Drawing.Size(573, 147)
        Me.uxArbol_v1.TabIndex = 5
        Me.uxArbol_v1.TablaConsulta = Nothing
        '
        'uxArbol_v2
        '
        Me.uxArbol_v2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxArbol_v2.HideSelection = False
        Me.uxArbol_v2.Location = New System.Drawing.Point(0, 24)
        Me.uxArbol_v2.Name = "uxArbol_v2"
        Me.uxArbol_v2.Size = New System.Drawing.Size(573, 147)
        Me.uxArbol_v2.TabIndex = 4
        Me.uxArbol_v2.TablaConsulta = Nothing
        '
        'uxcmbConsulta
        '
        Me.uxcmbConsulta.AutoCubrir = False
        Me.uxcmbConsulta.AutoGuardar = False
        Me.uxcmbConsulta.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsulta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConsulta.Dock = System.Windows.Forms.DockStyle.Top
        Me.uxcmbConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConsulta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbConsulta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbConsulta.FormularioLink = Nothing
        '
        'uxcmbConsulta.Label
        '
        Me.uxcmbConsulta.Label.AutoSize = True
        Me.uxcmbConsulta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsulta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbConsulta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConsulta.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConsulta.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxcmbConsulta.Label.TabIndex = 0
        Me.uxcmbConsulta.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbConsulta.Location = New System.Drawing.Point(0, 0)
        Me.uxcmbConsulta.MargenPanelControles = -110
        Me.uxcmbConsulta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConsulta.MiembroMostrar = Nothing
        Me.uxcmbConsulta.MiembroValor = Nothing
        Me.uxcmbConsulta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConsulta.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbConsulta.Name = "uxcmbConsulta"
        Me.uxcmbConsulta.NombreCampo = Nothing
        Me.uxcmbConsulta.NombreParametro = Nothing
        Me.uxcmbConsulta.ProcSelect = Nothing
        Me.uxcmbConsulta.Size = New System.Drawing.Size(573, 24)
        Me.uxcmbConsulta.TabIndex = 3
        '
        'uxgbxObservaciones
        '
        Me.uxgbxObservaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxObservaciones.Controls.Add(Me.uxtxtIncidencia)
        Me.uxgbxObservaciones.Location = New System.Drawing.Point(1, 0)
        Me.uxgbxObservaciones.Name = "uxgbxObservaciones"
        Me.uxgbxObservaciones.Size = New System.Drawing.Size(323, 171)
        Me.uxgbxObservaciones.TabIndex = 7
        Me.uxgbxObservaciones.TabStop = False
        Me.uxgbxObservaciones.Text = "Incidencia"
        '
        'uxtxtIncidencia
        '
        Me.uxtxtIncidencia.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxtxtIncidencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxtxtIncidencia.Location = New System.Drawing.Point(3, 17)
        Me.uxtxtIncidencia.Multiline = True
        Me.uxtxtIncidencia.Name = "uxtxtIncidencia"
        Me.uxtxtIncidencia.Size = New System.Drawing.Size(317, 151)
        Me.uxtxtIncidencia.TabIndex = 3
        Me.uxtxtIncidencia.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxGroupBoxTotal
        '
        Me.uxGroupBoxTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxTotal.Controls.Add(Me.uxtxtTotal)
        Me.uxGroupBoxTotal.Controls.Add(Me.uxlblTotal)
        Me.uxGroupBoxTotal.Location = New System.Drawing.Point(327, 2)
        Me.uxGroupBoxTotal.Name = "uxGroupBoxTotal"
        Me.uxGroupBoxTotal.Size = New System.Drawing.Size(98, 44)
        Me.uxGroupBoxTotal.TabIndex = 5
        Me.uxGroupBoxTotal.TabStop = False
        Me.uxGroupBoxTotal.Text = "Registros"
        '
        'uxtxtTotal
        '
        Me.uxtxtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTotal.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxtxtTotal.Decimales = 0
        Me.uxtxtTotal.ForzarCero = True
        Me.uxtxtTotal.Location = New System.Drawing.Point(46, 15)
        Me.uxtxtTotal.Name = "uxtxtTotal"
        Me.uxtxtTotal.Size = New System.Drawing.Size(45, 21)
        Me.uxtxtTotal.TabIndex = 5
        Me.uxtxtTotal.Text = "0"
        Me.uxtxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtTotal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numerico_SinSigno_Entero
        Me.uxtxtTotal.ValorMaximo = 5000
        Me.uxtxtTotal.ValorMinimo = 1
        '
        'uxlblTotal
        '
        Me.uxlblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblTotal.AutoSize = True
        Me.uxlblTotal.Location = New System.Drawing.Point(12, 19)
        Me.uxlblTotal.Name = "uxlblTotal"
        Me.uxlblTotal.Size = New System.Drawing.Size(31, 13)
        Me.uxlblTotal.TabIndex = 4
        Me.uxlblTotal.Text = "Total"
        '
        'uxGroupBoxAgrupados
        '
        Me.uxGroupBoxAgrupados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblColorPersona)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblColorFecha)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblColorDetalle)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxchkPersona)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxchkFecha)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxchkDetalle)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblRealizador)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblFecha)
        Me.uxGroupBoxAgrupados.Controls.Add(Me.uxlblDetalle)
        Me.uxGroupBoxAgrupados.Location = New System.Drawing.Point(327, 52)
        Me.uxGroupBoxAgrupados.Name = "uxGroupBoxAgrupados"
        Me.uxGroupBoxAgrupados.Size = New System.Drawing.Size(98, 79)
        Me.uxGroupBoxAgrupados.TabIndex = 4
        Me.uxGroupBoxAgrupados.TabStop = False
        Me.uxGroupBoxAgrupados.Text = "Agrupados"
        '
        'uxlblColorPersona
        '
        Me.uxlblColorPersona.AutoSize = True
        Me.uxlblColorPersona.BackColor = System.Drawing.Color.SandyBrown
        Me.uxlblColorPersona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblColorPersona.Location = New System.Drawing.Point(23, 57)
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
        Me.uxlblColorFecha.Location = New System.Drawing.Point(23, 37)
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
        Me.uxlblColorDetalle.Location = New System.Drawing.Point(23, 17)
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
        Me.uxchkPersona.Location = New System.Drawing.Point(7, 58)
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
        Me.uxchkFecha.Location = New System.Drawing.Point(7, 38)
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
        Me.uxchkDetalle.Location = New System.Drawing.Point(7, 18)
        Me.uxchkDetalle.Name = "uxchkDetalle"
        Me.uxchkDetalle.Size = New System.Drawing.Size(15, 14)
        Me.uxchkDetalle.TabIndex = 2
        Me.uxchkDetalle.UseVisualStyleBackColor = True
        '
        'uxlblRealizador
        '
        Me.uxlblRealizador.AutoSize = True
        Me.uxlblRealizador.Location = New System.Drawing.Point(39, 57)
        Me.uxlblRealizador.Name = "uxlblRealizador"
        Me.uxlblRealizador.Size = New System.Drawing.Size(57, 13)
        Me.uxlblRealizador.TabIndex = 7
        Me.uxlblRealizador.Text = "Realizador"
        '
        'uxlblFecha
        '
        Me.uxlblFecha.AutoSize = True
        Me.uxlblFecha.Location = New System.Drawing.Point(39, 37)
        Me.uxlblFecha.Name = "uxlblFecha"
        Me.uxlblFecha.Size = New System.Drawing.Size(36, 13)
        Me.uxlblFecha.TabIndex = 4
        Me.uxlblFecha.Text = "Fecha"
        '
        'uxlblDetalle
        '
        Me.uxlblDetalle.AutoSize = True
        Me.uxlblDetalle.Location = New System.Drawing.Point(39, 17)
        Me.uxlblDetalle.Name = "uxlblDetalle"
        Me.uxlblDetalle.Size = New System.Drawing.Size(40, 13)
        Me.uxlblDetalle.TabIndex = 1
        Me.uxlblDetalle.Text = "Detalle"
        '
        'uxlblObservaciones
        '
        Me.uxlblObservaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblObservaciones.AutoSize = True
        Me.uxlblObservaciones.Location = New System.Drawing.Point(3, 543)
        Me.uxlblObservaciones.Name = "uxlblObservaciones"
        Me.uxlblObservaciones.Size = New System.Drawing.Size(55, 13)
        Me.uxlblObservaciones.TabIndex = 2
        Me.uxlblObservaciones.Text = "Incidencia"
        '
        'uxGroupBoxFiltros
        '
        Me.uxGroupBoxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTipoPropietario_Realizador)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltPropietario_Realizador)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTipoPropietario_Asociado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltPropietario_Asociado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltClasificado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltEstado)
        Me.uxGroupBoxFiltros.Controls.Add(Me.ufltTipoIncidencia)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltFechaIncidencia)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxGroupBoxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxGroupBoxFiltros.Name = "uxGroupBoxFiltros"
        Me.uxGroupBoxFiltros.Size = New System.Drawing.Size(1006, 98)
        Me.uxGroupBoxFiltros.TabIndex = 0
        Me.uxGroupBoxFiltros.TabStop = False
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
        Me.uxfltTipoPropietario_Realizador.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTipoPropietario_Realizador.Location = New System.Drawing.Point(587, 17)
        Me.uxfltTipoPropietario_Realizador.MargenPanelControles = 15
        Me.uxfltTipoPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario_Realizador.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario_Realizador.Name = "uxfltTipoPropietario_Realizador"
        Me.uxfltTipoPropietario_Realizador.NombreParametro = "@IdTipoPropietarioRealizador"
        Me.uxfltTipoPropietario_Realizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxfltTipoPropietario_Realizador.ProcSelect = "up_nc_IncidenciasTiposPropietarios_Select"
        Me.uxfltTipoPropietario_Realizador.Size = New System.Drawing.Size(344, 24)
        Me.uxfltTipoPropietario_Realizador.TabIndex = 17
        '
        'uxfltPropietario_Realizador
        '
        Me.uxfltPropietario_Realizador.AnchoListBox = 0
        Me.uxfltPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Realizador.Buscador = True
        Me.uxfltPropietario_Realizador.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Diferido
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
        Me.uxfltPropietario_Realizador.Estilo = Recursos.FiltroBase.EstiloControl.Normal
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
        Me.uxfltPropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        Me.uxfltTipoPropietario_Asociado.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTipoPropietario_Asociado.Location = New System.Drawing.Point(10, 17)
        Me.uxfltTipoPropietario_Asociado.MargenPanelControles = 15
        Me.uxfltTipoPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario_Asociado.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario_Asociado.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario_Asociado.Name = "uxfltTipoPropietario_Asociado"
        Me.uxfltTipoPropietario_Asociado.NombreParametro = "@IdTipoPropietarioAsociado"
        Me.uxfltTipoPropietario_Asociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltTipoPropietario_Asociado.ProcSelect = "up_nc_IncidenciasTiposPropietarios_Select"
        Me.uxfltTipoPropietario_Asociado.Size = New System.Drawing.Size(354, 24)
        Me.uxfltTipoPropietario_Asociado.TabIndex = 14
        '
        'uxfltPropietario_Asociado
        '
        Me.uxfltPropietario_Asociado.AnchoListBox = 0
        Me.uxfltPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Asociado.Buscador = True
        Me.uxfltPropietario_Asociado.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Diferido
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
        Me.uxfltPropietario_Asociado.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPropietario_Asociado.IgnorarAcentos = False
        Me.uxfltPropietario_Asociado.LanzarClickBotonF4 = False
        Me.uxfltPropietario_Asociado.Location = New System.Drawing.Point(10, 41)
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
        Me.uxfltPropietario_Asociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxfltClasificado
        '
        Me.uxfltClasificado.AutoCargarDatos = True
        Me.uxfltClasificado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltClasificado.CheckBox.AutoSize = True
        Me.uxfltClasificado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltClasificado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltClasificado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltClasificado.CheckBox.Size = New System.Drawing.Size(105, 17)
        Me.uxfltClasificado.CheckBox.TabIndex = 0
        Me.uxfltClasificado.CheckBox.Text = "Clasificado como"
        Me.uxfltClasificado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltClasificado.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfltClasificado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltClasificado.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltClasificado.Location = New System.Drawing.Point(587, 65)
        Me.uxfltClasificado.MargenPanelControles = 15
        Me.uxfltClasificado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltClasificado.MiembroMostrar = "Nombre"
        Me.uxfltClasificado.MiembroValor = "IdIncidenciaClasificacion"
        Me.uxfltClasificado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltClasificado.Name = "uxfltClasificado"
        Me.uxfltClasificado.NombreParametro = "@IdIncidenciaClasificacion"
        Me.uxfltClasificado.ProcSelect = "up_nc_IncidenciasClasificaciones_Select"
        Me.uxfltClasificado.Size = New System.Drawing.Size(263, 24)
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
        Me.uxfltEstado.CheckBox.Size = New System.Drawing.Size(108, 17)
        Me.uxfltEstado.CheckBox.TabIndex = 0
        Me.uxfltEstado.CheckBox.Text = "Estado incidencia"
        Me.uxfltEstado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEstado.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfltEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEstado.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEstado.Location = New System.Drawing.Point(369, 41)
        Me.uxfltEstado.MargenPanelControles = -10
        Me.uxfltEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEstado.MiembroMostrar = Nothing
        Me.uxfltEstado.MiembroValor = Nothing
        Me.uxfltEstado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEstado.Name = "uxfltEstado"
        Me.uxfltEstado.NombreParametro = "@IdTipoEstado"
        Me.uxfltEstado.ProcSelect = Nothing
        Me.uxfltEstado.Size = New System.Drawing.Size(211, 24)
        Me.uxfltEstado.TabIndex = 5
        '
        'ufltTipoIncidencia
        '
        Me.ufltTipoIncidencia.AutoCargarDatos = True
        Me.ufltTipoIncidencia.BackColor = System.Drawing.Color.Transparent
        Me.ufltTipoIncidencia.CheckBox.AutoSize = True
        Me.ufltTipoIncidencia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ufltTipoIncidencia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.ufltTipoIncidencia.CheckBox.Name = "uxchkFiltro"
        Me.ufltTipoIncidencia.CheckBox.Size = New System.Drawing.Size(95, 17)
        Me.ufltTipoIncidencia.CheckBox.TabIndex = 0
        Me.ufltTipoIncidencia.CheckBox.Text = "Tipo incidencia"
        Me.ufltTipoIncidencia.CheckBox.UseVisualStyleBackColor = False
        Me.ufltTipoIncidencia.ColorFoco = System.Drawing.SystemColors.Window
        Me.ufltTipoIncidencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ufltTipoIncidencia.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.ufltTipoIncidencia.Location = New System.Drawing.Point(369, 17)
        Me.ufltTipoIncidencia.MargenPanelControles = -10
        Me.ufltTipoIncidencia.Margin = New System.Windows.Forms.Padding(0)
        Me.ufltTipoIncidencia.MiembroMostrar = "Nombre"
        Me.ufltTipoIncidencia.MiembroValor = "IdTipo"
        Me.ufltTipoIncidencia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.ufltTipoIncidencia.Name = "ufltTipoIncidencia"
        Me.ufltTipoIncidencia.NombreParametro = "@IdTipoIncidencia"
        Me.ufltTipoIncidencia.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "23"))
        Me.ufltTipoIncidencia.ProcSelect = "up_Tipos_Select"
        Me.ufltTipoIncidencia.Size = New System.Drawing.Size(211, 24)
        Me.ufltTipoIncidencia.TabIndex = 4
        Me.ufltTipoIncidencia.UsarComboEscribe = True
        '
        'uxfltFechaIncidencia
        '
        Me.uxfltFechaIncidencia.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaIncidencia.CheckBox.AutoSize = True
        Me.uxfltFechaIncidencia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaIncidencia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaIncidencia.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaIncidencia.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltFechaIncidencia.CheckBox.TabIndex = 0
        Me.uxfltFechaIncidencia.CheckBox.Text = "Fec. indicencia"
        Me.uxfltFechaIncidencia.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaIncidencia.ColorFocoDesde = System.Drawing.SystemColors.Window
        Me.uxfltFechaIncidencia.ColorFocoHasta = System.Drawing.SystemColors.Window
        Me.uxfltFechaIncidencia.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxfltFechaIncidencia.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxfltFechaIncidencia.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFechaIncidencia.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaIncidencia.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaIncidencia.Location = New System.Drawing.Point(10, 65)
        Me.uxfltFechaIncidencia.MargenPanelControles = 15
        Me.uxfltFechaIncidencia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaIncidencia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaIncidencia.Name = "uxfltFechaIncidencia"
        Me.uxfltFechaIncidencia.NombreParametroDesde = "@FechaDesde"
        Me.uxfltFechaIncidencia.NombreParametroHasta = "@FechaHasta"
        Me.uxfltFechaIncidencia.Size = New System.Drawing.Size(332, 24)
        Me.uxfltFechaIncidencia.TabIndex = 2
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
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonIncidenciasClasificacion, Me.uxToolStripButtonIncidenciasTipos})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(165, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripOtros.TabIndex = 2
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonIncidenciasClasificacion
        '
        Me.uxToolStripButtonIncidenciasClasificacion.AutoSize = False
        Me.uxToolStripButtonIncidenciasClasificacion.AutoToolTip = False
        Me.uxToolStripButtonIncidenciasClasificacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonIncidenciasClasificacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonIncidenciasClasificacion.Name = "uxToolStripButtonIncidenciasClasificacion"
        Me.uxToolStripButtonIncidenciasClasificacion.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonIncidenciasClasificacion.Tag = ""
        Me.uxToolStripButtonIncidenciasClasificacion.Text = "Contacto16"
        Me.uxToolStripButtonIncidenciasClasificacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonIncidenciasClasificacion.ToolTipText = "Clasificacion de incidencias"
        '
        'uxToolStripButtonIncidenciasTipos
        '
        Me.uxToolStripButtonIncidenciasTipos.AutoSize = False
        Me.uxToolStripButtonIncidenciasTipos.AutoToolTip = False
        Me.uxToolStripButtonIncidenciasTipos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonIncidenciasTipos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonIncidenciasTipos.Name = "uxToolStripButtonIncidenciasTipos"
        Me.uxToolStripButtonIncidenciasTipos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonIncidenciasTipos.Tag = ""
        Me.uxToolStripButtonIncidenciasTipos.Text = "Varios16"
        Me.uxToolStripButtonIncidenciasTipos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonIncidenciasTipos.ToolTipText = "Tipos de incidencias"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(377, 0)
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
        'IncidenciasConArbolForm
        '
        Me.Alto = 300
        Me.AltoGrid = 168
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
        Me.InformacionObservaciones.IconosLLamativos = False
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "IncidenciasConArbolForm"
        Me.NombreId = "@IdIncidencia"
        Me.NombreIdRegistro = "IdIncidencia"
        Me.NombreMostrarModoSeleccion = "Incidencia"
        Me.NombreValorModoSeleccion = "IdIncidencia"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_nc_Incidencias_Delete"
        Me.ProcInsert = ""
        Me.ProcSelect = "up_nc_Incidencias_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapizVerde16"
        Me.Text = "Incidencias"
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
        Me.uxSplitContainerRaiz.Panel1.ResumeLayout(False)
        Me.uxSplitContainerRaiz.Panel2.ResumeLayout(False)
        Me.uxSplitContainerRaiz.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxSplitContainerArbol.Panel1.ResumeLayout(False)
        Me.uxSplitContainerArbol.ResumeLayout(False)
        Me.uxSplitContainerDetalles.Panel1.ResumeLayout(False)
        Me.uxSplitContainerDetalles.Panel2.ResumeLayout(False)
        Me.uxSplitContainerDetalles.ResumeLayout(False)
        Me.uxgbxObservaciones.ResumeLayout(False)
        Me.uxgbxObservaciones.PerformLayout()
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxGroupBoxFiltros As System.Windows.Forms.GroupBox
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
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxfltFechaIncidencia As Recursos.FiltroDateDesdeHasta
    Friend WithEvents ufltTipoIncidencia As Recursos.FiltroCombo
    Friend WithEvents uxfltEstado As Recursos.FiltroCombo
    Friend WithEvents uxfltClasificado As Recursos.FiltroCombo
    Friend WithEvents uxGroupBoxTotal As System.Windows.Forms.GroupBox
    Friend WithEvents uxGroupBoxAgrupados As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblRealizador As System.Windows.Forms.Label
    Friend WithEvents uxlblFecha As System.Windows.Forms.Label
    Friend WithEvents uxlblColorPersona As System.Windows.Forms.Label
    Friend WithEvents uxlblColorFecha As System.Windows.Forms.Label
    Friend WithEvents uxlblColorDetalle As System.Windows.Forms.Label
    Friend WithEvents uxchkPersona As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkFecha As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDetalle As System.Windows.Forms.CheckBox
    Friend WithEvents uxlblTotal As System.Windows.Forms.Label
    Friend WithEvents uxtxtTotal As Recursos.TextBoxI
    Friend WithEvents uxlblObservaciones As System.Windows.Forms.Label
    Friend WithEvents uxtxtIncidencia As Recursos.TextBoxI
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonIncidenciasClasificacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltTipoPropietario_Realizador As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario_Realizador As Recursos.FiltroBuscar
    Friend WithEvents uxfltTipoPropietario_Asociado As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario_Asociado As Recursos.FiltroBuscar
    Friend WithEvents uxToolStripButtonIncidenciasTipos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxlblDetalle As System.Windows.Forms.Label
    Friend WithEvents uxColumnIdIncidencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoIncidencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClasificadoComo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIncidencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxSplitContainerRaiz As System.Windows.Forms.SplitContainer
    Friend WithEvents uxSplitContainerArbol As System.Windows.Forms.SplitContainer
    Friend WithEvents uxSplitContainerDetalles As System.Windows.Forms.SplitContainer
    Friend WithEvents uxcmbConsulta As Recursos.LabelCombo
    Friend WithEvents uxArbol_v2 As General.ArbolConsultas_v2
    Friend WithEvents uxArbol_v1 As General.ArbolConsultas
    Friend WithEvents uxgbxObservaciones As System.Windows.Forms.GroupBox

End Class
