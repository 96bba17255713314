<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaLiquidacionesForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomTableRow1 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow2 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow3 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow4 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow5 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow6 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow7 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow8 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow9 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow10 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow11 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow12 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow13 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow14 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow15 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow16 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow()
        Dim CustomTableRow17 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow18 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CuentasTesoreriaLiquidacionesForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdTesoreriaLiquidacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRetencion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdEjercicioAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltMes = New Recursos.FiltroList()
        Me.uxfltTrimestre = New Recursos.FiltroList()
        Me.uxfltAno = New Recursos.FiltroNumeric()
        Me.uxfltTotal = New Recursos.FiltroNumeric()
        Me.uxfltConcepto = New Recursos.FiltroText()
        Me.uxfltIngresoGasto = New Recursos.FiltroCombo()
        Me.uxfltTesoreria = New Recursos.FiltroCombo()
        Me.uxfltSociedad = New General.FiltroComboSociedad()
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonMovimientosTesoreria = New System.Windows.Forms.ToolStripButton()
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
        Me.uxToolStripContabilidad = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonVerAsiento = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonGenerarAsiento = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminarAsiento = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripContabilidad.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        Me.uxToolStripContainer.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(146, 173, 216)
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripContainer.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(146, 173, 216)
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        Me.uxToolStripContainer.RightToolStripPanel.BackColor = System.Drawing.Color.FromArgb(146, 173, 216)
        Me.uxToolStripContainer.RightToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.RightToolStripPanelVisible = False
        Me.uxToolStripContainer.Size = New System.Drawing.Size(1016, 734)
        Me.uxToolStripContainer.TabIndex = 0
        Me.uxToolStripContainer.Text = "ToolStripContainer1"
        Me.uxToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.Color.FromArgb(146, 173, 216)
        Me.uxToolStripContainer.TopToolStripPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripContabilidad)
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
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(120, 167, 184)
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTesoreriaLiquidacion, Me.uxColumnIdSociedad, Me.uxColumnIdTesoreria, Me.uxColumnDescripcion, Me.uxColumnFecha, Me.uxColumnImporte, Me.uxColumnTipo, Me.uxColumnNombreTipo, Me.uxColumnRetencion, Me.uxColumnTotal, Me.uxColumnIdAsiento, Me.uxColumnIdEjercicioAsiento, Me.uxColumnNumeroAsiento, Me.uxColumnFechaAsiento, Me.uxColumnDescripcionAsiento})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdTesoreriaLiquidacion
        '
        Me.uxColumnIdTesoreriaLiquidacion.DataPropertyName = "IdTesoreriaLiquidacion"
        Me.uxColumnIdTesoreriaLiquidacion.HeaderText = "IdTesoreriaLiquidacion"
        Me.uxColumnIdTesoreriaLiquidacion.Name = "uxColumnIdTesoreriaLiquidacion"
        Me.uxColumnIdTesoreriaLiquidacion.ReadOnly = True
        Me.uxColumnIdTesoreriaLiquidacion.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIdSociedad.Visible = False
        Me.uxColumnIdSociedad.Width = 200
        '
        'uxColumnIdTesoreria
        '
        Me.uxColumnIdTesoreria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTesoreria.DataPropertyName = "IdTesoreria"
        Me.uxColumnIdTesoreria.HeaderText = "IdTesoreria"
        Me.uxColumnIdTesoreria.Name = "uxColumnIdTesoreria"
        Me.uxColumnIdTesoreria.ReadOnly = True
        Me.uxColumnIdTesoreria.Visible = False
        Me.uxColumnIdTesoreria.Width = 200
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 350
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFecha.Width = 90
        '
        'uxColumnImporte
        '
        Me.uxColumnImporte.DataPropertyName = "Importe"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.uxColumnImporte.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnImporte.HeaderText = "Importe €"
        Me.uxColumnImporte.Name = "uxColumnImporte"
        Me.uxColumnImporte.ReadOnly = True
        Me.uxColumnImporte.Width = 150
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.HeaderText = "IdTipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.ReadOnly = True
        Me.uxColumnTipo.Visible = False
        '
        'uxColumnNombreTipo
        '
        Me.uxColumnNombreTipo.DataPropertyName = "NombreTipo"
        Me.uxColumnNombreTipo.HeaderText = "Tipo"
        Me.uxColumnNombreTipo.Name = "uxColumnNombreTipo"
        Me.uxColumnNombreTipo.ReadOnly = True
        '
        'uxColumnRetencion
        '
        Me.uxColumnRetencion.DataPropertyName = "Retencion"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.uxColumnRetencion.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnRetencion.HeaderText = "Retención €"
        Me.uxColumnRetencion.Name = "uxColumnRetencion"
        Me.uxColumnRetencion.ReadOnly = True
        Me.uxColumnRetencion.Width = 150
        '
        'uxColumnTotal
        '
        Me.uxColumnTotal.DataPropertyName = "Total"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.uxColumnTotal.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnTotal.HeaderText = "Total €"
        Me.uxColumnTotal.Name = "uxColumnTotal"
        Me.uxColumnTotal.ReadOnly = True
        '
        'uxColumnIdAsiento
        '
        Me.uxColumnIdAsiento.DataPropertyName = "IdAsiento"
        Me.uxColumnIdAsiento.HeaderText = "IdAsiento"
        Me.uxColumnIdAsiento.Name = "uxColumnIdAsiento"
        Me.uxColumnIdAsiento.ReadOnly = True
        Me.uxColumnIdAsiento.Visible = False
        '
        'uxColumnIdEjercicioAsiento
        '
        Me.uxColumnIdEjercicioAsiento.DataPropertyName = "IdEjercicioAsiento"
        Me.uxColumnIdEjercicioAsiento.HeaderText = "IdEjercicioAsiento"
        Me.uxColumnIdEjercicioAsiento.Name = "uxColumnIdEjercicioAsiento"
        Me.uxColumnIdEjercicioAsiento.ReadOnly = True
        Me.uxColumnIdEjercicioAsiento.Visible = False
        '
        'uxColumnNumeroAsiento
        '
        Me.uxColumnNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnNumeroAsiento.HeaderText = "Asiento"
        Me.uxColumnNumeroAsiento.Name = "uxColumnNumeroAsiento"
        Me.uxColumnNumeroAsiento.ReadOnly = True
        '
        'uxColumnFechaAsiento
        '
        Me.uxColumnFechaAsiento.DataPropertyName = "FechaAsiento"
        Me.uxColumnFechaAsiento.HeaderText = "Fecha del asiento"
        Me.uxColumnFechaAsiento.Name = "uxColumnFechaAsiento"
        Me.uxColumnFechaAsiento.ReadOnly = True
        '
        'uxColumnDescripcionAsiento
        '
        Me.uxColumnDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnDescripcionAsiento.HeaderText = "Descripción del asiento"
        Me.uxColumnDescripcionAsiento.Name = "uxColumnDescripcionAsiento"
        Me.uxColumnDescripcionAsiento.ReadOnly = True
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMes)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTrimestre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAno)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTotal)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltConcepto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIngresoGasto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTesoreria)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltMes
        '
        Me.uxfltMes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltMes.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMes.CheckBox.AutoSize = True
        Me.uxfltMes.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMes.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMes.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMes.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltMes.CheckBox.TabIndex = 0
        Me.uxfltMes.CheckBox.Text = "Mes"
        Me.uxfltMes.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMes.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Enero"
        CustomTableRow1.Valor = 1
        CustomTableRow2.Nombre = "Febrero"
        CustomTableRow2.Valor = 2
        CustomTableRow3.Nombre = "Marzo"
        CustomTableRow3.Valor = 3
        CustomTableRow4.Nombre = "Abril"
        CustomTableRow4.Valor = 4
        CustomTableRow5.Nombre = "Mayo"
        CustomTableRow5.Valor = 5
        CustomTableRow6.Nombre = "Junio"
        CustomTableRow6.Valor = 6
        CustomTableRow7.Nombre = "Julio"
        CustomTableRow7.Valor = 7
        CustomTableRow8.Nombre = "Agosto"
        CustomTableRow8.Valor = 8
        CustomTableRow9.Nombre = "Septiembre"
        CustomTableRow9.Valor = 9
        CustomTableRow10.Nombre = "Octubre"
        CustomTableRow10.Valor = 10
        CustomTableRow11.Nombre = "Noviembre"
        CustomTableRow11.Valor = 11
        CustomTableRow12.Nombre = "Diciembre"
        CustomTableRow12.Valor = 12
        Me.uxfltMes.CustomTable.Add(CustomTableRow1)
        Me.uxfltMes.CustomTable.Add(CustomTableRow2)
        Me.uxfltMes.CustomTable.Add(CustomTableRow3)
        Me.uxfltMes.CustomTable.Add(CustomTableRow4)
        Me.uxfltMes.CustomTable.Add(CustomTableRow5)
        Me.uxfltMes.CustomTable.Add(CustomTableRow6)
        Me.uxfltMes.CustomTable.Add(CustomTableRow7)
        Me.uxfltMes.CustomTable.Add(CustomTableRow8)
        Me.uxfltMes.CustomTable.Add(CustomTableRow9)
        Me.uxfltMes.CustomTable.Add(CustomTableRow10)
        Me.uxfltMes.CustomTable.Add(CustomTableRow11)
        Me.uxfltMes.CustomTable.Add(CustomTableRow12)
        Me.uxfltMes.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltMes.Location = New System.Drawing.Point(743, 89)
        Me.uxfltMes.MargenPanelControles = -35
        Me.uxfltMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMes.MiembroMostrar = Nothing
        Me.uxfltMes.MiembroValor = Nothing
        Me.uxfltMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMes.Name = "uxfltMes"
        Me.uxfltMes.NombreParametro = "@Meses"
        Me.uxfltMes.ProcSelect = Nothing
        Me.uxfltMes.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltMes.Size = New System.Drawing.Size(163, 47)
        Me.uxfltMes.TabIndex = 19
        Me.uxfltMes.UsarCustomTable = True
        '
        'uxfltTrimestre
        '
        Me.uxfltTrimestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltTrimestre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestre.CheckBox.AutoSize = True
        Me.uxfltTrimestre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTrimestre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTrimestre.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltTrimestre.CheckBox.TabIndex = 0
        Me.uxfltTrimestre.CheckBox.Text = "Trimestre"
        Me.uxfltTrimestre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTrimestre.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow13.Nombre = "1º Trimestre"
        CustomTableRow13.Valor = 1
        CustomTableRow14.Nombre = "2º Trimestre"
        CustomTableRow14.Valor = 2
        CustomTableRow15.Nombre = "3º Trimestre"
        CustomTableRow15.Valor = 3
        CustomTableRow16.Nombre = "4º Trimestre"
        CustomTableRow16.Valor = 4
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRow13)
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRow14)
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRow15)
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRow16)
        Me.uxfltTrimestre.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTrimestre.Location = New System.Drawing.Point(743, 41)
        Me.uxfltTrimestre.MargenPanelControles = -35
        Me.uxfltTrimestre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTrimestre.MiembroMostrar = Nothing
        Me.uxfltTrimestre.MiembroValor = Nothing
        Me.uxfltTrimestre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTrimestre.Name = "uxfltTrimestre"
        Me.uxfltTrimestre.NombreParametro = "@Trimestres"
        Me.uxfltTrimestre.ProcSelect = Nothing
        Me.uxfltTrimestre.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltTrimestre.Size = New System.Drawing.Size(163, 48)
        Me.uxfltTrimestre.TabIndex = 18
        Me.uxfltTrimestre.UsarCustomTable = True
        '
        'uxfltAno
        '
        Me.uxfltAno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltAno.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAno.CheckBox.AutoSize = True
        Me.uxfltAno.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAno.CheckBox.Checked = True
        Me.uxfltAno.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltAno.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAno.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAno.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltAno.CheckBox.TabIndex = 0
        Me.uxfltAno.CheckBox.Text = "Año"
        Me.uxfltAno.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAno.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAno.DecimalPlaces = 0
        Me.uxfltAno.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltAno.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltAno.Location = New System.Drawing.Point(743, 17)
        Me.uxfltAno.MargenPanelControles = -35
        Me.uxfltAno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAno.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.uxfltAno.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxfltAno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAno.Name = "uxfltAno"
        Me.uxfltAno.NombreParametro = "@Año"
        Me.uxfltAno.Size = New System.Drawing.Size(163, 24)
        Me.uxfltAno.TabIndex = 17
        Me.uxfltAno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltAno.ThousandsSeparator = False
        Me.uxfltAno.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltAno.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltTotal
        '
        Me.uxfltTotal.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTotal.CheckBox.AutoSize = True
        Me.uxfltTotal.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTotal.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTotal.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTotal.CheckBox.Size = New System.Drawing.Size(50, 17)
        Me.uxfltTotal.CheckBox.TabIndex = 0
        Me.uxfltTotal.CheckBox.Text = "Total"
        Me.uxfltTotal.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTotal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTotal.DecimalPlaces = 2
        Me.uxfltTotal.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTotal.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltTotal.Location = New System.Drawing.Point(467, 41)
        Me.uxfltTotal.MargenPanelControles = -20
        Me.uxfltTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTotal.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.uxfltTotal.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltTotal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTotal.Name = "uxfltTotal"
        Me.uxfltTotal.NombreParametro = "@Total"
        Me.uxfltTotal.Size = New System.Drawing.Size(206, 24)
        Me.uxfltTotal.TabIndex = 20
        Me.uxfltTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltTotal.ThousandsSeparator = False
        Me.uxfltTotal.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltTotal.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltConcepto
        '
        Me.uxfltConcepto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltConcepto.CheckBox.AutoSize = True
        Me.uxfltConcepto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConcepto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConcepto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConcepto.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltConcepto.CheckBox.TabIndex = 0
        Me.uxfltConcepto.CheckBox.Text = "Descripción"
        Me.uxfltConcepto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConcepto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConcepto.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltConcepto.Location = New System.Drawing.Point(467, 17)
        Me.uxfltConcepto.MargenPanelControles = -20
        Me.uxfltConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConcepto.Name = "uxfltConcepto"
        Me.uxfltConcepto.NombreParametro = "@Descripcion"
        Me.uxfltConcepto.Size = New System.Drawing.Size(263, 24)
        Me.uxfltConcepto.TabIndex = 16
        Me.uxfltConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltConcepto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltConcepto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxfltIngresoGasto
        '
        Me.uxfltIngresoGasto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIngresoGasto.CheckBox.AutoSize = True
        Me.uxfltIngresoGasto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIngresoGasto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltIngresoGasto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltIngresoGasto.CheckBox.Size = New System.Drawing.Size(95, 17)
        Me.uxfltIngresoGasto.CheckBox.TabIndex = 0
        Me.uxfltIngresoGasto.CheckBox.Text = "Ingreso/Gasto"
        Me.uxfltIngresoGasto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltIngresoGasto.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow17.Nombre = "Ingreso"
        CustomTableRow17.Valor = 1
        CustomTableRow18.Nombre = "Gasto"
        CustomTableRow18.Valor = 0
        Me.uxfltIngresoGasto.CustomTable.Add(CustomTableRow17)
        Me.uxfltIngresoGasto.CustomTable.Add(CustomTableRow18)
        Me.uxfltIngresoGasto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltIngresoGasto.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltIngresoGasto.Location = New System.Drawing.Point(7, 89)
        Me.uxfltIngresoGasto.MargenPanelControles = 0
        Me.uxfltIngresoGasto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIngresoGasto.MiembroMostrar = Nothing
        Me.uxfltIngresoGasto.MiembroValor = Nothing
        Me.uxfltIngresoGasto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIngresoGasto.Name = "uxfltIngresoGasto"
        Me.uxfltIngresoGasto.NombreParametro = "@Tipo"
        Me.uxfltIngresoGasto.ProcSelect = Nothing
        Me.uxfltIngresoGasto.SeleccionarSiempre = True
        Me.uxfltIngresoGasto.Size = New System.Drawing.Size(250, 24)
        Me.uxfltIngresoGasto.TabIndex = 7
        Me.uxfltIngresoGasto.UsarComboEscribe = True
        Me.uxfltIngresoGasto.UsarCustomTable = True
        '
        'uxfltTesoreria
        '
        Me.uxfltTesoreria.AutoCargarDatos = True
        Me.uxfltTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.CheckBox.AutoSize = True
        Me.uxfltTesoreria.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTesoreria.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTesoreria.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltTesoreria.CheckBox.TabIndex = 0
        Me.uxfltTesoreria.CheckBox.Text = "Tesorería"
        Me.uxfltTesoreria.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTesoreria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTesoreria.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTesoreria.Location = New System.Drawing.Point(7, 41)
        Me.uxfltTesoreria.MargenPanelControles = 0
        Me.uxfltTesoreria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTesoreria.MiembroMostrar = "Nombre"
        Me.uxfltTesoreria.MiembroValor = "IdTesoreria"
        Me.uxfltTesoreria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTesoreria.Name = "uxfltTesoreria"
        Me.uxfltTesoreria.NombreParametro = "@IdTesoreria"
        Me.uxfltTesoreria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxfltTesoreria.ProcSelect = "up_bp_Tesorerias_Select"
        Me.uxfltTesoreria.SeleccionarSiempre = True
        Me.uxfltTesoreria.Size = New System.Drawing.Size(443, 24)
        Me.uxfltTesoreria.TabIndex = 6
        Me.uxfltTesoreria.UsarComboEscribe = True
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
        Me.uxfltSociedad.Location = New System.Drawing.Point(7, 17)
        Me.uxfltSociedad.MargenPanelControles = 0
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = Nothing
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(443, 24)
        Me.uxfltSociedad.TabIndex = 4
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
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(7, 65)
        Me.uxfltFecha.MargenPanelControles = 0
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaHasta"
        Me.uxfltFecha.Size = New System.Drawing.Size(384, 24)
        Me.uxfltFecha.TabIndex = 1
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
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonMovimientosTesoreria})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(425, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripOtros.TabIndex = 17
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonMovimientosTesoreria
        '
        Me.uxToolStripButtonMovimientosTesoreria.AutoSize = False
        Me.uxToolStripButtonMovimientosTesoreria.AutoToolTip = False
        Me.uxToolStripButtonMovimientosTesoreria.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonMovimientosTesoreria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonMovimientosTesoreria.Name = "uxToolStripButtonMovimientosTesoreria"
        Me.uxToolStripButtonMovimientosTesoreria.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonMovimientosTesoreria.Text = "MonedasPequeñas16"
        Me.uxToolStripButtonMovimientosTesoreria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonMovimientosTesoreria.ToolTipText = "Ver movimientos de tesorería"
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
        'uxToolStripContabilidad
        '
        Me.uxToolStripContabilidad.BackgroundImage = CType(resources.GetObject("uxToolStripContabilidad.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripContabilidad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContabilidad.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContabilidad.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripContabilidad.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerAsiento, Me.uxToolStripButtonGenerarAsiento, Me.uxToolStripButtonEliminarAsiento})
        Me.uxToolStripContabilidad.Location = New System.Drawing.Point(351, 0)
        Me.uxToolStripContabilidad.Name = "uxToolStripContabilidad"
        Me.uxToolStripContabilidad.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContabilidad.Size = New System.Drawing.Size(74, 27)
        Me.uxToolStripContabilidad.TabIndex = 16
        Me.uxToolStripContabilidad.Text = "Contabilidad"
        '
        'uxToolStripButtonVerAsiento
        '
        Me.uxToolStripButtonVerAsiento.AutoSize = False
        Me.uxToolStripButtonVerAsiento.AutoToolTip = False
        Me.uxToolStripButtonVerAsiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerAsiento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerAsiento.Name = "uxToolStripButtonVerAsiento"
        Me.uxToolStripButtonVerAsiento.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonVerAsiento.Text = "HojaLupa16"
        Me.uxToolStripButtonVerAsiento.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.uxToolStripButtonVerAsiento.ToolTipText = "Ver asiento"
        '
        'uxToolStripButtonGenerarAsiento
        '
        Me.uxToolStripButtonGenerarAsiento.AutoSize = False
        Me.uxToolStripButtonGenerarAsiento.AutoToolTip = False
        Me.uxToolStripButtonGenerarAsiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonGenerarAsiento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonGenerarAsiento.Name = "uxToolStripButtonGenerarAsiento"
        Me.uxToolStripButtonGenerarAsiento.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonGenerarAsiento.Text = "HojaNuevo16"
        Me.uxToolStripButtonGenerarAsiento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonGenerarAsiento.ToolTipText = "Generar / Modificar  asiento"
        '
        'uxToolStripButtonEliminarAsiento
        '
        Me.uxToolStripButtonEliminarAsiento.AutoSize = False
        Me.uxToolStripButtonEliminarAsiento.AutoToolTip = False
        Me.uxToolStripButtonEliminarAsiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminarAsiento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminarAsiento.Name = "uxToolStripButtonEliminarAsiento"
        Me.uxToolStripButtonEliminarAsiento.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminarAsiento.Text = "HojaEliminar16"
        Me.uxToolStripButtonEliminarAsiento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminarAsiento.ToolTipText = "Eliminar asiento"
        '
        'CuentasTesoreriaLiquidacionesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.CampoFechaBloqueo = "Fecha"
        Me.CampoIdSociedadBloqueo = "IdSociedad"
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ComprobarBloqueoRegistros = True
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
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
        Me.Name = "CuentasTesoreriaLiquidacionesForm"
        Me.NombreId = "@IdTesoreriaLiquidacion"
        Me.NombreIdRegistro = "IdTesoreriaLiquidacion"
        Me.ProcDelete = "up_Tesorerias_Liquidaciones_Delete"
        Me.ProcInsert = ""
        Me.ProcSelect = "up_Tesorerias_Liquidaciones_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Billetes16"
        Me.Text = "Liquidaciones de intereses y comisiones de cuentas de tesorería"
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
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripContabilidad.ResumeLayout(False)
        Me.uxToolStripContabilidad.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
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
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxfltTesoreria As Recursos.FiltroCombo
    Friend WithEvents uxfltIngresoGasto As Recursos.FiltroCombo
    Friend WithEvents uxfltMes As Recursos.FiltroList
    Friend WithEvents uxfltTrimestre As Recursos.FiltroList
    Friend WithEvents uxfltAno As Recursos.FiltroNumeric
    Friend WithEvents uxfltTotal As Recursos.FiltroNumeric
    Friend WithEvents uxfltConcepto As Recursos.FiltroText
    Friend WithEvents uxToolStripContabilidad As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVerAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonGenerarAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminarAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdTesoreriaLiquidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRetencion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicioAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Protected WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonMovimientosTesoreria As System.Windows.Forms.ToolStripButton
End Class
