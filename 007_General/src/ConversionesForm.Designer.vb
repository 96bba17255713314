<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConversionesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConversionesForm))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltNombreUnidadMedidaFinal = New Recursos.FiltroText
        Me.uxfltTipoUnidadMedida = New Recursos.FiltroCombo
        Me.uxfltNombreUnidadMedidaInicial = New Recursos.FiltroText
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
        Me.uxColumnIdConversion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreUnidadMedidaInicial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSimboloUnidadMedidaInicial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFactorConversion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnUnidadMedidaFinal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSimboloUnidadMedidaFinal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFactorConversionInverso = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.uxToolStripStatusLabelFiltro.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me.uxToolStripStatusLabelRegistros.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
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
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdConversion, Me.uxColumnNum, Me.uxColumnNombreUnidadMedidaInicial, Me.uxColumnSimboloUnidadMedidaInicial, Me.uxColumnFactorConversion, Me.uxColumnUnidadMedidaFinal, Me.uxColumnSimboloUnidadMedidaFinal, Me.uxColumnFactorConversionInverso})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 87)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 591)
        Me.uxgrd.TabIndex = 1
        Me.uxgrd.Tag = "Seguir16"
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombreUnidadMedidaFinal)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoUnidadMedida)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombreUnidadMedidaInicial)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 78)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltNombreUnidadMedidaFinal
        '
        Me.uxfltNombreUnidadMedidaFinal.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreUnidadMedidaFinal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.AutoSize = True
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.Size = New System.Drawing.Size(121, 17)
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.TabIndex = 0
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.Text = "Nombre unidad final"
        Me.uxfltNombreUnidadMedidaFinal.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombreUnidadMedidaFinal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombreUnidadMedidaFinal.Estilo = Recursos.FiltroBase.EstiloControl.ControlBasico
        Me.uxfltNombreUnidadMedidaFinal.Location = New System.Drawing.Point(12, 42)
        Me.uxfltNombreUnidadMedidaFinal.MargenPanelControles = 20
        Me.uxfltNombreUnidadMedidaFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombreUnidadMedidaFinal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombreUnidadMedidaFinal.Name = "uxfltNombreUnidadMedidaFinal"
        Me.uxfltNombreUnidadMedidaFinal.NombreParametro = "@NombreUnidadMedidaFinal"
        Me.uxfltNombreUnidadMedidaFinal.Size = New System.Drawing.Size(443, 24)
        Me.uxfltNombreUnidadMedidaFinal.TabIndex = 14
        Me.uxfltNombreUnidadMedidaFinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombreUnidadMedidaFinal.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltNombreUnidadMedidaFinal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfltTipoUnidadMedida
        '
        Me.uxfltTipoUnidadMedida.AutoCargarDatos = True
        Me.uxfltTipoUnidadMedida.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoUnidadMedida.CheckBox.AutoSize = True
        Me.uxfltTipoUnidadMedida.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoUnidadMedida.CheckBox.Location = New System.Drawing.Point(3, 3)
        Me.uxfltTipoUnidadMedida.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoUnidadMedida.CheckBox.Size = New System.Drawing.Size(118, 17)
        Me.uxfltTipoUnidadMedida.CheckBox.TabIndex = 0
        Me.uxfltTipoUnidadMedida.CheckBox.Text = "Tipo unidad medida"
        Me.uxfltTipoUnidadMedida.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoUnidadMedida.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfltTipoUnidadMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoUnidadMedida.Estilo = Recursos.FiltroBase.EstiloControl.ControlBasico
        Me.uxfltTipoUnidadMedida.Location = New System.Drawing.Point(489, 17)
        Me.uxfltTipoUnidadMedida.MargenPanelControles = 30
        Me.uxfltTipoUnidadMedida.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoUnidadMedida.MiembroMostrar = "Nombre"
        Me.uxfltTipoUnidadMedida.MiembroValor = "IdTipo"
        Me.uxfltTipoUnidadMedida.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoUnidadMedida.Name = "uxfltTipoUnidadMedida"
        Me.uxfltTipoUnidadMedida.NombreParametro = "@IdTipoMedida"
        Me.uxfltTipoUnidadMedida.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltTipoUnidadMedida.ProcSelect = "up_Tipos_Select"
        Me.uxfltTipoUnidadMedida.Size = New System.Drawing.Size(420, 25)
        Me.uxfltTipoUnidadMedida.TabIndex = 13
        '
        'uxfltNombreUnidadMedidaInicial
        '
        Me.uxfltNombreUnidadMedidaInicial.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreUnidadMedidaInicial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.AutoSize = True
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.TabIndex = 0
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.Text = "Nombre unidad inicial"
        Me.uxfltNombreUnidadMedidaInicial.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombreUnidadMedidaInicial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombreUnidadMedidaInicial.Estilo = Recursos.FiltroBase.EstiloControl.ControlBasico
        Me.uxfltNombreUnidadMedidaInicial.Location = New System.Drawing.Point(12, 17)
        Me.uxfltNombreUnidadMedidaInicial.MargenPanelControles = 20
        Me.uxfltNombreUnidadMedidaInicial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombreUnidadMedidaInicial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombreUnidadMedidaInicial.Name = "uxfltNombreUnidadMedidaInicial"
        Me.uxfltNombreUnidadMedidaInicial.NombreParametro = "@NombreUnidadMedidaInicial"
        Me.uxfltNombreUnidadMedidaInicial.Size = New System.Drawing.Size(443, 24)
        Me.uxfltNombreUnidadMedidaInicial.TabIndex = 12
        Me.uxfltNombreUnidadMedidaInicial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombreUnidadMedidaInicial.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltNombreUnidadMedidaInicial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 17)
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
        'uxColumnIdConversion
        '
        Me.uxColumnIdConversion.DataPropertyName = "IdConversion"
        Me.uxColumnIdConversion.HeaderText = "IdConversion"
        Me.uxColumnIdConversion.Name = "uxColumnIdConversion"
        Me.uxColumnIdConversion.ReadOnly = True
        Me.uxColumnIdConversion.Visible = False
        '
        'uxColumnNum
        '
        Me.uxColumnNum.DataPropertyName = "Numero"
        Me.uxColumnNum.HeaderText = "Num."
        Me.uxColumnNum.Name = "uxColumnNum"
        Me.uxColumnNum.ReadOnly = True
        '
        'uxColumnNombreUnidadMedidaInicial
        '
        Me.uxColumnNombreUnidadMedidaInicial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreUnidadMedidaInicial.DataPropertyName = "NombreUnidadMedidaInicial"
        Me.uxColumnNombreUnidadMedidaInicial.HeaderText = "Unidad medida inicial"
        Me.uxColumnNombreUnidadMedidaInicial.Name = "uxColumnNombreUnidadMedidaInicial"
        Me.uxColumnNombreUnidadMedidaInicial.ReadOnly = True
        Me.uxColumnNombreUnidadMedidaInicial.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombreUnidadMedidaInicial.Width = 200
        '
        'uxColumnSimboloUnidadMedidaInicial
        '
        Me.uxColumnSimboloUnidadMedidaInicial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSimboloUnidadMedidaInicial.DataPropertyName = "SimboloUnidadMedidaInicial"
        Me.uxColumnSimboloUnidadMedidaInicial.HeaderText = "Símbolo medida inicial"
        Me.uxColumnSimboloUnidadMedidaInicial.Name = "uxColumnSimboloUnidadMedidaInicial"
        Me.uxColumnSimboloUnidadMedidaInicial.ReadOnly = True
        Me.uxColumnSimboloUnidadMedidaInicial.Width = 150
        '
        'uxColumnFactorConversion
        '
        Me.uxColumnFactorConversion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFactorConversion.DataPropertyName = "FactorConversion"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFactorConversion.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFactorConversion.HeaderText = "Son"
        Me.uxColumnFactorConversion.Name = "uxColumnFactorConversion"
        Me.uxColumnFactorConversion.ReadOnly = True
        Me.uxColumnFactorConversion.Width = 70
        '
        'uxColumnUnidadMedidaFinal
        '
        Me.uxColumnUnidadMedidaFinal.DataPropertyName = "NombreUnidadMedidaFinal"
        Me.uxColumnUnidadMedidaFinal.HeaderText = "Unidad medida final"
        Me.uxColumnUnidadMedidaFinal.Name = "uxColumnUnidadMedidaFinal"
        Me.uxColumnUnidadMedidaFinal.ReadOnly = True
        Me.uxColumnUnidadMedidaFinal.Width = 200
        '
        'uxColumnSimboloUnidadMedidaFinal
        '
        Me.uxColumnSimboloUnidadMedidaFinal.DataPropertyName = "SimboloUnidadMedidaFinal"
        Me.uxColumnSimboloUnidadMedidaFinal.HeaderText = "Símbolo medida final"
        Me.uxColumnSimboloUnidadMedidaFinal.Name = "uxColumnSimboloUnidadMedidaFinal"
        Me.uxColumnSimboloUnidadMedidaFinal.ReadOnly = True
        Me.uxColumnSimboloUnidadMedidaFinal.Width = 150
        '
        'uxColumnFactorConversionInverso
        '
        Me.uxColumnFactorConversionInverso.DataPropertyName = "FactorConversionInverso"
        Me.uxColumnFactorConversionInverso.HeaderText = "Conv. inversa"
        Me.uxColumnFactorConversionInverso.Name = "uxColumnFactorConversionInverso"
        Me.uxColumnFactorConversionInverso.ReadOnly = True
        '
        'ConversionesForm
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
        Me.Name = "ConversionesForm"
        Me.NombreId = "@IdConversion"
        Me.NombreIdRegistro = "IdConversion"
        Me.ProcDelete = "up_Conversiones_Delete"
        Me.ProcInsert = "up_Conversiones_Insert"
        Me.ProcSelect = "up_Conversiones_Select"
        Me.ProcUpdate = "up_Conversiones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Refrescar16"
        Me.Text = "Conversiones"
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
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Protected WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Protected WithEvents uxgrd As System.Windows.Forms.DataGridView
    Protected WithEvents uxfltNombreUnidadMedidaFinal As Recursos.FiltroText
    Protected WithEvents uxfltTipoUnidadMedida As Recursos.FiltroCombo
    Protected WithEvents uxfltNombreUnidadMedidaInicial As Recursos.FiltroText
    Friend WithEvents uxColumnIdConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreUnidadMedidaInicial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSimboloUnidadMedidaInicial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFactorConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUnidadMedidaFinal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSimboloUnidadMedidaFinal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFactorConversionInverso As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
