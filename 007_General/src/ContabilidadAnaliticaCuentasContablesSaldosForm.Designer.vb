<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadAnaliticaCuentasContablesSaldosForm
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
        Dim ComboBoxI_Enero As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Febrero As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Marzo As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Abril As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Mayo As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Junio As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Julio As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Agosto As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Septiembre As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Octubre As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Noviembre As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Diciembre As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Trimestre1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Trimestre2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Trimestre3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_Trimestre4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContabilidadAnaliticaCuentasContablesSaldosForm))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltMesHasta = New Recursos.FiltroCombo
        Me.uxfltTrimestreHasta = New Recursos.FiltroCombo
        Me.uxfltFechaHasta = New Recursos.FiltroDate
        Me.uxfltCuentaContable = New Recursos.FiltroBuscar
        Me.uxfltEjercicio = New Recursos.FiltroCombo
        Me.uxfltSociedad = New General.FiltroComboSociedad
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
        Me.uxColumnIdCuentaContableAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoCuentaNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDebe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHaber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCuentaContableAnalitica, Me.uxColumnIdEjercicio, Me.uxColumnCodigoCuentaNombre, Me.uxColumnDebe, Me.uxColumnHaber, Me.uxColumnSaldo})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMesHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTrimestreHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContable)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEjercicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltMesHasta
        '
        Me.uxfltMesHasta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltMesHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMesHasta.CheckBox.AutoSize = True
        Me.uxfltMesHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMesHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMesHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMesHasta.CheckBox.Size = New System.Drawing.Size(75, 17)
        Me.uxfltMesHasta.CheckBox.TabIndex = 0
        Me.uxfltMesHasta.CheckBox.Text = "Mes hasta"
        Me.uxfltMesHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMesHasta.ColorFoco = System.Drawing.Color.LightCyan
        ComboBoxI_Enero.Nombre = "Enero"
        ComboBoxI_Enero.Valor = 1
        ComboBoxI_Febrero.Nombre = "Febrero"
        ComboBoxI_Febrero.Valor = 2
        ComboBoxI_Marzo.Nombre = "Marzo"
        ComboBoxI_Marzo.Valor = 3
        ComboBoxI_Abril.Nombre = "Abril"
        ComboBoxI_Abril.Valor = 4
        ComboBoxI_Mayo.Nombre = "Mayo"
        ComboBoxI_Mayo.Valor = 5
        ComboBoxI_Junio.Nombre = "Junio"
        ComboBoxI_Junio.Valor = 6
        ComboBoxI_Julio.Nombre = "Julio"
        ComboBoxI_Julio.Valor = 7
        ComboBoxI_Agosto.Nombre = "Agosto"
        ComboBoxI_Agosto.Valor = 8
        ComboBoxI_Septiembre.Nombre = "Septiembre"
        ComboBoxI_Septiembre.Valor = 9
        ComboBoxI_Octubre.Nombre = "Octubre"
        ComboBoxI_Octubre.Valor = 10
        ComboBoxI_Noviembre.Nombre = "Noviembre"
        ComboBoxI_Noviembre.Valor = 11
        ComboBoxI_Diciembre.Nombre = "Diciembre"
        ComboBoxI_Diciembre.Valor = 12
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Enero)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Febrero)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Marzo)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Abril)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Mayo)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Junio)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Julio)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Agosto)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Septiembre)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Octubre)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Noviembre)
        Me.uxfltMesHasta.CustomTable.Add(ComboBoxI_Diciembre)
        Me.uxfltMesHasta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltMesHasta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltMesHasta.GenerarParametros = False
        Me.uxfltMesHasta.Location = New System.Drawing.Point(499, 41)
        Me.uxfltMesHasta.MargenPanelControles = 0
        Me.uxfltMesHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMesHasta.MiembroMostrar = ""
        Me.uxfltMesHasta.MiembroValor = ""
        Me.uxfltMesHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMesHasta.Name = "uxfltMesHasta"
        Me.uxfltMesHasta.NombreParametro = "@FechaAsientoHasta"
        Me.uxfltMesHasta.ProcSelect = ""
        Me.uxfltMesHasta.SeleccionarSiempre = True
        Me.uxfltMesHasta.Size = New System.Drawing.Size(217, 24)
        Me.uxfltMesHasta.TabIndex = 4
        Me.uxfltMesHasta.UsarComboEscribe = True
        Me.uxfltMesHasta.UsarCustomTable = True
        '
        'uxfltTrimestreHasta
        '
        Me.uxfltTrimestreHasta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltTrimestreHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.AutoSize = True
        Me.uxfltTrimestreHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTrimestreHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTrimestreHasta.CheckBox.Size = New System.Drawing.Size(101, 17)
        Me.uxfltTrimestreHasta.CheckBox.TabIndex = 0
        Me.uxfltTrimestreHasta.CheckBox.Text = "Trimestre hasta"
        Me.uxfltTrimestreHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTrimestreHasta.ColorFoco = System.Drawing.Color.LightCyan
        ComboBoxI_Trimestre1.Nombre = "1º Trimestre"
        ComboBoxI_Trimestre1.Valor = 1
        ComboBoxI_Trimestre2.Nombre = "2º Trimestre"
        ComboBoxI_Trimestre2.Valor = 2
        ComboBoxI_Trimestre3.Nombre = "3º Trimestre"
        ComboBoxI_Trimestre3.Valor = 3
        ComboBoxI_Trimestre4.Nombre = "4º Trimestre"
        ComboBoxI_Trimestre4.Valor = 4
        Me.uxfltTrimestreHasta.CustomTable.Add(ComboBoxI_Trimestre1)
        Me.uxfltTrimestreHasta.CustomTable.Add(ComboBoxI_Trimestre2)
        Me.uxfltTrimestreHasta.CustomTable.Add(ComboBoxI_Trimestre3)
        Me.uxfltTrimestreHasta.CustomTable.Add(ComboBoxI_Trimestre4)
        Me.uxfltTrimestreHasta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTrimestreHasta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTrimestreHasta.GenerarParametros = False
        Me.uxfltTrimestreHasta.Location = New System.Drawing.Point(499, 65)
        Me.uxfltTrimestreHasta.MargenPanelControles = 0
        Me.uxfltTrimestreHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTrimestreHasta.MiembroMostrar = ""
        Me.uxfltTrimestreHasta.MiembroValor = ""
        Me.uxfltTrimestreHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTrimestreHasta.Name = "uxfltTrimestreHasta"
        Me.uxfltTrimestreHasta.NombreParametro = "@FechaAsientoHasta"
        Me.uxfltTrimestreHasta.ProcSelect = ""
        Me.uxfltTrimestreHasta.SeleccionarSiempre = True
        Me.uxfltTrimestreHasta.Size = New System.Drawing.Size(217, 24)
        Me.uxfltTrimestreHasta.TabIndex = 5
        Me.uxfltTrimestreHasta.UsarComboEscribe = True
        Me.uxfltTrimestreHasta.UsarCustomTable = True
        '
        'uxfltFechaHasta
        '
        Me.uxfltFechaHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaHasta.CheckBox.AutoSize = True
        Me.uxfltFechaHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaHasta.CheckBox.Size = New System.Drawing.Size(85, 17)
        Me.uxfltFechaHasta.CheckBox.TabIndex = 0
        Me.uxfltFechaHasta.CheckBox.Text = "Fecha hasta"
        Me.uxfltFechaHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltFechaHasta.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Semana
        Me.uxfltFechaHasta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaHasta.GenerarParametros = False
        Me.uxfltFechaHasta.Location = New System.Drawing.Point(499, 17)
        Me.uxfltFechaHasta.MargenPanelControles = 0
        Me.uxfltFechaHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaHasta.Name = "uxfltFechaHasta"
        Me.uxfltFechaHasta.NombreParametro = "@FechaAsientoHasta"
        Me.uxfltFechaHasta.Size = New System.Drawing.Size(217, 24)
        Me.uxfltFechaHasta.TabIndex = 3
        '
        'uxfltCuentaContable
        '
        Me.uxfltCuentaContable.AnchoListBox = 0
        Me.uxfltCuentaContable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContable.AutoCargarDatos = True
        Me.uxfltCuentaContable.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContable.Buscador = True
        Me.uxfltCuentaContable.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Manual
        Me.uxfltCuentaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContable.CheckBox.AutoSize = True
        Me.uxfltCuentaContable.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContable.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContable.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContable.CheckBox.Size = New System.Drawing.Size(105, 17)
        Me.uxfltCuentaContable.CheckBox.TabIndex = 0
        Me.uxfltCuentaContable.CheckBox.Text = "Cuenta contable"
        Me.uxfltCuentaContable.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContable.ControlEnlazado = Nothing
        Me.uxfltCuentaContable.DataTable = Nothing
        Me.uxfltCuentaContable.EscrituraLibre = True
        Me.uxfltCuentaContable.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContable.Location = New System.Drawing.Point(4, 65)
        Me.uxfltCuentaContable.MargenPanelControles = -8
        Me.uxfltCuentaContable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContable.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfltCuentaContable.MiembroValor = "IdCuentaContable"
        Me.uxfltCuentaContable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContable.Name = "uxfltCuentaContable"
        Me.uxfltCuentaContable.NombreParametro = "@IdCuentaContable"
        Me.uxfltCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"
        Me.uxfltCuentaContable.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfltCuentaContable.Size = New System.Drawing.Size(463, 24)
        Me.uxfltCuentaContable.TabIndex = 2
        Me.uxfltCuentaContable.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContable.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltEjercicio
        '
        Me.uxfltEjercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.uxfltEjercicio.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEjercicio.Location = New System.Drawing.Point(4, 41)
        Me.uxfltEjercicio.MargenPanelControles = -8
        Me.uxfltEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxfltEjercicio.MiembroValor = "IdEjercicio"
        Me.uxfltEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEjercicio.Name = "uxfltEjercicio"
        Me.uxfltEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxfltEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxfltEjercicio.SeleccionarSiempre = True
        Me.uxfltEjercicio.Size = New System.Drawing.Size(463, 24)
        Me.uxfltEjercicio.TabIndex = 1
        Me.uxfltEjercicio.UsarComboEscribe = True
        '
        'uxfltSociedad
        '
        Me.uxfltSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.uxfltSociedad.Location = New System.Drawing.Point(4, 17)
        Me.uxfltSociedad.MargenPanelControles = -8
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(463, 24)
        Me.uxfltSociedad.TabIndex = 0
        Me.uxfltSociedad.UsarComboEscribe = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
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
        'uxColumnIdCuentaContableAnalitica
        '
        Me.uxColumnIdCuentaContableAnalitica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdCuentaContableAnalitica.DataPropertyName = "IdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContableAnalitica.HeaderText = "IdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContableAnalitica.Name = "uxColumnIdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContableAnalitica.ReadOnly = True
        Me.uxColumnIdCuentaContableAnalitica.Visible = False
        '
        'uxColumnIdEjercicio
        '
        Me.uxColumnIdEjercicio.DataPropertyName = "IdEjercicio"
        Me.uxColumnIdEjercicio.HeaderText = "IdEjercicio"
        Me.uxColumnIdEjercicio.Name = "uxColumnIdEjercicio"
        Me.uxColumnIdEjercicio.ReadOnly = True
        Me.uxColumnIdEjercicio.Visible = False
        '
        'uxColumnCodigoCuentaNombre
        '
        Me.uxColumnCodigoCuentaNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnCodigoCuentaNombre.DataPropertyName = "CodigoCuentaNombre"
        Me.uxColumnCodigoCuentaNombre.HeaderText = "Cuenta contable analítica"
        Me.uxColumnCodigoCuentaNombre.Name = "uxColumnCodigoCuentaNombre"
        Me.uxColumnCodigoCuentaNombre.ReadOnly = True
        Me.uxColumnCodigoCuentaNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'uxColumnDebe
        '
        Me.uxColumnDebe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDebe.DataPropertyName = "Debe"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.uxColumnDebe.DefaultCellStyle = DataGridViewCellStyle16
        Me.uxColumnDebe.HeaderText = "Debe €"
        Me.uxColumnDebe.Name = "uxColumnDebe"
        Me.uxColumnDebe.ReadOnly = True
        '
        'uxColumnHaber
        '
        Me.uxColumnHaber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHaber.DataPropertyName = "Haber"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.uxColumnHaber.DefaultCellStyle = DataGridViewCellStyle17
        Me.uxColumnHaber.HeaderText = "Haber €"
        Me.uxColumnHaber.Name = "uxColumnHaber"
        Me.uxColumnHaber.ReadOnly = True
        '
        'uxColumnSaldo
        '
        Me.uxColumnSaldo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.uxColumnSaldo.DefaultCellStyle = DataGridViewCellStyle18
        Me.uxColumnSaldo.HeaderText = "Saldo €"
        Me.uxColumnSaldo.Name = "uxColumnSaldo"
        Me.uxColumnSaldo.ReadOnly = True
        '
        'ContabilidadAnaliticaCuentasContablesSaldosForm
        '
        Me.AbrirFormulariosModificacionConDobleClick = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.EliminarRegistrosConTeclaDelete = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.IdTipoPropietario = 27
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
        Me.InformacionInformes.FiltroComboSociedad = Me.uxfltSociedad
        Me.InformacionInformes.IdOrigenImpresion = 71
        Me.InformacionInformes.ModuloInformesActivo = True
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ContabilidadAnaliticaCuentasContablesSaldosForm"
        Me.NombreId = "@IdCuentaContableAnalitica"
        Me.NombreIdRegistro = "IdEjercicio"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cb_CuentasContablesAnalitica_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "MonedasGrandes16"
        Me.Text = "Saldos de cuentas contables (Analítica)"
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
    Friend WithEvents uxfltFechaHasta As Recursos.FiltroDate
    Protected WithEvents uxfltCuentaContable As Recursos.FiltroBuscar
    Friend WithEvents uxfltEjercicio As Recursos.FiltroCombo
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxfltTrimestreHasta As Recursos.FiltroCombo
    Friend WithEvents uxfltMesHasta As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdCuentaContableAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuentaNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
