<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AcuerdosForm
    Inherits Recursos.Comun.ControlUX.IntecoFormBusqueda20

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcuerdosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdAcuerdo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEntidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEntidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltConsultor = New Recursos.FiltroCombo
        Me.uxfltDescripcion = New Recursos.FiltroText
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta
        Me.uxfltAsesoria = New Recursos.FiltroBuscar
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
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAcuerdo, Me.uxColumnIdConsultor, Me.uxColumnIdEntidad, Me.uxColumnDescripcion, Me.uxColumnFecha, Me.uxColumnEntidad, Me.uxColumnConsultor})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdAcuerdo
        '
        Me.uxColumnIdAcuerdo.DataPropertyName = "IdAcuerdo"
        Me.uxColumnIdAcuerdo.HeaderText = "IdAcuerdo"
        Me.uxColumnIdAcuerdo.Name = "uxColumnIdAcuerdo"
        Me.uxColumnIdAcuerdo.ReadOnly = True
        Me.uxColumnIdAcuerdo.Visible = False
        '
        'uxColumnIdConsultor
        '
        Me.uxColumnIdConsultor.DataPropertyName = "IdConsultor"
        Me.uxColumnIdConsultor.HeaderText = "IdConsultor"
        Me.uxColumnIdConsultor.Name = "uxColumnIdConsultor"
        Me.uxColumnIdConsultor.ReadOnly = True
        Me.uxColumnIdConsultor.Visible = False
        '
        'uxColumnIdEntidad
        '
        Me.uxColumnIdEntidad.DataPropertyName = "IdEntidad"
        Me.uxColumnIdEntidad.HeaderText = "IdEntidad"
        Me.uxColumnIdEntidad.Name = "uxColumnIdEntidad"
        Me.uxColumnIdEntidad.ReadOnly = True
        Me.uxColumnIdEntidad.Visible = False
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripcion"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnDescripcion.Width = 400
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.Width = 70
        '
        'uxColumnEntidad
        '
        Me.uxColumnEntidad.DataPropertyName = "Entidad"
        Me.uxColumnEntidad.HeaderText = "Asesoria"
        Me.uxColumnEntidad.Name = "uxColumnEntidad"
        Me.uxColumnEntidad.ReadOnly = True
        Me.uxColumnEntidad.Width = 250
        '
        'uxColumnConsultor
        '
        Me.uxColumnConsultor.DataPropertyName = "Consultor"
        Me.uxColumnConsultor.HeaderText = "Consultor"
        Me.uxColumnConsultor.Name = "uxColumnConsultor"
        Me.uxColumnConsultor.ReadOnly = True
        Me.uxColumnConsultor.Width = 250
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltConsultor)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAsesoria)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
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
        Me.uxfltConsultor.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltConsultor.Location = New System.Drawing.Point(7, 88)
        Me.uxfltConsultor.MargenPanelControles = -30
        Me.uxfltConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConsultor.MiembroMostrar = "NombreCompleto"
        Me.uxfltConsultor.MiembroValor = "IdPersonal"
        Me.uxfltConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConsultor.Name = "uxfltConsultor"
        Me.uxfltConsultor.NombreParametro = "@IdConsultor"
        Me.uxfltConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltConsultor.ProcSelect = "up_cf_Personal_Select"
        Me.uxfltConsultor.Size = New System.Drawing.Size(482, 24)
        Me.uxfltConsultor.TabIndex = 5
        Me.uxfltConsultor.UsarComboEscribe = True
        '
        'uxfltDescripcion
        '
        Me.uxfltDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDescripcion.CheckBox.AutoSize = True
        Me.uxfltDescripcion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDescripcion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDescripcion.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltDescripcion.CheckBox.TabIndex = 0
        Me.uxfltDescripcion.CheckBox.Text = "Descripción"
        Me.uxfltDescripcion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDescripcion.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltDescripcion.Location = New System.Drawing.Point(7, 17)
        Me.uxfltDescripcion.MargenPanelControles = -30
        Me.uxfltDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescripcion.Name = "uxfltDescripcion"
        Me.uxfltDescripcion.NombreParametro = "@Descripcion"
        Me.uxfltDescripcion.Size = New System.Drawing.Size(482, 24)
        Me.uxfltDescripcion.TabIndex = 0
        Me.uxfltDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDescripcion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Similar
        Me.uxfltDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltFecha
        '
        Me.uxfltFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.AutoSize = True
        Me.uxfltFecha.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFecha.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFecha.CheckBox.Size = New System.Drawing.Size(70, 17)
        Me.uxfltFecha.CheckBox.TabIndex = 0
        Me.uxfltFecha.CheckBox.Text = "Fecha de"
        Me.uxfltFecha.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFecha.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFecha.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroMes
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroMes
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(7, 41)
        Me.uxfltFecha.MargenPanelControles = -40
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaHasta"
        Me.uxfltFecha.Size = New System.Drawing.Size(277, 24)
        Me.uxfltFecha.TabIndex = 1
        '
        'uxfltAsesoria
        '
        Me.uxfltAsesoria.AnchoListBox = 0
        Me.uxfltAsesoria.AutoCargarDatos = True
        Me.uxfltAsesoria.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsesoria.Buscador = True
        Me.uxfltAsesoria.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Dinamico
        Me.uxfltAsesoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltAsesoria.CheckBox.AutoSize = True
        Me.uxfltAsesoria.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsesoria.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAsesoria.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAsesoria.CheckBox.Size = New System.Drawing.Size(67, 17)
        Me.uxfltAsesoria.CheckBox.TabIndex = 0
        Me.uxfltAsesoria.CheckBox.Text = "Asesoria"
        Me.uxfltAsesoria.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAsesoria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAsesoria.ControlEnlazado = Nothing
        Me.uxfltAsesoria.DataTable = Nothing
        Me.uxfltAsesoria.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltAsesoria.IgnorarAcentos = False
        Me.uxfltAsesoria.LanzarClickBotonF4 = False
        Me.uxfltAsesoria.Location = New System.Drawing.Point(7, 64)
        Me.uxfltAsesoria.MargenPanelControles = -40
        Me.uxfltAsesoria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAsesoria.MiembroFiltrar = "@NombreComercial"
        Me.uxfltAsesoria.MiembroMostrar = "NombreComercial"
        Me.uxfltAsesoria.MiembroValor = "IdEntidad"
        Me.uxfltAsesoria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAsesoria.Name = "uxfltAsesoria"
        Me.uxfltAsesoria.NombreParametro = "@IdEntidad"
        Me.uxfltAsesoria.NombreParametroFiltrado = "@IdEntidad"
        Me.uxfltAsesoria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "41"))
        Me.uxfltAsesoria.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfltAsesoria.Size = New System.Drawing.Size(482, 24)
        Me.uxfltAsesoria.TabIndex = 2
        Me.uxfltAsesoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltAsesoria.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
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
        'AcuerdosForm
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
        Me.InformacionObservaciones.NumeroObservaciones = 0
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "AcuerdosForm"
        Me.NombreId = "@IdAcuerdo"
        Me.NombreIdRegistro = "IdAcuerdo"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_cf_Acuerdos_Delete"
        Me.ProcInsert = "up_cf_Acuerdos_Insert"
        Me.ProcSelect = "up_cf_Acuerdos_Select"
        Me.ProcUpdate = "up_cf_Acuerdos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pluma16"
        Me.Text = "Acuerdos"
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
    Friend WithEvents uxfltDescripcion As Recursos.FiltroText
    Friend WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltAsesoria As Recursos.FiltroBuscar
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
    Friend WithEvents uxfltConsultor As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdAcuerdo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
