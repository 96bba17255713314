<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AulasPropietariosForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AulasPropietariosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdAulaPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdAula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSuperficieAula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCapacidadAlumnosAula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcionAula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAulaPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltPropietario_Combo = New Recursos.FiltroCombo()
        Me.uxfltCIF_Propietario = New Recursos.FiltroText()
        Me.uxfltPropietario = New Recursos.FiltroBuscar()
        Me.uxfltTipoPropietario = New Recursos.FiltroCombo()
        Me.uxfltNombre = New Recursos.FiltroText()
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
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonOcupacion = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonOtrasOcupaciones = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonContratosAlquiler = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEspecialidades = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionArchivos
        '
        Me.myInformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 2
        Me.myInformacionArchivos.IdTipoPropietario = 80
        Me.myInformacionArchivos.ModuloArchivosActivo = True
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "Aula"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "IdAula"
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAulaPropietario, Me.uxColumnIdAula, Me.uxColumnIdPropietario, Me.uxColumnIdTipoPropietario, Me.uxColumnTipoPropietario, Me.uxColumnPropietario, Me.uxColumnAula, Me.uxColumnSuperficieAula, Me.uxColumnCapacidadAlumnosAula, Me.uxColumnDescripcionAula, Me.uxColumnAulaPropietario})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 108)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(1006, 568)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdAulaPropietario
        '
        Me.uxColumnIdAulaPropietario.DataPropertyName = "IdAulaPropietario"
        Me.uxColumnIdAulaPropietario.HeaderText = "IdAulaPropietario"
        Me.uxColumnIdAulaPropietario.Name = "uxColumnIdAulaPropietario"
        Me.uxColumnIdAulaPropietario.ReadOnly = True
        Me.uxColumnIdAulaPropietario.Visible = False
        '
        'uxColumnIdAula
        '
        Me.uxColumnIdAula.DataPropertyName = "IdAula"
        Me.uxColumnIdAula.HeaderText = "IdAula"
        Me.uxColumnIdAula.Name = "uxColumnIdAula"
        Me.uxColumnIdAula.ReadOnly = True
        Me.uxColumnIdAula.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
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
        Me.uxColumnTipoPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnTipoPropietario.HeaderText = "Tipo propietario"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        Me.uxColumnTipoPropietario.Width = 80
        '
        'uxColumnPropietario
        '
        Me.uxColumnPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPropietario.DataPropertyName = "Propietario"
        Me.uxColumnPropietario.HeaderText = "Propietario"
        Me.uxColumnPropietario.Name = "uxColumnPropietario"
        Me.uxColumnPropietario.ReadOnly = True
        Me.uxColumnPropietario.Width = 180
        '
        'uxColumnAula
        '
        Me.uxColumnAula.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAula.DataPropertyName = "Aula"
        Me.uxColumnAula.HeaderText = "Nombre"
        Me.uxColumnAula.Name = "uxColumnAula"
        Me.uxColumnAula.ReadOnly = True
        Me.uxColumnAula.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnAula.Width = 180
        '
        'uxColumnSuperficieAula
        '
        Me.uxColumnSuperficieAula.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSuperficieAula.DataPropertyName = "SuperficieAula"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnSuperficieAula.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnSuperficieAula.HeaderText = "Superficie"
        Me.uxColumnSuperficieAula.Name = "uxColumnSuperficieAula"
        Me.uxColumnSuperficieAula.ReadOnly = True
        Me.uxColumnSuperficieAula.Width = 60
        '
        'uxColumnCapacidadAlumnosAula
        '
        Me.uxColumnCapacidadAlumnosAula.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCapacidadAlumnosAula.DataPropertyName = "CapacidadAlumnosAula"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnCapacidadAlumnosAula.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnCapacidadAlumnosAula.HeaderText = "Capac. Alum."
        Me.uxColumnCapacidadAlumnosAula.Name = "uxColumnCapacidadAlumnosAula"
        Me.uxColumnCapacidadAlumnosAula.ReadOnly = True
        Me.uxColumnCapacidadAlumnosAula.Width = 50
        '
        'uxColumnDescripcionAula
        '
        Me.uxColumnDescripcionAula.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDescripcionAula.DataPropertyName = "DescripcionAula"
        Me.uxColumnDescripcionAula.HeaderText = "Descripción"
        Me.uxColumnDescripcionAula.Name = "uxColumnDescripcionAula"
        Me.uxColumnDescripcionAula.ReadOnly = True
        '
        'uxColumnAulaPropietario
        '
        Me.uxColumnAulaPropietario.DataPropertyName = "AulaPropietario"
        Me.uxColumnAulaPropietario.HeaderText = "AulaPropietario"
        Me.uxColumnAulaPropietario.Name = "uxColumnAulaPropietario"
        Me.uxColumnAulaPropietario.ReadOnly = True
        Me.uxColumnAulaPropietario.Visible = False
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario_Combo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCIF_Propietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 99)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltPropietario_Combo
        '
        Me.uxfltPropietario_Combo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Combo.CheckBox.AutoSize = True
        Me.uxfltPropietario_Combo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Combo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario_Combo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario_Combo.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltPropietario_Combo.CheckBox.TabIndex = 0
        Me.uxfltPropietario_Combo.CheckBox.Text = "Propietario"
        Me.uxfltPropietario_Combo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario_Combo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPropietario_Combo.Estilo = Recursos.FiltroBase.EstiloControl.TresDimenciones
        Me.uxfltPropietario_Combo.Location = New System.Drawing.Point(357, 15)
        Me.uxfltPropietario_Combo.MargenPanelControles = -30
        Me.uxfltPropietario_Combo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario_Combo.MiembroMostrar = "Denominacion"
        Me.uxfltPropietario_Combo.MiembroValor = "IdCentro"
        Me.uxfltPropietario_Combo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario_Combo.Name = "uxfltPropietario_Combo"
        Me.uxfltPropietario_Combo.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario_Combo.ProcSelect = "up_sepe_Centros_Select"
        Me.uxfltPropietario_Combo.Size = New System.Drawing.Size(565, 24)
        Me.uxfltPropietario_Combo.TabIndex = 20
        '
        'uxfltCIF_Propietario
        '
        Me.uxfltCIF_Propietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCIF_Propietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCIF_Propietario.CheckBox.AutoSize = True
        Me.uxfltCIF_Propietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCIF_Propietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCIF_Propietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCIF_Propietario.CheckBox.Size = New System.Drawing.Size(123, 17)
        Me.uxfltCIF_Propietario.CheckBox.TabIndex = 0
        Me.uxfltCIF_Propietario.CheckBox.Text = "Nº documento prop."
        Me.uxfltCIF_Propietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCIF_Propietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCIF_Propietario.Estilo = Recursos.FiltroBase.EstiloControl.TresDimenciones
        Me.uxfltCIF_Propietario.Location = New System.Drawing.Point(12, 39)
        Me.uxfltCIF_Propietario.MargenPanelControles = 20
        Me.uxfltCIF_Propietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCIF_Propietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCIF_Propietario.Name = "uxfltCIF_Propietario"
        Me.uxfltCIF_Propietario.NombreParametro = "@CIF_Propietario"
        Me.uxfltCIF_Propietario.Size = New System.Drawing.Size(335, 24)
        Me.uxfltCIF_Propietario.TabIndex = 19
        Me.uxfltCIF_Propietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCIF_Propietario.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.[Nothing]
        Me.uxfltCIF_Propietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.[Nothing]
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.AnchoListBox = 0
        Me.uxfltPropietario.AutoCargarDatos = True
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.Buscador = True
        Me.uxfltPropietario.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Seleccionable
        Me.uxfltPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario.CheckBox.AutoSize = True
        Me.uxfltPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltPropietario.CheckBox.TabIndex = 0
        Me.uxfltPropietario.CheckBox.Text = "Propietario"
        Me.uxfltPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario.ControlEnlazado = Nothing
        Me.uxfltPropietario.DataTable = Nothing
        Me.uxfltPropietario.Enabled = False
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.TresDimenciones
        Me.uxfltPropietario.IgnorarAcentos = False
        Me.uxfltPropietario.LanzarClickBotonF4 = False
        Me.uxfltPropietario.Location = New System.Drawing.Point(357, 15)
        Me.uxfltPropietario.MargenPanelControles = -30
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MiembroFiltrar = Nothing
        Me.uxfltPropietario.MiembroMostrar = Nothing
        Me.uxfltPropietario.MiembroValor = Nothing
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario.NombreParametroFiltrado = Nothing
        Me.uxfltPropietario.ProcSelect = Nothing
        Me.uxfltPropietario.Size = New System.Drawing.Size(565, 24)
        Me.uxfltPropietario.TabIndex = 17
        Me.uxfltPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.[Nothing]
        '
        'uxfltTipoPropietario
        '
        Me.uxfltTipoPropietario.AutoCargarDatos = True
        Me.uxfltTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario.CheckBox.Size = New System.Drawing.Size(101, 17)
        Me.uxfltTipoPropietario.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario.CheckBox.Text = "Tipo propietario"
        Me.uxfltTipoPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario.Estilo = Recursos.FiltroBase.EstiloControl.TresDimenciones
        Me.uxfltTipoPropietario.Location = New System.Drawing.Point(12, 15)
        Me.uxfltTipoPropietario.MargenPanelControles = 20
        Me.uxfltTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario.Name = "uxfltTipoPropietario"
        Me.uxfltTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietario.ProcSelect = "up_au_AulasTiposPropietario_Select"
        Me.uxfltTipoPropietario.SeleccionarSiempre = True
        Me.uxfltTipoPropietario.Size = New System.Drawing.Size(335, 24)
        Me.uxfltTipoPropietario.TabIndex = 16
        Me.uxfltTipoPropietario.UsarComboEscribe = True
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
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.TresDimenciones
        Me.uxfltNombre.Location = New System.Drawing.Point(357, 39)
        Me.uxfltNombre.MargenPanelControles = -30
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(565, 24)
        Me.uxfltNombre.TabIndex = 15
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.[Nothing]
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.[Nothing]
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 38)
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
        Me.uxToolStripDatos.Location = New System.Drawing.Point(162, 0)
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
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonOcupacion, Me.uxToolStripButtonOtrasOcupaciones, Me.uxToolStripButtonContratosAlquiler, Me.uxToolStripButtonEspecialidades})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(471, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(130, 27)
        Me.uxToolStripOtros.TabIndex = 4
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonOcupacion
        '
        Me.uxToolStripButtonOcupacion.AutoSize = False
        Me.uxToolStripButtonOcupacion.AutoToolTip = False
        Me.uxToolStripButtonOcupacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonOcupacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonOcupacion.Name = "uxToolStripButtonOcupacion"
        Me.uxToolStripButtonOcupacion.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonOcupacion.Text = "CalendarioAzul16"
        Me.uxToolStripButtonOcupacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonOcupacion.ToolTipText = "Ocupación del aula"
        '
        'uxToolStripButtonOtrasOcupaciones
        '
        Me.uxToolStripButtonOtrasOcupaciones.AutoSize = False
        Me.uxToolStripButtonOtrasOcupaciones.AutoToolTip = False
        Me.uxToolStripButtonOtrasOcupaciones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonOtrasOcupaciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonOtrasOcupaciones.Name = "uxToolStripButtonOtrasOcupaciones"
        Me.uxToolStripButtonOtrasOcupaciones.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonOtrasOcupaciones.Text = "PizarraPersona16"
        Me.uxToolStripButtonOtrasOcupaciones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonOtrasOcupaciones.ToolTipText = "Otras ocupaciones del aula"
        '
        'uxToolStripButtonContratosAlquiler
        '
        Me.uxToolStripButtonContratosAlquiler.AutoSize = False
        Me.uxToolStripButtonContratosAlquiler.AutoToolTip = False
        Me.uxToolStripButtonContratosAlquiler.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonContratosAlquiler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonContratosAlquiler.Name = "uxToolStripButtonContratosAlquiler"
        Me.uxToolStripButtonContratosAlquiler.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonContratosAlquiler.Text = "PortapapelesModificar16"
        Me.uxToolStripButtonContratosAlquiler.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonContratosAlquiler.ToolTipText = "Contratos de alquiler"
        '
        'uxToolStripButtonEspecialidades
        '
        Me.uxToolStripButtonEspecialidades.AutoSize = False
        Me.uxToolStripButtonEspecialidades.AutoToolTip = False
        Me.uxToolStripButtonEspecialidades.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEspecialidades.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEspecialidades.Name = "uxToolStripButtonEspecialidades"
        Me.uxToolStripButtonEspecialidades.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEspecialidades.Text = "CarpetaAmarillaLupa16"
        Me.uxToolStripButtonEspecialidades.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEspecialidades.ToolTipText = "Especialidades"
        '
        'AulasPropietariosForm
        '
        Me.Alto = 300
        Me.AltoGrid = 568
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
        Me.Name = "AulasPropietariosForm"
        Me.NombreId = "@IdAulaPropietario"
        Me.NombreIdRegistro = "IdAulaPropietario"
        Me.NombreMostrarModoSeleccion = "AulaPropietario"
        Me.NombreValorModoSeleccion = "IdAulaPropietario"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_au_Aulas_Propietarios_Delete"
        Me.ProcInsert = ""
        Me.ProcSelect = "up_au_Aulas_Propietarios_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "PizarraPersona16"
        Me.Text = "Aulas propietarios"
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
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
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
    Friend WithEvents uxfltPropietario As Recursos.FiltroBuscar
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltCIF_Propietario As Recursos.FiltroText
    Friend WithEvents uxfltPropietario_Combo As Recursos.FiltroCombo
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonOtrasOcupaciones As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdAulaPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSuperficieAula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCapacidadAlumnosAula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionAula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAulaPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripButtonOcupacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonContratosAlquiler As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEspecialidades As System.Windows.Forms.ToolStripButton

End Class
