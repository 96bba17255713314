<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesFiltrosValoresForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformesFiltrosValoresForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltFiltro = New Recursos.FiltroCombo()
        Me.uxfltValor = New Recursos.FiltroCombo()
        Me.uxfltOrigenImpresion = New Recursos.FiltroCombo()
        Me.uxfltInforme = New Recursos.FiltroCombo()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdInformeOrigenImpresionFiltro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdInformeOrigenImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdOrigenImpresionFiltro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdOrigenImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdInforme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnOrigenImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnInforme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnOrigenImpresionFiltro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnValorNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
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
        Me.uxgbxFiltros.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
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
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFiltro)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltValor)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltOrigenImpresion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltInforme)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 102)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltFiltro
        '
        Me.uxfltFiltro.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFiltro.CheckBox.AutoSize = True
        Me.uxfltFiltro.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFiltro.CheckBox.Enabled = False
        Me.uxfltFiltro.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFiltro.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFiltro.CheckBox.Size = New System.Drawing.Size(50, 17)
        Me.uxfltFiltro.CheckBox.TabIndex = 0
        Me.uxfltFiltro.CheckBox.Text = "Filtro"
        Me.uxfltFiltro.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFiltro.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltFiltro.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFiltro.Location = New System.Drawing.Point(491, 26)
        Me.uxfltFiltro.MargenPanelControles = 0
        Me.uxfltFiltro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFiltro.MiembroMostrar = "Nombre"
        Me.uxfltFiltro.MiembroValor = "IdOrigenImpresionFiltro"
        Me.uxfltFiltro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFiltro.Name = "uxfltFiltro"
        Me.uxfltFiltro.NombreParametro = "@IdOrigenImpresionFiltro"
        Me.uxfltFiltro.ProcSelect = "up_in_OrigenesImpresion_Filtros_Select"
        Me.uxfltFiltro.Size = New System.Drawing.Size(420, 24)
        Me.uxfltFiltro.TabIndex = 6
        '
        'uxfltValor
        '
        Me.uxfltValor.BackColor = System.Drawing.Color.Transparent
        Me.uxfltValor.CheckBox.AutoSize = True
        Me.uxfltValor.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltValor.CheckBox.Enabled = False
        Me.uxfltValor.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltValor.CheckBox.Name = "uxchkFiltro"
        Me.uxfltValor.CheckBox.Size = New System.Drawing.Size(50, 17)
        Me.uxfltValor.CheckBox.TabIndex = 0
        Me.uxfltValor.CheckBox.Text = "Valor"
        Me.uxfltValor.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltValor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltValor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltValor.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltValor.Location = New System.Drawing.Point(491, 50)
        Me.uxfltValor.MargenPanelControles = 0
        Me.uxfltValor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltValor.MiembroMostrar = ""
        Me.uxfltValor.MiembroValor = ""
        Me.uxfltValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltValor.Name = "uxfltValor"
        Me.uxfltValor.NombreParametro = "@ValorId"
        Me.uxfltValor.ProcSelect = ""
        Me.uxfltValor.Size = New System.Drawing.Size(420, 24)
        Me.uxfltValor.TabIndex = 7
        '
        'uxfltOrigenImpresion
        '
        Me.uxfltOrigenImpresion.AutoCargarDatos = True
        Me.uxfltOrigenImpresion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenImpresion.CheckBox.AutoSize = True
        Me.uxfltOrigenImpresion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenImpresion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltOrigenImpresion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltOrigenImpresion.CheckBox.Size = New System.Drawing.Size(106, 17)
        Me.uxfltOrigenImpresion.CheckBox.TabIndex = 0
        Me.uxfltOrigenImpresion.CheckBox.Text = "Origen impresión"
        Me.uxfltOrigenImpresion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltOrigenImpresion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltOrigenImpresion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltOrigenImpresion.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltOrigenImpresion.Location = New System.Drawing.Point(21, 26)
        Me.uxfltOrigenImpresion.MargenPanelControles = 0
        Me.uxfltOrigenImpresion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltOrigenImpresion.MiembroMostrar = "Nombre"
        Me.uxfltOrigenImpresion.MiembroValor = "IdOrigenImpresion"
        Me.uxfltOrigenImpresion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltOrigenImpresion.Name = "uxfltOrigenImpresion"
        Me.uxfltOrigenImpresion.NombreParametro = "@IdOrigenImpresion"
        Me.uxfltOrigenImpresion.ProcSelect = "up_in_OrigenesImpresion_Select"
        Me.uxfltOrigenImpresion.Size = New System.Drawing.Size(463, 24)
        Me.uxfltOrigenImpresion.TabIndex = 4
        '
        'uxfltInforme
        '
        Me.uxfltInforme.BackColor = System.Drawing.Color.Transparent
        Me.uxfltInforme.CheckBox.AutoSize = True
        Me.uxfltInforme.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltInforme.CheckBox.Enabled = False
        Me.uxfltInforme.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltInforme.CheckBox.Name = "uxchkFiltro"
        Me.uxfltInforme.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltInforme.CheckBox.TabIndex = 0
        Me.uxfltInforme.CheckBox.Text = "Informe"
        Me.uxfltInforme.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltInforme.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltInforme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltInforme.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltInforme.Location = New System.Drawing.Point(21, 50)
        Me.uxfltInforme.MargenPanelControles = 0
        Me.uxfltInforme.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltInforme.MiembroMostrar = "Informe"
        Me.uxfltInforme.MiembroValor = "IdInforme"
        Me.uxfltInforme.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltInforme.Name = "uxfltInforme"
        Me.uxfltInforme.NombreParametro = "@IdInforme"
        Me.uxfltInforme.ProcSelect = "up_in_Informes_OrigenesImpresion_Select"
        Me.uxfltInforme.Size = New System.Drawing.Size(463, 24)
        Me.uxfltInforme.TabIndex = 5
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 41)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 3
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdInformeOrigenImpresionFiltro, Me.uxColumnIdInformeOrigenImpresion, Me.uxColumnIdOrigenImpresionFiltro, Me.uxColumnIdOrigenImpresion, Me.uxColumnIdInforme, Me.uxColumnOrigenImpresion, Me.uxColumnInforme, Me.uxColumnOrigenImpresionFiltro, Me.uxColumnValorNombre})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 111)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 565)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdInformeOrigenImpresionFiltro
        '
        Me.uxColumnIdInformeOrigenImpresionFiltro.DataPropertyName = "IdInformeOrigenImpresionFiltro"
        Me.uxColumnIdInformeOrigenImpresionFiltro.HeaderText = "IdInformeOrigenImpresionFiltro"
        Me.uxColumnIdInformeOrigenImpresionFiltro.Name = "uxColumnIdInformeOrigenImpresionFiltro"
        Me.uxColumnIdInformeOrigenImpresionFiltro.ReadOnly = True
        Me.uxColumnIdInformeOrigenImpresionFiltro.Visible = False
        '
        'uxColumnIdInformeOrigenImpresion
        '
        Me.uxColumnIdInformeOrigenImpresion.DataPropertyName = "IdInformeOrigenImpresion"
        Me.uxColumnIdInformeOrigenImpresion.HeaderText = "IdInformeOrigenImpresion"
        Me.uxColumnIdInformeOrigenImpresion.Name = "uxColumnIdInformeOrigenImpresion"
        Me.uxColumnIdInformeOrigenImpresion.ReadOnly = True
        Me.uxColumnIdInformeOrigenImpresion.Visible = False
        '
        'uxColumnIdOrigenImpresionFiltro
        '
        Me.uxColumnIdOrigenImpresionFiltro.DataPropertyName = "IdOrigenImpresionFiltro"
        Me.uxColumnIdOrigenImpresionFiltro.HeaderText = "IdOrigenImpresionFiltro"
        Me.uxColumnIdOrigenImpresionFiltro.Name = "uxColumnIdOrigenImpresionFiltro"
        Me.uxColumnIdOrigenImpresionFiltro.ReadOnly = True
        Me.uxColumnIdOrigenImpresionFiltro.Visible = False
        '
        'uxColumnIdOrigenImpresion
        '
        Me.uxColumnIdOrigenImpresion.DataPropertyName = "IdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.HeaderText = "IdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.Name = "uxColumnIdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.ReadOnly = True
        Me.uxColumnIdOrigenImpresion.Visible = False
        '
        'uxColumnIdInforme
        '
        Me.uxColumnIdInforme.DataPropertyName = "IdInforme"
        Me.uxColumnIdInforme.HeaderText = "IdInforme"
        Me.uxColumnIdInforme.Name = "uxColumnIdInforme"
        Me.uxColumnIdInforme.ReadOnly = True
        Me.uxColumnIdInforme.Visible = False
        '
        'uxColumnOrigenImpresion
        '
        Me.uxColumnOrigenImpresion.DataPropertyName = "OrigenImpresion"
        Me.uxColumnOrigenImpresion.HeaderText = "Origen impresión"
        Me.uxColumnOrigenImpresion.Name = "uxColumnOrigenImpresion"
        Me.uxColumnOrigenImpresion.ReadOnly = True
        '
        'uxColumnInforme
        '
        Me.uxColumnInforme.DataPropertyName = "Informe"
        Me.uxColumnInforme.HeaderText = "Informe"
        Me.uxColumnInforme.Name = "uxColumnInforme"
        Me.uxColumnInforme.ReadOnly = True
        '
        'uxColumnOrigenImpresionFiltro
        '
        Me.uxColumnOrigenImpresionFiltro.DataPropertyName = "OrigenImpresionFiltro"
        Me.uxColumnOrigenImpresionFiltro.HeaderText = "Filtro"
        Me.uxColumnOrigenImpresionFiltro.Name = "uxColumnOrigenImpresionFiltro"
        Me.uxColumnOrigenImpresionFiltro.ReadOnly = True
        '
        'uxColumnValorNombre
        '
        Me.uxColumnValorNombre.DataPropertyName = "ValorNombre"
        Me.uxColumnValorNombre.HeaderText = "Valor"
        Me.uxColumnValorNombre.Name = "uxColumnValorNombre"
        Me.uxColumnValorNombre.ReadOnly = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 230)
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
        'InformesFiltrosValoresForm
        '
        Me.AbrirFormulariosModificacionConDobleClick = False
        Me.Alto = 300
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
        Me.InformacionDetalles.Cargado = False
        Me.InformacionDetalles.GridDetalles = Nothing
        Me.InformacionDetalles.NombreGridDetallesClaseModi = Nothing
        Me.InformacionDetalles.ProcecimientoSelect = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "InformesFiltrosValoresForm"
        Me.NombreId = "@IdInformeOrigenImpresionFiltro"
        Me.NombreIdRegistro = "IdInformeOrigenImpresionFiltro"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_in_Informes_OrigenesImpresion_Filtros_Delete"
        Me.ProcInsert = "up_in_Informes_OrigenesImpresion_Filtros_Insert"
        Me.ProcSelect = "up_in_Informes_OrigenesImpresion_Filtros_Select"
        Me.ProcUpdate = "up_in_Informes_OrigenesImpresion_Filtros_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "HojaLupa16"
        Me.Text = "Informes filtros valores"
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
        Me.uxgbxFiltros.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents uxfltOrigenImpresion As Recursos.FiltroCombo
    Friend WithEvents uxfltInforme As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdInformeOrigenImpresionFiltro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdInformeOrigenImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdOrigenImpresionFiltro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdOrigenImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdInforme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrigenImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnInforme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrigenImpresionFiltro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfltFiltro As Recursos.FiltroCombo
    Friend WithEvents uxfltValor As Recursos.FiltroCombo
End Class
