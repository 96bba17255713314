<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConveniosForm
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConveniosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdPrueba = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnBoletin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaPublicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAmbitoTerritorial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVigente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreLargo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltOrganizacionesFirmantesSindicales = New Recursos.FiltroText()
        Me.uxfltOrganizacionesFirmantesEmpresariales = New Recursos.FiltroText()
        Me.uxfltVigente = New Recursos.FiltroCombo()
        Me.uxfltAmbitoFuncional = New Recursos.FiltroCombo()
        Me.uxfltCodigo = New Recursos.FiltroText()
        Me.uxfltNombre = New Recursos.FiltroText()
        Me.uxfltFechaPublicacion = New Recursos.FiltroDateDesdeHasta()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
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
        Me.uxToolStripDatos.SuspendLayout()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 685)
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
        Me.uxStatusStrip.Size = New System.Drawing.Size(1016, 22)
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
        Me.uxToolStripStatusLabelFiltro.Size = New System.Drawing.Size(719, 17)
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
        Me.uxToolStripStatusLabelRegistros.Size = New System.Drawing.Size(180, 17)
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando 0 registro(s)"
        Me.uxToolStripStatusLabelRegistros.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'uxToolStripProgressBar
        '
        Me.uxToolStripProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.uxToolStripProgressBar.AutoSize = False
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        Me.uxToolStripProgressBar.Size = New System.Drawing.Size(100, 16)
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdPrueba, Me.uxColumnCodigo, Me.uxColumnNombre, Me.ColumnBoletin, Me.uxColumnFechaPublicacion, Me.uxColumnAmbitoTerritorial, Me.uxColumnVigente, Me.uxColumnNombreLargo})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 104)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 574)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdPrueba
        '
        Me.uxColumnIdPrueba.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdPrueba.DataPropertyName = "IdConvenio"
        Me.uxColumnIdPrueba.HeaderText = "IdConvenio"
        Me.uxColumnIdPrueba.Name = "uxColumnIdPrueba"
        Me.uxColumnIdPrueba.ReadOnly = True
        Me.uxColumnIdPrueba.Visible = False
        '
        'uxColumnCodigo
        '
        Me.uxColumnCodigo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigo.DataPropertyName = "Codigo"
        Me.uxColumnCodigo.HeaderText = "Codigo"
        Me.uxColumnCodigo.Name = "uxColumnCodigo"
        Me.uxColumnCodigo.ReadOnly = True
        Me.uxColumnCodigo.Width = 164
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
        'ColumnBoletin
        '
        Me.ColumnBoletin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnBoletin.DataPropertyName = "Boletin"
        Me.ColumnBoletin.HeaderText = "Boletín"
        Me.ColumnBoletin.Name = "ColumnBoletin"
        Me.ColumnBoletin.ReadOnly = True
        Me.ColumnBoletin.Width = 165
        '
        'uxColumnFechaPublicacion
        '
        Me.uxColumnFechaPublicacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaPublicacion.DataPropertyName = "FechaPublicacion"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.uxColumnFechaPublicacion.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnFechaPublicacion.HeaderText = "F. de publicación"
        Me.uxColumnFechaPublicacion.Name = "uxColumnFechaPublicacion"
        Me.uxColumnFechaPublicacion.ReadOnly = True
        Me.uxColumnFechaPublicacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaPublicacion.Width = 70
        '
        'uxColumnAmbitoTerritorial
        '
        Me.uxColumnAmbitoTerritorial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAmbitoTerritorial.DataPropertyName = "AmbitoTerritorial"
        Me.uxColumnAmbitoTerritorial.HeaderText = "Ámbito territorial"
        Me.uxColumnAmbitoTerritorial.Name = "uxColumnAmbitoTerritorial"
        Me.uxColumnAmbitoTerritorial.ReadOnly = True
        Me.uxColumnAmbitoTerritorial.Width = 200
        '
        'uxColumnVigente
        '
        Me.uxColumnVigente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVigente.DataPropertyName = "VigenteTexto"
        Me.uxColumnVigente.HeaderText = "Vigente"
        Me.uxColumnVigente.Name = "uxColumnVigente"
        Me.uxColumnVigente.ReadOnly = True
        Me.uxColumnVigente.Width = 164
        '
        'uxColumnNombreLargo
        '
        Me.uxColumnNombreLargo.DataPropertyName = "NombreLargo"
        Me.uxColumnNombreLargo.HeaderText = "Nombre largo"
        Me.uxColumnNombreLargo.Name = "uxColumnNombreLargo"
        Me.uxColumnNombreLargo.ReadOnly = True
        Me.uxColumnNombreLargo.Visible = False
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltOrganizacionesFirmantesSindicales)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltOrganizacionesFirmantesEmpresariales)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltVigente)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAmbitoFuncional)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaPublicacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(6, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1000, 95)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltOrganizacionesFirmantesSindicales
        '
        Me.uxfltOrganizacionesFirmantesSindicales.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrganizacionesFirmantesSindicales.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.AutoSize = True
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.Name = "uxchkFiltro"
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.Size = New System.Drawing.Size(121, 17)
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.TabIndex = 0
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.Text = "Org. firm. sindicales"
        Me.uxfltOrganizacionesFirmantesSindicales.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltOrganizacionesFirmantesSindicales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltOrganizacionesFirmantesSindicales.Estilo = Recursos.FiltroBase.EstiloControl.UnaFilaConEtiqueta
        Me.uxfltOrganizacionesFirmantesSindicales.Location = New System.Drawing.Point(410, 41)
        Me.uxfltOrganizacionesFirmantesSindicales.MargenPanelControles = 25
        Me.uxfltOrganizacionesFirmantesSindicales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltOrganizacionesFirmantesSindicales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltOrganizacionesFirmantesSindicales.Name = "uxfltOrganizacionesFirmantesSindicales"
        Me.uxfltOrganizacionesFirmantesSindicales.NombreParametro = "@OrganizacionesFirmantesSindicales"
        Me.uxfltOrganizacionesFirmantesSindicales.Size = New System.Drawing.Size(499, 24)
        Me.uxfltOrganizacionesFirmantesSindicales.TabIndex = 9
        Me.uxfltOrganizacionesFirmantesSindicales.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltOrganizacionesFirmantesSindicales.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltOrganizacionesFirmantesSindicales.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Galvara_Texto
        '
        'uxfltOrganizacionesFirmantesEmpresariales
        '
        Me.uxfltOrganizacionesFirmantesEmpresariales.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrganizacionesFirmantesEmpresariales.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.AutoSize = True
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.Name = "uxchkFiltro"
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.Size = New System.Drawing.Size(142, 17)
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.TabIndex = 0
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.Text = "Org. firm. empresariales"
        Me.uxfltOrganizacionesFirmantesEmpresariales.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltOrganizacionesFirmantesEmpresariales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltOrganizacionesFirmantesEmpresariales.Estilo = Recursos.FiltroBase.EstiloControl.UnaFilaConEtiqueta
        Me.uxfltOrganizacionesFirmantesEmpresariales.Location = New System.Drawing.Point(410, 17)
        Me.uxfltOrganizacionesFirmantesEmpresariales.MargenPanelControles = 25
        Me.uxfltOrganizacionesFirmantesEmpresariales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltOrganizacionesFirmantesEmpresariales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltOrganizacionesFirmantesEmpresariales.Name = "uxfltOrganizacionesFirmantesEmpresariales"
        Me.uxfltOrganizacionesFirmantesEmpresariales.NombreParametro = "@OrganizacionesFirmantesEmpresariales"
        Me.uxfltOrganizacionesFirmantesEmpresariales.Size = New System.Drawing.Size(499, 24)
        Me.uxfltOrganizacionesFirmantesEmpresariales.TabIndex = 8
        Me.uxfltOrganizacionesFirmantesEmpresariales.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltOrganizacionesFirmantesEmpresariales.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltOrganizacionesFirmantesEmpresariales.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Galvara_Texto
        '
        'uxfltVigente
        '
        Me.uxfltVigente.BackColor = System.Drawing.Color.Transparent
        Me.uxfltVigente.CargarConSiNo = True
        Me.uxfltVigente.CheckBox.AutoSize = True
        Me.uxfltVigente.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltVigente.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltVigente.CheckBox.Name = "uxchkFiltro"
        Me.uxfltVigente.CheckBox.Size = New System.Drawing.Size(62, 17)
        Me.uxfltVigente.CheckBox.TabIndex = 0
        Me.uxfltVigente.CheckBox.Text = "Vigente"
        Me.uxfltVigente.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltVigente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltVigente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltVigente.Estilo = Recursos.FiltroBase.EstiloControl.UnaFilaConEtiqueta
        Me.uxfltVigente.Location = New System.Drawing.Point(797, 65)
        Me.uxfltVigente.MargenPanelControles = -50
        Me.uxfltVigente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltVigente.MiembroMostrar = Nothing
        Me.uxfltVigente.MiembroValor = Nothing
        Me.uxfltVigente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltVigente.Name = "uxfltVigente"
        Me.uxfltVigente.NombreParametro = "@Vigente"
        Me.uxfltVigente.ProcSelect = Nothing
        Me.uxfltVigente.Size = New System.Drawing.Size(112, 24)
        Me.uxfltVigente.TabIndex = 7
        '
        'uxfltAmbitoFuncional
        '
        Me.uxfltAmbitoFuncional.AutoCargarDatos = True
        Me.uxfltAmbitoFuncional.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAmbitoFuncional.CheckBox.AutoSize = True
        Me.uxfltAmbitoFuncional.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAmbitoFuncional.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAmbitoFuncional.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAmbitoFuncional.CheckBox.Size = New System.Drawing.Size(106, 17)
        Me.uxfltAmbitoFuncional.CheckBox.TabIndex = 0
        Me.uxfltAmbitoFuncional.CheckBox.Text = "Ámbito territorial"
        Me.uxfltAmbitoFuncional.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAmbitoFuncional.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAmbitoFuncional.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltAmbitoFuncional.Estilo = Recursos.FiltroBase.EstiloControl.UnaFilaConEtiqueta
        Me.uxfltAmbitoFuncional.Location = New System.Drawing.Point(410, 65)
        Me.uxfltAmbitoFuncional.MargenPanelControles = 25
        Me.uxfltAmbitoFuncional.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAmbitoFuncional.MiembroMostrar = "Nombre"
        Me.uxfltAmbitoFuncional.MiembroValor = "IdTipo"
        Me.uxfltAmbitoFuncional.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAmbitoFuncional.Name = "uxfltAmbitoFuncional"
        Me.uxfltAmbitoFuncional.NombreParametro = "@IdTipoAmbitoTerritorial"
        Me.uxfltAmbitoFuncional.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "2"))
        Me.uxfltAmbitoFuncional.ProcSelect = "up_Tipos_Select"
        Me.uxfltAmbitoFuncional.Size = New System.Drawing.Size(364, 24)
        Me.uxfltAmbitoFuncional.TabIndex = 6
        Me.uxfltAmbitoFuncional.UsarComboEscribe = True
        '
        'uxfltCodigo
        '
        Me.uxfltCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCodigo.CheckBox.AutoSize = True
        Me.uxfltCodigo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCodigo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCodigo.CheckBox.Size = New System.Drawing.Size(59, 17)
        Me.uxfltCodigo.CheckBox.TabIndex = 0
        Me.uxfltCodigo.CheckBox.Text = "Código"
        Me.uxfltCodigo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCodigo.Estilo = Recursos.FiltroBase.EstiloControl.UnaFilaConEtiqueta
        Me.uxfltCodigo.Location = New System.Drawing.Point(4, 17)
        Me.uxfltCodigo.MargenPanelControles = 0
        Me.uxfltCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigo.Name = "uxfltCodigo"
        Me.uxfltCodigo.NombreParametro = "@Codigo"
        Me.uxfltCodigo.Size = New System.Drawing.Size(210, 24)
        Me.uxfltCodigo.TabIndex = 5
        Me.uxfltCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigo.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Galvara_Texto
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
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.UnaFilaConEtiqueta
        Me.uxfltNombre.Location = New System.Drawing.Point(4, 43)
        Me.uxfltNombre.MargenPanelControles = 0
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(393, 24)
        Me.uxfltNombre.TabIndex = 0
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Galvara_Texto
        '
        'uxfltFechaPublicacion
        '
        Me.uxfltFechaPublicacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaPublicacion.CheckBox.AutoSize = True
        Me.uxfltFechaPublicacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaPublicacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaPublicacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaPublicacion.CheckBox.Size = New System.Drawing.Size(106, 17)
        Me.uxfltFechaPublicacion.CheckBox.TabIndex = 0
        Me.uxfltFechaPublicacion.CheckBox.Text = "F. de publicación"
        Me.uxfltFechaPublicacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaPublicacion.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaPublicacion.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaPublicacion.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.None
        Me.uxfltFechaPublicacion.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.None
        Me.uxfltFechaPublicacion.Estilo = Recursos.FiltroBase.EstiloControl.UnaFilaConEtiqueta
        Me.uxfltFechaPublicacion.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaPublicacion.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaPublicacion.Location = New System.Drawing.Point(4, 67)
        Me.uxfltFechaPublicacion.MargenPanelControles = 0
        Me.uxfltFechaPublicacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaPublicacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaPublicacion.Name = "uxfltFechaPublicacion"
        Me.uxfltFechaPublicacion.NombreParametroDesde = "@FechaPublicacionDesde"
        Me.uxfltFechaPublicacion.NombreParametroHasta = "@FechaPublicacionHasta"
        Me.uxfltFechaPublicacion.Size = New System.Drawing.Size(316, 24)
        Me.uxfltFechaPublicacion.TabIndex = 1
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(933, 34)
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
        'ConveniosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ConveniosForm"
        Me.NombreId = "@IdConvenio"
        Me.NombreIdRegistro = "IdConvenio"
        Me.NombreMostrarModoSeleccion = "NombreLargo"
        Me.NombreValorModoSeleccion = "IdConvenio"
        Me.ProcDelete = "up_Convenios_Delete"
        Me.ProcInsert = "up_Convenios_Insert"
        Me.ProcSelect = "up_Convenios_Select"
        Me.ProcUpdate = "up_Convenios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "LibroLapiz16"
        Me.Text = "Convenios"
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
    Friend WithEvents uxfltCodigo As Recursos.FiltroText
    Friend WithEvents uxfltFechaPublicacion As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltAmbitoFuncional As Recursos.FiltroCombo
    Friend WithEvents uxfltVigente As Recursos.FiltroCombo
    Friend WithEvents uxfltOrganizacionesFirmantesSindicales As Recursos.FiltroText
    Friend WithEvents uxfltOrganizacionesFirmantesEmpresariales As Recursos.FiltroText
    Friend WithEvents uxColumnIdPrueba As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnBoletin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaPublicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAmbitoTerritorial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVigente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreLargo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
