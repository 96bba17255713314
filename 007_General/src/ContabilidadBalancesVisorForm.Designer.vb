<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadBalancesVisorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContabilidadBalancesVisorForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltDiferencia = New Recursos.FiltroCombo
        Me.uxfltComparativa = New Recursos.FiltroCombo
        Me.uxfltAcumulados = New Recursos.FiltroCombo
        Me.uxfltVerMeses = New Recursos.FiltroCombo
        Me.uxfltTrimestreHasta = New Recursos.FiltroNumeric
        Me.uxfltTrimestreDesde = New Recursos.FiltroNumeric
        Me.uxfltMes = New Recursos.FiltroDateDesdeHasta
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta
        Me.uxfltEjercicio = New Recursos.FiltroCombo
        Me.uxfltSociedad = New General.FiltroComboSociedad
        Me.uxfltBalance = New Recursos.FiltroCombo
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
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 131)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 545)
        Me.uxgrd.TabIndex = 1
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDiferencia)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltComparativa)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAcumulados)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltVerMeses)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTrimestreHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTrimestreDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMes)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEjercicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltBalance)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 122)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltDiferencia
        '
        Me.uxfltDiferencia.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDiferencia.CargarConSiNo = True
        Me.uxfltDiferencia.CheckBox.AutoSize = True
        Me.uxfltDiferencia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDiferencia.CheckBox.Checked = True
        Me.uxfltDiferencia.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltDiferencia.CheckBox.Enabled = False
        Me.uxfltDiferencia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDiferencia.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDiferencia.CheckBox.Size = New System.Drawing.Size(74, 17)
        Me.uxfltDiferencia.CheckBox.TabIndex = 0
        Me.uxfltDiferencia.CheckBox.Text = "Diferencia"
        Me.uxfltDiferencia.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDiferencia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDiferencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltDiferencia.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltDiferencia.GenerarCadenaFiltrado = False
        Me.uxfltDiferencia.GenerarParametros = False
        Me.uxfltDiferencia.Location = New System.Drawing.Point(544, 89)
        Me.uxfltDiferencia.MargenPanelControles = -30
        Me.uxfltDiferencia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDiferencia.MiembroMostrar = Nothing
        Me.uxfltDiferencia.MiembroValor = Nothing
        Me.uxfltDiferencia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDiferencia.Name = "uxfltDiferencia"
        Me.uxfltDiferencia.NombreParametro = "@Diferencia"
        Me.uxfltDiferencia.ProcSelect = Nothing
        Me.uxfltDiferencia.Size = New System.Drawing.Size(156, 24)
        Me.uxfltDiferencia.TabIndex = 16
        '
        'uxfltComparativa
        '
        Me.uxfltComparativa.BackColor = System.Drawing.Color.Transparent
        Me.uxfltComparativa.CargarConSiNo = True
        Me.uxfltComparativa.CheckBox.AutoSize = True
        Me.uxfltComparativa.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltComparativa.CheckBox.Checked = True
        Me.uxfltComparativa.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltComparativa.CheckBox.Enabled = False
        Me.uxfltComparativa.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltComparativa.CheckBox.Name = "uxchkFiltro"
        Me.uxfltComparativa.CheckBox.Size = New System.Drawing.Size(87, 17)
        Me.uxfltComparativa.CheckBox.TabIndex = 0
        Me.uxfltComparativa.CheckBox.Text = "Comparativa"
        Me.uxfltComparativa.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltComparativa.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltComparativa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltComparativa.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltComparativa.GenerarCadenaFiltrado = False
        Me.uxfltComparativa.GenerarParametros = False
        Me.uxfltComparativa.Location = New System.Drawing.Point(365, 89)
        Me.uxfltComparativa.MargenPanelControles = -20
        Me.uxfltComparativa.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltComparativa.MiembroMostrar = Nothing
        Me.uxfltComparativa.MiembroValor = Nothing
        Me.uxfltComparativa.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltComparativa.Name = "uxfltComparativa"
        Me.uxfltComparativa.NombreParametro = "@Comparativa"
        Me.uxfltComparativa.ProcSelect = Nothing
        Me.uxfltComparativa.Size = New System.Drawing.Size(156, 24)
        Me.uxfltComparativa.TabIndex = 15
        '
        'uxfltAcumulados
        '
        Me.uxfltAcumulados.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAcumulados.CargarConSiNo = True
        Me.uxfltAcumulados.CheckBox.AutoSize = True
        Me.uxfltAcumulados.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAcumulados.CheckBox.Checked = True
        Me.uxfltAcumulados.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltAcumulados.CheckBox.Enabled = False
        Me.uxfltAcumulados.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAcumulados.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAcumulados.CheckBox.Size = New System.Drawing.Size(83, 17)
        Me.uxfltAcumulados.CheckBox.TabIndex = 0
        Me.uxfltAcumulados.CheckBox.Text = "Acumulados"
        Me.uxfltAcumulados.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAcumulados.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAcumulados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltAcumulados.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltAcumulados.GenerarCadenaFiltrado = False
        Me.uxfltAcumulados.GenerarParametros = False
        Me.uxfltAcumulados.Location = New System.Drawing.Point(187, 89)
        Me.uxfltAcumulados.MargenPanelControles = -30
        Me.uxfltAcumulados.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAcumulados.MiembroMostrar = Nothing
        Me.uxfltAcumulados.MiembroValor = Nothing
        Me.uxfltAcumulados.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAcumulados.Name = "uxfltAcumulados"
        Me.uxfltAcumulados.NombreParametro = "@Acumulados"
        Me.uxfltAcumulados.ProcSelect = Nothing
        Me.uxfltAcumulados.Size = New System.Drawing.Size(156, 24)
        Me.uxfltAcumulados.TabIndex = 14
        '
        'uxfltVerMeses
        '
        Me.uxfltVerMeses.BackColor = System.Drawing.Color.Transparent
        Me.uxfltVerMeses.CargarConSiNo = True
        Me.uxfltVerMeses.CheckBox.AutoSize = True
        Me.uxfltVerMeses.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltVerMeses.CheckBox.Checked = True
        Me.uxfltVerMeses.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltVerMeses.CheckBox.Enabled = False
        Me.uxfltVerMeses.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltVerMeses.CheckBox.Name = "uxchkFiltro"
        Me.uxfltVerMeses.CheckBox.Size = New System.Drawing.Size(75, 17)
        Me.uxfltVerMeses.CheckBox.TabIndex = 0
        Me.uxfltVerMeses.CheckBox.Text = "Ver meses"
        Me.uxfltVerMeses.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltVerMeses.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltVerMeses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltVerMeses.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltVerMeses.GenerarCadenaFiltrado = False
        Me.uxfltVerMeses.GenerarParametros = False
        Me.uxfltVerMeses.Location = New System.Drawing.Point(14, 89)
        Me.uxfltVerMeses.MargenPanelControles = -30
        Me.uxfltVerMeses.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltVerMeses.MiembroMostrar = Nothing
        Me.uxfltVerMeses.MiembroValor = Nothing
        Me.uxfltVerMeses.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltVerMeses.Name = "uxfltVerMeses"
        Me.uxfltVerMeses.NombreParametro = "@VerMeses"
        Me.uxfltVerMeses.ProcSelect = Nothing
        Me.uxfltVerMeses.Size = New System.Drawing.Size(156, 24)
        Me.uxfltVerMeses.TabIndex = 13
        '
        'uxfltTrimestreHasta
        '
        Me.uxfltTrimestreHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.AutoSize = True
        Me.uxfltTrimestreHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTrimestreHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTrimestreHasta.CheckBox.Size = New System.Drawing.Size(32, 17)
        Me.uxfltTrimestreHasta.CheckBox.TabIndex = 0
        Me.uxfltTrimestreHasta.CheckBox.Text = "a"
        Me.uxfltTrimestreHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTrimestreHasta.CheckBox.Visible = False
        Me.uxfltTrimestreHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTrimestreHasta.DecimalPlaces = 0
        Me.uxfltTrimestreHasta.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltTrimestreHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltTrimestreHasta.Location = New System.Drawing.Point(809, 65)
        Me.uxfltTrimestreHasta.MargenPanelControles = -81
        Me.uxfltTrimestreHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTrimestreHasta.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.uxfltTrimestreHasta.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltTrimestreHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTrimestreHasta.Name = "uxfltTrimestreHasta"
        Me.uxfltTrimestreHasta.NombreParametro = "@TrimestreHasta"
        Me.uxfltTrimestreHasta.Size = New System.Drawing.Size(110, 24)
        Me.uxfltTrimestreHasta.TabIndex = 12
        Me.uxfltTrimestreHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltTrimestreHasta.ThousandsSeparator = False
        Me.uxfltTrimestreHasta.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.BUSCAR_MENOR_QUE
        Me.uxfltTrimestreHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltTrimestreDesde
        '
        Me.uxfltTrimestreDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreDesde.CheckBox.AutoSize = True
        Me.uxfltTrimestreDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTrimestreDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTrimestreDesde.CheckBox.Size = New System.Drawing.Size(103, 17)
        Me.uxfltTrimestreDesde.CheckBox.TabIndex = 0
        Me.uxfltTrimestreDesde.CheckBox.Text = "Trimestre desde"
        Me.uxfltTrimestreDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTrimestreDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTrimestreDesde.DecimalPlaces = 0
        Me.uxfltTrimestreDesde.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltTrimestreDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltTrimestreDesde.Location = New System.Drawing.Point(601, 65)
        Me.uxfltTrimestreDesde.MargenPanelControles = 0
        Me.uxfltTrimestreDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTrimestreDesde.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.uxfltTrimestreDesde.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltTrimestreDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTrimestreDesde.Name = "uxfltTrimestreDesde"
        Me.uxfltTrimestreDesde.NombreParametro = "@TrimestreDesde"
        Me.uxfltTrimestreDesde.Size = New System.Drawing.Size(190, 24)
        Me.uxfltTrimestreDesde.TabIndex = 11
        Me.uxfltTrimestreDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltTrimestreDesde.ThousandsSeparator = False
        Me.uxfltTrimestreDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.BUSCAR_MAYOR_QUE
        Me.uxfltTrimestreDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltMes
        '
        Me.uxfltMes.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMes.CheckBox.AutoSize = True
        Me.uxfltMes.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMes.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMes.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMes.CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.uxfltMes.CheckBox.TabIndex = 0
        Me.uxfltMes.CheckBox.Text = "Mes desde"
        Me.uxfltMes.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMes.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltMes.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltMes.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Primero
        Me.uxfltMes.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Primero
        Me.uxfltMes.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltMes.FormatDesde = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxfltMes.FormatHasta = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxfltMes.Location = New System.Drawing.Point(601, 41)
        Me.uxfltMes.MargenPanelControles = 0
        Me.uxfltMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMes.Name = "uxfltMes"
        Me.uxfltMes.NombreParametroDesde = "@MesDesde"
        Me.uxfltMes.NombreParametroHasta = "@MesHasta"
        Me.uxfltMes.Size = New System.Drawing.Size(318, 24)
        Me.uxfltMes.TabIndex = 10
        '
        'uxfltFecha
        '
        Me.uxfltFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.AutoSize = True
        Me.uxfltFecha.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFecha.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFecha.CheckBox.Size = New System.Drawing.Size(87, 17)
        Me.uxfltFecha.CheckBox.TabIndex = 0
        Me.uxfltFecha.CheckBox.Text = "Fecha desde"
        Me.uxfltFecha.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFecha.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFecha.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Primero
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Primero
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(601, 17)
        Me.uxfltFecha.MargenPanelControles = 0
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaHasta"
        Me.uxfltFecha.Size = New System.Drawing.Size(318, 24)
        Me.uxfltFecha.TabIndex = 9
        '
        'uxfltEjercicio
        '
        Me.uxfltEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.AutoSize = True
        Me.uxfltEjercicio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.Checked = True
        Me.uxfltEjercicio.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltEjercicio.CheckBox.Enabled = False
        Me.uxfltEjercicio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEjercicio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEjercicio.CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.uxfltEjercicio.CheckBox.TabIndex = 0
        Me.uxfltEjercicio.CheckBox.Text = "Ejercicio"
        Me.uxfltEjercicio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEjercicio.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltEjercicio.Location = New System.Drawing.Point(14, 65)
        Me.uxfltEjercicio.MargenPanelControles = -30
        Me.uxfltEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxfltEjercicio.MiembroValor = "IdEjercicio"
        Me.uxfltEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEjercicio.Name = "uxfltEjercicio"
        Me.uxfltEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxfltEjercicio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int))
        Me.uxfltEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxfltEjercicio.Size = New System.Drawing.Size(575, 24)
        Me.uxfltEjercicio.TabIndex = 8
        '
        'uxfltSociedad
        '
        Me.uxfltSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSociedad.CheckBox.AutoSize = True
        Me.uxfltSociedad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSociedad.CheckBox.Checked = True
        Me.uxfltSociedad.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltSociedad.CheckBox.Enabled = False
        Me.uxfltSociedad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSociedad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSociedad.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltSociedad.CheckBox.TabIndex = 0
        Me.uxfltSociedad.CheckBox.Text = "Sociedad"
        Me.uxfltSociedad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltSociedad.GenerarParametros = False
        Me.uxfltSociedad.Location = New System.Drawing.Point(14, 41)
        Me.uxfltSociedad.MargenPanelControles = -30
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = ""
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(575, 24)
        Me.uxfltSociedad.TabIndex = 7
        '
        'uxfltBalance
        '
        Me.uxfltBalance.AutoCargarDatos = True
        Me.uxfltBalance.BackColor = System.Drawing.Color.Transparent
        Me.uxfltBalance.CheckBox.AutoSize = True
        Me.uxfltBalance.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltBalance.CheckBox.Checked = True
        Me.uxfltBalance.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltBalance.CheckBox.Enabled = False
        Me.uxfltBalance.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltBalance.CheckBox.Name = "uxchkFiltro"
        Me.uxfltBalance.CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.uxfltBalance.CheckBox.TabIndex = 0
        Me.uxfltBalance.CheckBox.Text = "Balance"
        Me.uxfltBalance.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltBalance.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltBalance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltBalance.Estilo = Recursos.FiltroBase.EstiloControl.ControlConCheck
        Me.uxfltBalance.Location = New System.Drawing.Point(14, 17)
        Me.uxfltBalance.MargenPanelControles = -30
        Me.uxfltBalance.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltBalance.MiembroMostrar = "Nombre"
        Me.uxfltBalance.MiembroValor = "IdBalance"
        Me.uxfltBalance.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltBalance.Name = "uxfltBalance"
        Me.uxfltBalance.NombreParametro = "@IdBalance"
        Me.uxfltBalance.ProcSelect = "up_cb_Balances_Select"
        Me.uxfltBalance.Size = New System.Drawing.Size(575, 24)
        Me.uxfltBalance.TabIndex = 5
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 61)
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
        'ContabilidadBalancesVisorForm
        '
        Me.AbrirFormulariosModificacionConDobleClick = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.EliminarRegistrosConTeclaDelete = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.ListaPropiedadesArchivoForm = Nothing
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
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
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ContabilidadBalancesVisorForm"
        Me.NombreId = "@IdBalance"
        Me.NombreIdRegistro = "IdBalance"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cb_BalanceSeleccion_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "HojaLupa16"
        Me.Text = "Balances contabilidad visor"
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
    Friend WithEvents uxfltBalance As Recursos.FiltroCombo
    Friend WithEvents uxfltEjercicio As Recursos.FiltroCombo
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxfltMes As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltTrimestreHasta As Recursos.FiltroNumeric
    Friend WithEvents uxfltTrimestreDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltVerMeses As Recursos.FiltroCombo
    Friend WithEvents uxfltAcumulados As Recursos.FiltroCombo
    Friend WithEvents uxfltDiferencia As Recursos.FiltroCombo
    Friend WithEvents uxfltComparativa As Recursos.FiltroCombo
End Class
