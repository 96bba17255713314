<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonedasForm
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MonedasForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdMoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnConversion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreCorto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaConversion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDecimales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPosicion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSimbolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxGroupBoxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltPosicion = New Recursos.FiltroNumeric()
        Me.uxfltDecimales = New Recursos.FiltroNumeric()
        Me.uxfltNombreCorto = New Recursos.FiltroText()
        Me.uxfltNombre = New Recursos.FiltroText()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonHistoricoConversiones = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonDescargarUltimasConversiones = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMoneda, Me.uxColumnNombre, Me.uxColumnConversion, Me.uxColumnNombreCorto, Me.uxColumnFechaConversion, Me.uxColumnDecimales, Me.uxColumnPosicion, Me.uxColumnSimbolo})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 93)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 572)
        Me.uxgrd.TabIndex = 0
        '
        'uxColumnIdMoneda
        '
        Me.uxColumnIdMoneda.DataPropertyName = "IdMoneda"
        Me.uxColumnIdMoneda.HeaderText = "IdMoneda"
        Me.uxColumnIdMoneda.Name = "uxColumnIdMoneda"
        Me.uxColumnIdMoneda.ReadOnly = True
        Me.uxColumnIdMoneda.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.FillWeight = 50.0!
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 300
        '
        'uxColumnConversion
        '
        Me.uxColumnConversion.DataPropertyName = "Conversion"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N4"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnConversion.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnConversion.FillWeight = 50.0!
        Me.uxColumnConversion.HeaderText = "1€ Corresponde"
        Me.uxColumnConversion.Name = "uxColumnConversion"
        Me.uxColumnConversion.ReadOnly = True
        Me.uxColumnConversion.Width = 110
        '
        'uxColumnNombreCorto
        '
        Me.uxColumnNombreCorto.DataPropertyName = "NombreCorto"
        Me.uxColumnNombreCorto.HeaderText = "Nombre corto"
        Me.uxColumnNombreCorto.Name = "uxColumnNombreCorto"
        Me.uxColumnNombreCorto.ReadOnly = True
        Me.uxColumnNombreCorto.Width = 200
        '
        'uxColumnFechaConversion
        '
        Me.uxColumnFechaConversion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaConversion.DataPropertyName = "FechaConversion"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFechaConversion.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaConversion.FillWeight = 70.0!
        Me.uxColumnFechaConversion.HeaderText = "Fecha conversión"
        Me.uxColumnFechaConversion.Name = "uxColumnFechaConversion"
        Me.uxColumnFechaConversion.ReadOnly = True
        Me.uxColumnFechaConversion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaConversion.Width = 140
        '
        'uxColumnDecimales
        '
        Me.uxColumnDecimales.DataPropertyName = "Decimales"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnDecimales.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnDecimales.HeaderText = "Decimales"
        Me.uxColumnDecimales.Name = "uxColumnDecimales"
        Me.uxColumnDecimales.ReadOnly = True
        Me.uxColumnDecimales.Width = 70
        '
        'uxColumnPosicion
        '
        Me.uxColumnPosicion.DataPropertyName = "Posicion"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnPosicion.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnPosicion.HeaderText = "Posición"
        Me.uxColumnPosicion.Name = "uxColumnPosicion"
        Me.uxColumnPosicion.ReadOnly = True
        Me.uxColumnPosicion.Width = 70
        '
        'uxColumnSimbolo
        '
        Me.uxColumnSimbolo.DataPropertyName = "Simbolo"
        Me.uxColumnSimbolo.HeaderText = "Símbolo"
        Me.uxColumnSimbolo.Name = "uxColumnSimbolo"
        Me.uxColumnSimbolo.ReadOnly = True
        Me.uxColumnSimbolo.Width = 70
        '
        'uxGroupBoxFiltros
        '
        Me.uxGroupBoxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltPosicion)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltDecimales)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltNombreCorto)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxGroupBoxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxGroupBoxFiltros.Name = "uxGroupBoxFiltros"
        Me.uxGroupBoxFiltros.Size = New System.Drawing.Size(1006, 84)
        Me.uxGroupBoxFiltros.TabIndex = 1
        Me.uxGroupBoxFiltros.TabStop = False
        '
        'uxfltPosicion
        '
        Me.uxfltPosicion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPosicion.CheckBox.AutoSize = True
        Me.uxfltPosicion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPosicion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPosicion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPosicion.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltPosicion.CheckBox.TabIndex = 0
        Me.uxfltPosicion.CheckBox.Text = "Posicion"
        Me.uxfltPosicion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPosicion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPosicion.DecimalPlaces = 0
        Me.uxfltPosicion.Estilo = Recursos.FiltroBase.EstiloControl.Texto
        Me.uxfltPosicion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltPosicion.Location = New System.Drawing.Point(537, 42)
        Me.uxfltPosicion.MargenPanelControles = 0
        Me.uxfltPosicion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPosicion.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.uxfltPosicion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltPosicion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPosicion.Name = "uxfltPosicion"
        Me.uxfltPosicion.NombreParametro = "@Posicion"
        Me.uxfltPosicion.Size = New System.Drawing.Size(174, 24)
        Me.uxfltPosicion.TabIndex = 6
        Me.uxfltPosicion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltPosicion.ThousandsSeparator = False
        Me.uxfltPosicion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltPosicion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltDecimales
        '
        Me.uxfltDecimales.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDecimales.CheckBox.AutoSize = True
        Me.uxfltDecimales.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDecimales.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDecimales.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDecimales.CheckBox.Size = New System.Drawing.Size(73, 17)
        Me.uxfltDecimales.CheckBox.TabIndex = 0
        Me.uxfltDecimales.CheckBox.Text = "Decimales"
        Me.uxfltDecimales.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDecimales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDecimales.DecimalPlaces = 0
        Me.uxfltDecimales.Estilo = Recursos.FiltroBase.EstiloControl.Texto
        Me.uxfltDecimales.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltDecimales.Location = New System.Drawing.Point(537, 18)
        Me.uxfltDecimales.MargenPanelControles = 0
        Me.uxfltDecimales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDecimales.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.uxfltDecimales.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltDecimales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDecimales.Name = "uxfltDecimales"
        Me.uxfltDecimales.NombreParametro = "@Decimales"
        Me.uxfltDecimales.Size = New System.Drawing.Size(174, 24)
        Me.uxfltDecimales.TabIndex = 5
        Me.uxfltDecimales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltDecimales.ThousandsSeparator = False
        Me.uxfltDecimales.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneCadena
        Me.uxfltDecimales.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltNombreCorto
        '
        Me.uxfltNombreCorto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreCorto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombreCorto.CheckBox.AutoSize = True
        Me.uxfltNombreCorto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreCorto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombreCorto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombreCorto.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltNombreCorto.CheckBox.TabIndex = 0
        Me.uxfltNombreCorto.CheckBox.Text = "Nombre corto"
        Me.uxfltNombreCorto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombreCorto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombreCorto.Estilo = Recursos.FiltroBase.EstiloControl.Texto
        Me.uxfltNombreCorto.Location = New System.Drawing.Point(14, 42)
        Me.uxfltNombreCorto.MargenPanelControles = 0
        Me.uxfltNombreCorto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombreCorto.MaxLength = 50
        Me.uxfltNombreCorto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombreCorto.Name = "uxfltNombreCorto"
        Me.uxfltNombreCorto.NombreParametro = "@NombreCorto"
        Me.uxfltNombreCorto.Size = New System.Drawing.Size(477, 24)
        Me.uxfltNombreCorto.TabIndex = 1
        Me.uxfltNombreCorto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombreCorto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltNombreCorto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Texto
        Me.uxfltNombre.Location = New System.Drawing.Point(14, 18)
        Me.uxfltNombre.MargenPanelControles = 0
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MaxLength = 50
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(477, 24)
        Me.uxfltNombre.TabIndex = 0
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 18)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 4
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
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonHistoricoConversiones, Me.uxToolStripButtonDescargarUltimasConversiones})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(144, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripOtros.TabIndex = 1
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonHistoricoConversiones
        '
        Me.uxToolStripButtonHistoricoConversiones.AutoSize = False
        Me.uxToolStripButtonHistoricoConversiones.AutoToolTip = False
        Me.uxToolStripButtonHistoricoConversiones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonHistoricoConversiones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonHistoricoConversiones.Name = "uxToolStripButtonHistoricoConversiones"
        Me.uxToolStripButtonHistoricoConversiones.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonHistoricoConversiones.Text = "DineroRojo16"
        Me.uxToolStripButtonHistoricoConversiones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonHistoricoConversiones.ToolTipText = "Histórico de conversiones"
        '
        'uxToolStripButtonDescargarUltimasConversiones
        '
        Me.uxToolStripButtonDescargarUltimasConversiones.AutoSize = False
        Me.uxToolStripButtonDescargarUltimasConversiones.AutoToolTip = False
        Me.uxToolStripButtonDescargarUltimasConversiones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonDescargarUltimasConversiones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonDescargarUltimasConversiones.Name = "uxToolStripButtonDescargarUltimasConversiones"
        Me.uxToolStripButtonDescargarUltimasConversiones.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonDescargarUltimasConversiones.Text = "Actualizar16"
        Me.uxToolStripButtonDescargarUltimasConversiones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonDescargarUltimasConversiones.ToolTipText = "Actualización de conversiones"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(238, 0)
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
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'MonedasForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxGroupBoxFiltros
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
        Me.Name = "MonedasForm"
        Me.NombreId = "@IdMoneda"
        Me.NombreIdRegistro = "IdMoneda"
        Me.NombreMostrarModoSeleccion = "Nombre"
        Me.NombreValorModoSeleccion = "IdMoneda"
        Me.ProcDelete = "up_Monedas_Delete"
        Me.ProcInsert = "up_Monedas_Insert"
        Me.ProcSelect = "up_Monedas_Select"
        Me.ProcUpdate = "up_Monedas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Dinero16"
        Me.Text = "Monedas"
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
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxfltNombreCorto As Recursos.FiltroText
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonHistoricoConversiones As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonDescargarUltimasConversiones As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltPosicion As Recursos.FiltroNumeric
    Friend WithEvents uxfltDecimales As Recursos.FiltroNumeric
    Friend WithEvents uxColumnIdMoneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreCorto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDecimales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPosicion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSimbolo As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
