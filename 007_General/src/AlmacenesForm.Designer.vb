<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlmacenesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Función invalidada de Dispose para limpiar los recursos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlmacenesForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgbxLeyendaPredeterminado = New System.Windows.Forms.GroupBox()
        Me.uxlblNoPredeterminado = New System.Windows.Forms.Label()
        Me.uxlblPredeterminado = New System.Windows.Forms.Label()
        Me.uxlblNoPredeterminadoImagen = New System.Windows.Forms.Label()
        Me.uxlblPredeterminadoImagen = New System.Windows.Forms.Label()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltCodigo = New Recursos.FiltroText()
        Me.uxfltSociedad = New General.FiltroComboSociedad()
        Me.uxfltCodigoPostal = New Recursos.FiltroText()
        Me.uxfltProvincia = New Recursos.FiltroCombo()
        Me.uxfltPais = New Recursos.FiltroCombo()
        Me.uxfltPoblacion = New Recursos.FiltroText()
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
        Me.uxToolStripButtonPredeterminado = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxColumnIdAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminadoImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxgbxLeyendaPredeterminado.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxLeyendaPredeterminado)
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
        'uxgbxLeyendaPredeterminado
        '
        Me.uxgbxLeyendaPredeterminado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyendaPredeterminado.Controls.Add(Me.uxlblNoPredeterminado)
        Me.uxgbxLeyendaPredeterminado.Controls.Add(Me.uxlblPredeterminado)
        Me.uxgbxLeyendaPredeterminado.Controls.Add(Me.uxlblNoPredeterminadoImagen)
        Me.uxgbxLeyendaPredeterminado.Controls.Add(Me.uxlblPredeterminadoImagen)
        Me.uxgbxLeyendaPredeterminado.Location = New System.Drawing.Point(3, 607)
        Me.uxgbxLeyendaPredeterminado.Name = "uxgbxLeyendaPredeterminado"
        Me.uxgbxLeyendaPredeterminado.Size = New System.Drawing.Size(279, 74)
        Me.uxgbxLeyendaPredeterminado.TabIndex = 2
        Me.uxgbxLeyendaPredeterminado.TabStop = False
        Me.uxgbxLeyendaPredeterminado.Text = "Leyenda columna ""Predet."""
        '
        'uxlblNoPredeterminado
        '
        Me.uxlblNoPredeterminado.AutoSize = True
        Me.uxlblNoPredeterminado.Location = New System.Drawing.Point(32, 42)
        Me.uxlblNoPredeterminado.Name = "uxlblNoPredeterminado"
        Me.uxlblNoPredeterminado.Size = New System.Drawing.Size(141, 13)
        Me.uxlblNoPredeterminado.TabIndex = 3
        Me.uxlblNoPredeterminado.Text = "Almacén no predeterminado"
        '
        'uxlblPredeterminado
        '
        Me.uxlblPredeterminado.AutoSize = True
        Me.uxlblPredeterminado.Location = New System.Drawing.Point(32, 22)
        Me.uxlblPredeterminado.Name = "uxlblPredeterminado"
        Me.uxlblPredeterminado.Size = New System.Drawing.Size(129, 13)
        Me.uxlblPredeterminado.TabIndex = 1
        Me.uxlblPredeterminado.Text = "Almacén predeterminado "
        '
        'uxlblNoPredeterminadoImagen
        '
        Me.uxlblNoPredeterminadoImagen.BackColor = System.Drawing.Color.Transparent
        Me.uxlblNoPredeterminadoImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblNoPredeterminadoImagen.Location = New System.Drawing.Point(8, 39)
        Me.uxlblNoPredeterminadoImagen.Name = "uxlblNoPredeterminadoImagen"
        Me.uxlblNoPredeterminadoImagen.Size = New System.Drawing.Size(18, 20)
        Me.uxlblNoPredeterminadoImagen.TabIndex = 2
        Me.uxlblNoPredeterminadoImagen.Tag = "CheckNaranja16"
        '
        'uxlblPredeterminadoImagen
        '
        Me.uxlblPredeterminadoImagen.BackColor = System.Drawing.Color.Transparent
        Me.uxlblPredeterminadoImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblPredeterminadoImagen.Location = New System.Drawing.Point(8, 19)
        Me.uxlblPredeterminadoImagen.Name = "uxlblPredeterminadoImagen"
        Me.uxlblPredeterminadoImagen.Size = New System.Drawing.Size(18, 20)
        Me.uxlblPredeterminadoImagen.TabIndex = 0
        Me.uxlblPredeterminadoImagen.Tag = "Check16"
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAlmacen, Me.uxColumnCodigo, Me.uxColumnNombre, Me.uxColumnSociedad, Me.uxColumnPais, Me.uxColumnDireccion, Me.uxColumnProvincia, Me.uxColumnPoblacion, Me.uxColumnCP, Me.uxColumnTelefono, Me.uxColumnFax, Me.uxColumnEmail, Me.uxColumnPredeterminado, Me.uxColumnPredeterminadoImagen})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 108)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 493)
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigoPostal)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltProvincia)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPais)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPoblacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 99)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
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
        Me.uxfltCodigo.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCodigo.Location = New System.Drawing.Point(16, 68)
        Me.uxfltCodigo.MargenPanelControles = -40
        Me.uxfltCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigo.Name = "uxfltCodigo"
        Me.uxfltCodigo.NombreParametro = "@Codigo"
        Me.uxfltCodigo.Size = New System.Drawing.Size(218, 24)
        Me.uxfltCodigo.TabIndex = 2
        Me.uxfltCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigo.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Inicio
        Me.uxfltCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltSociedad.Location = New System.Drawing.Point(16, 44)
        Me.uxfltSociedad.MargenPanelControles = -40
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = "RazonSocial"
        Me.uxfltSociedad.MiembroValor = "IdSociedad"
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = "up_Sociedades_Select"
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(341, 24)
        Me.uxfltSociedad.TabIndex = 1
        Me.uxfltSociedad.UsarComboEscribe = True
        '
        'uxfltCodigoPostal
        '
        Me.uxfltCodigoPostal.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigoPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCodigoPostal.CheckBox.AutoSize = True
        Me.uxfltCodigoPostal.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigoPostal.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCodigoPostal.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCodigoPostal.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltCodigoPostal.CheckBox.TabIndex = 0
        Me.uxfltCodigoPostal.CheckBox.Text = "Código postal"
        Me.uxfltCodigoPostal.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCodigoPostal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCodigoPostal.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCodigoPostal.Location = New System.Drawing.Point(648, 44)
        Me.uxfltCodigoPostal.MargenPanelControles = -20
        Me.uxfltCodigoPostal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigoPostal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigoPostal.Name = "uxfltCodigoPostal"
        Me.uxfltCodigoPostal.NombreParametro = "@CP"
        Me.uxfltCodigoPostal.Size = New System.Drawing.Size(272, 24)
        Me.uxfltCodigoPostal.TabIndex = 6
        Me.uxfltCodigoPostal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigoPostal.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Inicio
        Me.uxfltCodigoPostal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltProvincia
        '
        Me.uxfltProvincia.AutoCargarDatos = True
        Me.uxfltProvincia.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.AutoSize = True
        Me.uxfltProvincia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltProvincia.CheckBox.Name = "uxchkFiltro"
        Me.uxfltProvincia.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltProvincia.CheckBox.TabIndex = 0
        Me.uxfltProvincia.CheckBox.Text = "Provincia"
        Me.uxfltProvincia.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltProvincia.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltProvincia.Location = New System.Drawing.Point(372, 44)
        Me.uxfltProvincia.MargenPanelControles = -40
        Me.uxfltProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltProvincia.MiembroMostrar = "Nombre"
        Me.uxfltProvincia.MiembroValor = "IdProvincia"
        Me.uxfltProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltProvincia.Name = "uxfltProvincia"
        Me.uxfltProvincia.NombreParametro = "@IdProvincia"
        Me.uxfltProvincia.ProcSelect = "up_Provincias_Select"
        Me.uxfltProvincia.Size = New System.Drawing.Size(260, 24)
        Me.uxfltProvincia.TabIndex = 4
        Me.uxfltProvincia.UsarComboEscribe = True
        '
        'uxfltPais
        '
        Me.uxfltPais.AutoCargarDatos = True
        Me.uxfltPais.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.CheckBox.AutoSize = True
        Me.uxfltPais.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPais.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPais.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltPais.CheckBox.TabIndex = 0
        Me.uxfltPais.CheckBox.Text = "País"
        Me.uxfltPais.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPais.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPais.Location = New System.Drawing.Point(372, 20)
        Me.uxfltPais.MargenPanelControles = -40
        Me.uxfltPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPais.MiembroMostrar = "Nombre"
        Me.uxfltPais.MiembroValor = "IdPais"
        Me.uxfltPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPais.Name = "uxfltPais"
        Me.uxfltPais.NombreParametro = "@IdPais"
        Me.uxfltPais.ProcSelect = "up_Paises_Select"
        Me.uxfltPais.Size = New System.Drawing.Size(260, 24)
        Me.uxfltPais.TabIndex = 3
        Me.uxfltPais.UsarComboEscribe = True
        '
        'uxfltPoblacion
        '
        Me.uxfltPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPoblacion.CheckBox.AutoSize = True
        Me.uxfltPoblacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPoblacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPoblacion.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltPoblacion.CheckBox.TabIndex = 0
        Me.uxfltPoblacion.CheckBox.Text = "Población"
        Me.uxfltPoblacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPoblacion.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPoblacion.Location = New System.Drawing.Point(648, 20)
        Me.uxfltPoblacion.MargenPanelControles = -20
        Me.uxfltPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPoblacion.Name = "uxfltPoblacion"
        Me.uxfltPoblacion.NombreParametro = "@Poblacion"
        Me.uxfltPoblacion.Size = New System.Drawing.Size(272, 24)
        Me.uxfltPoblacion.TabIndex = 5
        Me.uxfltPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPoblacion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Inicio
        Me.uxfltPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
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
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNombre.Location = New System.Drawing.Point(16, 20)
        Me.uxfltNombre.MargenPanelControles = -40
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(341, 24)
        Me.uxfltNombre.TabIndex = 0
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Inicio
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 38)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 7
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
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonPredeterminado})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(134, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripOtros.TabIndex = 2
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonPredeterminado
        '
        Me.uxToolStripButtonPredeterminado.AutoSize = False
        Me.uxToolStripButtonPredeterminado.AutoToolTip = False
        Me.uxToolStripButtonPredeterminado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonPredeterminado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonPredeterminado.Name = "uxToolStripButtonPredeterminado"
        Me.uxToolStripButtonPredeterminado.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonPredeterminado.Text = "Check16"
        Me.uxToolStripButtonPredeterminado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonPredeterminado.ToolTipText = "Predeterminado"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(163, 0)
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
        'uxColumnIdAlmacen
        '
        Me.uxColumnIdAlmacen.DataPropertyName = "IdAlmacen"
        Me.uxColumnIdAlmacen.HeaderText = "IdAlmacen"
        Me.uxColumnIdAlmacen.Name = "uxColumnIdAlmacen"
        Me.uxColumnIdAlmacen.ReadOnly = True
        Me.uxColumnIdAlmacen.Visible = False
        '
        'uxColumnCodigo
        '
        Me.uxColumnCodigo.DataPropertyName = "Codigo"
        Me.uxColumnCodigo.HeaderText = "Código"
        Me.uxColumnCodigo.Name = "uxColumnCodigo"
        Me.uxColumnCodigo.ReadOnly = True
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        '
        'uxColumnSociedad
        '
        Me.uxColumnSociedad.DataPropertyName = "Sociedad"
        Me.uxColumnSociedad.HeaderText = "Sociedad"
        Me.uxColumnSociedad.Name = "uxColumnSociedad"
        Me.uxColumnSociedad.ReadOnly = True
        '
        'uxColumnPais
        '
        Me.uxColumnPais.DataPropertyName = "Pais"
        Me.uxColumnPais.HeaderText = "País"
        Me.uxColumnPais.Name = "uxColumnPais"
        Me.uxColumnPais.ReadOnly = True
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Dirección"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.DataPropertyName = "Provincia"
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        Me.uxColumnProvincia.ReadOnly = True
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        '
        'uxColumnCP
        '
        Me.uxColumnCP.DataPropertyName = "CP"
        Me.uxColumnCP.HeaderText = "Código postal"
        Me.uxColumnCP.Name = "uxColumnCP"
        Me.uxColumnCP.ReadOnly = True
        '
        'uxColumnTelefono
        '
        Me.uxColumnTelefono.DataPropertyName = "Telefono"
        Me.uxColumnTelefono.HeaderText = "Teléfono"
        Me.uxColumnTelefono.Name = "uxColumnTelefono"
        Me.uxColumnTelefono.ReadOnly = True
        '
        'uxColumnFax
        '
        Me.uxColumnFax.DataPropertyName = "Fax"
        Me.uxColumnFax.HeaderText = "Fax"
        Me.uxColumnFax.Name = "uxColumnFax"
        Me.uxColumnFax.ReadOnly = True
        '
        'uxColumnEmail
        '
        Me.uxColumnEmail.DataPropertyName = "Email"
        Me.uxColumnEmail.HeaderText = "E-mail"
        Me.uxColumnEmail.Name = "uxColumnEmail"
        Me.uxColumnEmail.ReadOnly = True
        '
        'uxColumnPredeterminado
        '
        Me.uxColumnPredeterminado.DataPropertyName = "Predeterminado"
        Me.uxColumnPredeterminado.HeaderText = "Predeterminado"
        Me.uxColumnPredeterminado.Name = "uxColumnPredeterminado"
        Me.uxColumnPredeterminado.ReadOnly = True
        Me.uxColumnPredeterminado.Visible = False
        '
        'uxColumnPredeterminadoImagen
        '
        Me.uxColumnPredeterminadoImagen.HeaderText = "Predet."
        Me.uxColumnPredeterminadoImagen.Name = "uxColumnPredeterminadoImagen"
        Me.uxColumnPredeterminadoImagen.ReadOnly = True
        Me.uxColumnPredeterminadoImagen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnPredeterminadoImagen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'AlmacenesForm
        '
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
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "AlmacenesForm"
        Me.NombreId = "@IdAlmacen"
        Me.NombreIdRegistro = "IdAlmacen"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_Almacenes_Delete"
        Me.ProcInsert = "up_Almacenes_Insert"
        Me.ProcSelect = "up_Almacenes_Select"
        Me.ProcUpdate = "up_Almacenes_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Almacen16"
        Me.Text = "Gestión de almacenes"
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
        Me.uxgbxLeyendaPredeterminado.ResumeLayout(False)
        Me.uxgbxLeyendaPredeterminado.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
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
    Friend WithEvents uxfltProvincia As Recursos.FiltroCombo
    Friend WithEvents uxfltPais As Recursos.FiltroCombo
    Friend WithEvents uxfltPoblacion As Recursos.FiltroText
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltCodigoPostal As Recursos.FiltroText
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonPredeterminado As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxgbxLeyendaPredeterminado As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblNoPredeterminado As System.Windows.Forms.Label
    Friend WithEvents uxlblPredeterminado As System.Windows.Forms.Label
    Friend WithEvents uxlblNoPredeterminadoImagen As System.Windows.Forms.Label
    Friend WithEvents uxlblPredeterminadoImagen As System.Windows.Forms.Label
    Friend WithEvents uxfltCodigo As Recursos.FiltroText
    Friend WithEvents uxColumnIdAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminadoImagen As System.Windows.Forms.DataGridViewImageColumn
End Class
