<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadAnaliticaAsientosForm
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

    'Requerido por el Diseñador de Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Form necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Form.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContabilidadAnaliticaAsientosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdAsientoAnaliticaLinea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAsientoAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumIntroduccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumAsientoFinanciero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumApunteFinanciero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDebe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHaber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltDebeDesde = New Recursos.FiltroNumeric
        Me.uxfltHaberDesde = New Recursos.FiltroNumeric
        Me.uxfltNumeroDesde = New Recursos.FiltroNumeric
        Me.uxfltCuentaContableDesde = New Recursos.FiltroText
        Me.uxtxtCuentaContableHasta = New Recursos.LabelText
        Me.uxnudHaberHasta = New Recursos.LabelNumeric
        Me.uxnudDebeHasta = New Recursos.LabelNumeric
        Me.uxnudNumeroHasta = New Recursos.LabelNumeric
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta
        Me.uxfltDescripcionLinea = New Recursos.FiltroText
        Me.uxfltDescripcion = New Recursos.FiltroText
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
        Me.uxgrd.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAsientoAnaliticaLinea, Me.uxColumnIdAsientoAnalitica, Me.uxColumnIdSociedad, Me.uxColumnIdEjercicio, Me.uxColumnNumAsiento, Me.uxColumnNumIntroduccion, Me.uxColumnFecha, Me.uxColumnNumAsientoFinanciero, Me.uxColumnNumApunteFinanciero, Me.uxColumnDescripcion, Me.uxColumnNumOrden, Me.uxColumnIdCuentaContable, Me.uxColumnCuentaContable, Me.uxColumnConcepto, Me.uxColumnDebe, Me.uxColumnHaber})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdAsientoAnaliticaLinea
        '
        Me.uxColumnIdAsientoAnaliticaLinea.DataPropertyName = "IdAsientoAnaliticaLinea"
        Me.uxColumnIdAsientoAnaliticaLinea.HeaderText = "IdAsientoAnaliticaLinea"
        Me.uxColumnIdAsientoAnaliticaLinea.Name = "uxColumnIdAsientoAnaliticaLinea"
        Me.uxColumnIdAsientoAnaliticaLinea.ReadOnly = True
        Me.uxColumnIdAsientoAnaliticaLinea.Visible = False
        '
        'uxColumnIdAsientoAnalitica
        '
        Me.uxColumnIdAsientoAnalitica.DataPropertyName = "IdAsientoAnalitica"
        Me.uxColumnIdAsientoAnalitica.HeaderText = "IdAsientoAnalitica"
        Me.uxColumnIdAsientoAnalitica.Name = "uxColumnIdAsientoAnalitica"
        Me.uxColumnIdAsientoAnalitica.ReadOnly = True
        Me.uxColumnIdAsientoAnalitica.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnIdEjercicio
        '
        Me.uxColumnIdEjercicio.DataPropertyName = "IdEjercicio"
        Me.uxColumnIdEjercicio.HeaderText = "IdEjercicio"
        Me.uxColumnIdEjercicio.Name = "uxColumnIdEjercicio"
        Me.uxColumnIdEjercicio.ReadOnly = True
        Me.uxColumnIdEjercicio.Visible = False
        '
        'uxColumnNumAsiento
        '
        Me.uxColumnNumAsiento.DataPropertyName = "NumAsiento"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumAsiento.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnNumAsiento.HeaderText = "Nº asiento"
        Me.uxColumnNumAsiento.Name = "uxColumnNumAsiento"
        Me.uxColumnNumAsiento.ReadOnly = True
        Me.uxColumnNumAsiento.Width = 88
        '
        'uxColumnNumIntroduccion
        '
        Me.uxColumnNumIntroduccion.DataPropertyName = "NumIntroduccion"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumIntroduccion.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnNumIntroduccion.HeaderText = "Nº introducción"
        Me.uxColumnNumIntroduccion.Name = "uxColumnNumIntroduccion"
        Me.uxColumnNumIntroduccion.ReadOnly = True
        Me.uxColumnNumIntroduccion.Width = 87
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle3.Format = "d"
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.Width = 88
        '
        'uxColumnNumAsientoFinanciero
        '
        Me.uxColumnNumAsientoFinanciero.DataPropertyName = "NumAsientoFinanciero"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumAsientoFinanciero.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnNumAsientoFinanciero.HeaderText = "Nº asiento financiero"
        Me.uxColumnNumAsientoFinanciero.Name = "uxColumnNumAsientoFinanciero"
        Me.uxColumnNumAsientoFinanciero.ReadOnly = True
        Me.uxColumnNumAsientoFinanciero.Width = 87
        '
        'uxColumnNumApunteFinanciero
        '
        Me.uxColumnNumApunteFinanciero.DataPropertyName = "NumOrdenFinanciero"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumApunteFinanciero.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnNumApunteFinanciero.HeaderText = "Apunte financiero"
        Me.uxColumnNumApunteFinanciero.Name = "uxColumnNumApunteFinanciero"
        Me.uxColumnNumApunteFinanciero.ReadOnly = True
        Me.uxColumnNumApunteFinanciero.Width = 88
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 87
        '
        'uxColumnNumOrden
        '
        Me.uxColumnNumOrden.DataPropertyName = "NumOrden"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumOrden.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnNumOrden.HeaderText = "Apunte"
        Me.uxColumnNumOrden.Name = "uxColumnNumOrden"
        Me.uxColumnNumOrden.ReadOnly = True
        Me.uxColumnNumOrden.Width = 88
        '
        'uxColumnIdCuentaContable
        '
        Me.uxColumnIdCuentaContable.DataPropertyName = "IdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContable.HeaderText = "IdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContable.Name = "uxColumnIdCuentaContable"
        Me.uxColumnIdCuentaContable.ReadOnly = True
        Me.uxColumnIdCuentaContable.Visible = False
        '
        'uxColumnCuentaContable
        '
        Me.uxColumnCuentaContable.DataPropertyName = "CuentaContableAnalitica"
        Me.uxColumnCuentaContable.HeaderText = "Cuenta contable analitica"
        Me.uxColumnCuentaContable.Name = "uxColumnCuentaContable"
        Me.uxColumnCuentaContable.ReadOnly = True
        Me.uxColumnCuentaContable.Width = 87
        '
        'uxColumnConcepto
        '
        Me.uxColumnConcepto.DataPropertyName = "Descripcion"
        Me.uxColumnConcepto.HeaderText = "Concepto"
        Me.uxColumnConcepto.Name = "uxColumnConcepto"
        Me.uxColumnConcepto.ReadOnly = True
        Me.uxColumnConcepto.Width = 88
        '
        'uxColumnDebe
        '
        Me.uxColumnDebe.DataPropertyName = "Debe"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.uxColumnDebe.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnDebe.HeaderText = "Debe €"
        Me.uxColumnDebe.Name = "uxColumnDebe"
        Me.uxColumnDebe.ReadOnly = True
        Me.uxColumnDebe.Width = 87
        '
        'uxColumnHaber
        '
        Me.uxColumnHaber.DataPropertyName = "Haber"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        Me.uxColumnHaber.DefaultCellStyle = DataGridViewCellStyle8
        Me.uxColumnHaber.HeaderText = "Haber  €"
        Me.uxColumnHaber.Name = "uxColumnHaber"
        Me.uxColumnHaber.ReadOnly = True
        Me.uxColumnHaber.Width = 88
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDebeDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltHaberDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNumeroDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxtxtCuentaContableHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxnudHaberHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxnudDebeHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxnudNumeroHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcionLinea)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEjercicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltDebeDesde
        '
        Me.uxfltDebeDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDebeDesde.CheckBox.AutoSize = True
        Me.uxfltDebeDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDebeDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDebeDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDebeDesde.CheckBox.Size = New System.Drawing.Size(51, 17)
        Me.uxfltDebeDesde.CheckBox.TabIndex = 0
        Me.uxfltDebeDesde.CheckBox.Text = "Debe"
        Me.uxfltDebeDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDebeDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDebeDesde.DecimalPlaces = 2
        Me.uxfltDebeDesde.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltDebeDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltDebeDesde.Location = New System.Drawing.Point(500, 13)
        Me.uxfltDebeDesde.MargenPanelControles = -5
        Me.uxfltDebeDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDebeDesde.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.uxfltDebeDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltDebeDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDebeDesde.Name = "uxfltDebeDesde"
        Me.uxfltDebeDesde.NombreParametro = "@DebeDesde"
        Me.uxfltDebeDesde.SeleccionarTodoEnFoco = True
        Me.uxfltDebeDesde.Size = New System.Drawing.Size(225, 24)
        Me.uxfltDebeDesde.TabIndex = 21
        Me.uxfltDebeDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltDebeDesde.ThousandsSeparator = False
        Me.uxfltDebeDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.COMPARACION_EXACTA
        Me.uxfltDebeDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltHaberDesde
        '
        Me.uxfltHaberDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltHaberDesde.CheckBox.AutoSize = True
        Me.uxfltHaberDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltHaberDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltHaberDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltHaberDesde.CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.uxfltHaberDesde.CheckBox.TabIndex = 0
        Me.uxfltHaberDesde.CheckBox.Text = "Haber"
        Me.uxfltHaberDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltHaberDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltHaberDesde.DecimalPlaces = 2
        Me.uxfltHaberDesde.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltHaberDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltHaberDesde.Location = New System.Drawing.Point(500, 37)
        Me.uxfltHaberDesde.MargenPanelControles = -5
        Me.uxfltHaberDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltHaberDesde.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.uxfltHaberDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltHaberDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltHaberDesde.Name = "uxfltHaberDesde"
        Me.uxfltHaberDesde.NombreParametro = "@HaberDesde"
        Me.uxfltHaberDesde.SeleccionarTodoEnFoco = True
        Me.uxfltHaberDesde.Size = New System.Drawing.Size(225, 24)
        Me.uxfltHaberDesde.TabIndex = 23
        Me.uxfltHaberDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltHaberDesde.ThousandsSeparator = False
        Me.uxfltHaberDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.COMPARACION_EXACTA
        Me.uxfltHaberDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltNumeroDesde
        '
        Me.uxfltNumeroDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroDesde.CheckBox.AutoSize = True
        Me.uxfltNumeroDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNumeroDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNumeroDesde.CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.uxfltNumeroDesde.CheckBox.TabIndex = 0
        Me.uxfltNumeroDesde.CheckBox.Text = "Nº Asiento"
        Me.uxfltNumeroDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNumeroDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNumeroDesde.DecimalPlaces = 0
        Me.uxfltNumeroDesde.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltNumeroDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltNumeroDesde.Location = New System.Drawing.Point(13, 61)
        Me.uxfltNumeroDesde.MargenPanelControles = -30
        Me.uxfltNumeroDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNumeroDesde.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.uxfltNumeroDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltNumeroDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNumeroDesde.Name = "uxfltNumeroDesde"
        Me.uxfltNumeroDesde.NombreParametro = "@NumAsientoDesde"
        Me.uxfltNumeroDesde.SeleccionarTodoEnFoco = True
        Me.uxfltNumeroDesde.Size = New System.Drawing.Size(139, 24)
        Me.uxfltNumeroDesde.TabIndex = 16
        Me.uxfltNumeroDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltNumeroDesde.ThousandsSeparator = False
        Me.uxfltNumeroDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.COMPARACION_EXACTA
        Me.uxfltNumeroDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltCuentaContableDesde
        '
        Me.uxfltCuentaContableDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableDesde.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableDesde.CheckBox.AutoSize = True
        Me.uxfltCuentaContableDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableDesde.CheckBox.Size = New System.Drawing.Size(105, 17)
        Me.uxfltCuentaContableDesde.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableDesde.CheckBox.Text = "Cuenta contable"
        Me.uxfltCuentaContableDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableDesde.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltCuentaContableDesde.GenerarParametros = False
        Me.uxfltCuentaContableDesde.Location = New System.Drawing.Point(500, 61)
        Me.uxfltCuentaContableDesde.MargenPanelControles = -5
        Me.uxfltCuentaContableDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableDesde.Name = "uxfltCuentaContableDesde"
        Me.uxfltCuentaContableDesde.NombreParametro = "@CuentaContableDesde"
        Me.uxfltCuentaContableDesde.SeleccionarTodoEnFoco = True
        Me.uxfltCuentaContableDesde.Size = New System.Drawing.Size(225, 24)
        Me.uxfltCuentaContableDesde.TabIndex = 25
        Me.uxfltCuentaContableDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltCuentaContableDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.COMPARACION_CONTIENE
        Me.uxfltCuentaContableDesde.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numerico
        '
        'uxtxtCuentaContableHasta
        '
        Me.uxtxtCuentaContableHasta.AutoCubrir = False
        Me.uxtxtCuentaContableHasta.AutoGuardar = False
        Me.uxtxtCuentaContableHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCuentaContableHasta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCuentaContableHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCuentaContableHasta.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCuentaContableHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCuentaContableHasta.Formato = Nothing
        Me.uxtxtCuentaContableHasta.Label.AutoSize = True
        Me.uxtxtCuentaContableHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCuentaContableHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtCuentaContableHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCuentaContableHasta.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCuentaContableHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxtxtCuentaContableHasta.Label.TabIndex = 0
        Me.uxtxtCuentaContableHasta.Label.Text = "a"
        Me.uxtxtCuentaContableHasta.Location = New System.Drawing.Point(727, 61)
        Me.uxtxtCuentaContableHasta.MargenPanelControles = -98
        Me.uxtxtCuentaContableHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCuentaContableHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCuentaContableHasta.Name = "uxtxtCuentaContableHasta"
        Me.uxtxtCuentaContableHasta.NombreCampo = Nothing
        Me.uxtxtCuentaContableHasta.NombreParametro = "@CuentaContableHasta"
        Me.uxtxtCuentaContableHasta.SeleccionarTodoEnFoco = True
        Me.uxtxtCuentaContableHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxtxtCuentaContableHasta.TabIndex = 26
        Me.uxtxtCuentaContableHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtCuentaContableHasta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numerico
        Me.uxtxtCuentaContableHasta.Visible = False
        '
        'uxnudHaberHasta
        '
        Me.uxnudHaberHasta.AutoCubrir = False
        Me.uxnudHaberHasta.AutoGuardar = False
        Me.uxnudHaberHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHaberHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHaberHasta.DecimalPlaces = 2
        Me.uxnudHaberHasta.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxnudHaberHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxnudHaberHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHaberHasta.Label.AutoSize = True
        Me.uxnudHaberHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHaberHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHaberHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHaberHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudHaberHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudHaberHasta.Label.TabIndex = 0
        Me.uxnudHaberHasta.Label.Text = "a"
        Me.uxnudHaberHasta.Location = New System.Drawing.Point(727, 37)
        Me.uxnudHaberHasta.MargenPanelControles = -98
        Me.uxnudHaberHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHaberHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudHaberHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHaberHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHaberHasta.Name = "uxnudHaberHasta"
        Me.uxnudHaberHasta.NombreCampo = Nothing
        Me.uxnudHaberHasta.NombreParametro = "@HaberHasta"
        Me.uxnudHaberHasta.SeleccionarTodoEnFoco = True
        Me.uxnudHaberHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxnudHaberHasta.TabIndex = 24
        Me.uxnudHaberHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHaberHasta.ThousandsSeparator = False
        Me.uxnudHaberHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudHaberHasta.Visible = False
        '
        'uxnudDebeHasta
        '
        Me.uxnudDebeHasta.AutoCubrir = False
        Me.uxnudDebeHasta.AutoGuardar = False
        Me.uxnudDebeHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDebeHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudDebeHasta.DecimalPlaces = 2
        Me.uxnudDebeHasta.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxnudDebeHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxnudDebeHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudDebeHasta.Label.AutoSize = True
        Me.uxnudDebeHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDebeHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudDebeHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudDebeHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudDebeHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudDebeHasta.Label.TabIndex = 0
        Me.uxnudDebeHasta.Label.Text = "a"
        Me.uxnudDebeHasta.Location = New System.Drawing.Point(727, 13)
        Me.uxnudDebeHasta.MargenPanelControles = -98
        Me.uxnudDebeHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudDebeHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudDebeHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudDebeHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudDebeHasta.Name = "uxnudDebeHasta"
        Me.uxnudDebeHasta.NombreCampo = Nothing
        Me.uxnudDebeHasta.NombreParametro = "@DebeHasta"
        Me.uxnudDebeHasta.SeleccionarTodoEnFoco = True
        Me.uxnudDebeHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxnudDebeHasta.TabIndex = 22
        Me.uxnudDebeHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudDebeHasta.ThousandsSeparator = False
        Me.uxnudDebeHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudDebeHasta.Visible = False
        '
        'uxnudNumeroHasta
        '
        Me.uxnudNumeroHasta.AutoCubrir = False
        Me.uxnudNumeroHasta.AutoGuardar = False
        Me.uxnudNumeroHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroHasta.DecimalPlaces = 0
        Me.uxnudNumeroHasta.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxnudNumeroHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxnudNumeroHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroHasta.Label.AutoSize = True
        Me.uxnudNumeroHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudNumeroHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudNumeroHasta.Label.TabIndex = 0
        Me.uxnudNumeroHasta.Label.Text = "a"
        Me.uxnudNumeroHasta.Location = New System.Drawing.Point(150, 61)
        Me.uxnudNumeroHasta.MargenPanelControles = -98
        Me.uxnudNumeroHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudNumeroHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudNumeroHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroHasta.Name = "uxnudNumeroHasta"
        Me.uxnudNumeroHasta.NombreCampo = Nothing
        Me.uxnudNumeroHasta.NombreParametro = "@NumAsientoHasta"
        Me.uxnudNumeroHasta.SeleccionarTodoEnFoco = True
        Me.uxnudNumeroHasta.Size = New System.Drawing.Size(71, 24)
        Me.uxnudNumeroHasta.TabIndex = 17
        Me.uxnudNumeroHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroHasta.ThousandsSeparator = False
        Me.uxnudNumeroHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudNumeroHasta.Visible = False
        '
        'uxfltFecha
        '
        Me.uxfltFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.AutoSize = True
        Me.uxfltFecha.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFecha.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFecha.CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.uxfltFecha.CheckBox.TabIndex = 0
        Me.uxfltFecha.CheckBox.Text = "Fecha"
        Me.uxfltFecha.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFecha.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFecha.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(229, 61)
        Me.uxfltFecha.MargenPanelControles = -60
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaAsientoDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaAsientoHasta"
        Me.uxfltFecha.ShowCheckBoxDesde = False
        Me.uxfltFecha.ShowCheckBoxHasta = False
        Me.uxfltFecha.Size = New System.Drawing.Size(254, 24)
        Me.uxfltFecha.TabIndex = 18
        '
        'uxfltDescripcionLinea
        '
        Me.uxfltDescripcionLinea.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcionLinea.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDescripcionLinea.CheckBox.AutoSize = True
        Me.uxfltDescripcionLinea.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcionLinea.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDescripcionLinea.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDescripcionLinea.CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.uxfltDescripcionLinea.CheckBox.TabIndex = 0
        Me.uxfltDescripcionLinea.CheckBox.Text = "Concepto"
        Me.uxfltDescripcionLinea.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDescripcionLinea.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDescripcionLinea.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltDescripcionLinea.Location = New System.Drawing.Point(13, 109)
        Me.uxfltDescripcionLinea.MargenPanelControles = -30
        Me.uxfltDescripcionLinea.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescripcionLinea.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescripcionLinea.Name = "uxfltDescripcionLinea"
        Me.uxfltDescripcionLinea.NombreParametro = "@Descripcion"
        Me.uxfltDescripcionLinea.Size = New System.Drawing.Size(470, 24)
        Me.uxfltDescripcionLinea.TabIndex = 20
        Me.uxfltDescripcionLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDescripcionLinea.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.COMPARACION_CONTIENE
        Me.uxfltDescripcionLinea.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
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
        Me.uxfltDescripcion.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltDescripcion.Location = New System.Drawing.Point(13, 85)
        Me.uxfltDescripcion.MargenPanelControles = -30
        Me.uxfltDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescripcion.Name = "uxfltDescripcion"
        Me.uxfltDescripcion.NombreParametro = "@DescripcionAsiento"
        Me.uxfltDescripcion.Size = New System.Drawing.Size(470, 24)
        Me.uxfltDescripcion.TabIndex = 19
        Me.uxfltDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDescripcion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.COMPARACION_CONTIENE
        Me.uxfltDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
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
        Me.uxfltEjercicio.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltEjercicio.Location = New System.Drawing.Point(13, 37)
        Me.uxfltEjercicio.MargenPanelControles = -30
        Me.uxfltEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxfltEjercicio.MiembroValor = "IdEjercicio"
        Me.uxfltEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEjercicio.Name = "uxfltEjercicio"
        Me.uxfltEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxfltEjercicio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int))
        Me.uxfltEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxfltEjercicio.SeleccionarSiempre = True
        Me.uxfltEjercicio.Size = New System.Drawing.Size(470, 24)
        Me.uxfltEjercicio.TabIndex = 15
        Me.uxfltEjercicio.UsarComboEscribe = True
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.General
        Me.uxfltSociedad.Location = New System.Drawing.Point(13, 13)
        Me.uxfltSociedad.MargenPanelControles = -30
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(470, 24)
        Me.uxfltSociedad.TabIndex = 14
        Me.uxfltSociedad.UsarComboEscribe = True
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
        'ContabilidadAnaliticaAsientosForm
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
        Me.Name = "ContabilidadAnaliticaAsientosForm"
        Me.NombreId = "@IdAsientoAnalitica"
        Me.NombreIdRegistro = "IdAsientoAnalitica"
        Me.ProcDelete = "up_cb_AsientosAnalitica_Delete"
        Me.ProcInsert = "up_cb_AsientosAnalitica_Insert"
        Me.ProcSelect = "up_cb_AsientosAnaliticaLineas_Select"
        Me.ProcUpdate = "up_cb_AsientosAnalitica_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Agenda16"
        Me.Text = "Libro diario (Analítica)"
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
    Friend WithEvents uxfltDebeDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltHaberDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltNumeroDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltCuentaContableDesde As Recursos.FiltroText
    Friend WithEvents uxtxtCuentaContableHasta As Recursos.LabelText
    Friend WithEvents uxnudHaberHasta As Recursos.LabelNumeric
    Friend WithEvents uxnudDebeHasta As Recursos.LabelNumeric
    Friend WithEvents uxnudNumeroHasta As Recursos.LabelNumeric
    Friend WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltDescripcionLinea As Recursos.FiltroText
    Friend WithEvents uxfltDescripcion As Recursos.FiltroText
    Friend WithEvents uxfltEjercicio As Recursos.FiltroCombo
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxColumnIdAsientoAnaliticaLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsientoAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumIntroduccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumAsientoFinanciero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumApunteFinanciero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHaber As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
