<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaTraspasosForm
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
        Dim CustomTableRowEnero As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowFebrero As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowMarzo As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowAbril As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowMayo As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowJunio As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowJulio As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowAgosto As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowSeptiembre As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowOctubre As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowNoviembre As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowDiciembre As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowTrimestre1 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowTrimestre2 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowTrimestre3 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim CustomTableRowTrimestre4 As Recursos.ListBoxI.CustomTableRow = New Recursos.ListBoxI.CustomTableRow
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CuentasTesoreriaTraspasosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdTransaccionTraslado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTesoreriaOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTesoreriaDestino = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEjercicioAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltImporteHasta = New Recursos.FiltroNumeric
        Me.uxfltImporteDesde = New Recursos.FiltroNumeric
        Me.uxfltDocumento = New Recursos.FiltroText
        Me.uxfltFormaPago = New Recursos.FiltroCombo
        Me.uxfltConcepto = New Recursos.FiltroText
        Me.uxfltAno = New Recursos.FiltroNumeric
        Me.uxfltMes = New Recursos.FiltroList
        Me.uxfltTrimestre = New Recursos.FiltroList
        Me.uxfltTesoreriaDestino = New Recursos.FiltroCombo
        Me.uxfltTesoreriaOrigen = New Recursos.FiltroCombo
        Me.uxfltSociedad = New General.FiltroComboSociedad
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta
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
        Me.uxToolStripContabilidad = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonVerAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonGenerarAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminarAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripContabilidad.SuspendLayout()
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripContabilidad)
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTransaccionTraslado, Me.uxColumnIdSociedad, Me.uxColumnTesoreriaOrigen, Me.uxColumnTesoreriaDestino, Me.uxColumnConcepto, Me.uxColumnImporte, Me.uxColumnFecha, Me.uxColumnFormaPago, Me.uxColumnDocumento, Me.uxColumnIdAsiento, Me.uxColumnIdEjercicioAsiento, Me.uxColumnNumeroAsiento, Me.uxColumnFechaAsiento, Me.uxColumnDescripcionAsiento})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 166)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 510)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdTransaccionTraslado
        '
        Me.uxColumnIdTransaccionTraslado.DataPropertyName = "IdTransaccionTraslado"
        Me.uxColumnIdTransaccionTraslado.HeaderText = "IdTransaccionTraslado"
        Me.uxColumnIdTransaccionTraslado.Name = "uxColumnIdTransaccionTraslado"
        Me.uxColumnIdTransaccionTraslado.ReadOnly = True
        Me.uxColumnIdTransaccionTraslado.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnTesoreriaOrigen
        '
        Me.uxColumnTesoreriaOrigen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTesoreriaOrigen.DataPropertyName = "TesoreriaOrigen"
        Me.uxColumnTesoreriaOrigen.HeaderText = "Origen"
        Me.uxColumnTesoreriaOrigen.Name = "uxColumnTesoreriaOrigen"
        Me.uxColumnTesoreriaOrigen.ReadOnly = True
        Me.uxColumnTesoreriaOrigen.Width = 180
        '
        'uxColumnTesoreriaDestino
        '
        Me.uxColumnTesoreriaDestino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTesoreriaDestino.DataPropertyName = "TesoreriaDestino"
        Me.uxColumnTesoreriaDestino.HeaderText = "Destino"
        Me.uxColumnTesoreriaDestino.Name = "uxColumnTesoreriaDestino"
        Me.uxColumnTesoreriaDestino.ReadOnly = True
        Me.uxColumnTesoreriaDestino.Width = 180
        '
        'uxColumnConcepto
        '
        Me.uxColumnConcepto.DataPropertyName = "Concepto"
        Me.uxColumnConcepto.HeaderText = "Concepto"
        Me.uxColumnConcepto.Name = "uxColumnConcepto"
        Me.uxColumnConcepto.ReadOnly = True
        Me.uxColumnConcepto.Width = 270
        '
        'uxColumnImporte
        '
        Me.uxColumnImporte.DataPropertyName = "Importe"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.uxColumnImporte.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnImporte.HeaderText = "Importe €"
        Me.uxColumnImporte.Name = "uxColumnImporte"
        Me.uxColumnImporte.ReadOnly = True
        Me.uxColumnImporte.Width = 60
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle10
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFecha.Width = 70
        '
        'uxColumnFormaPago
        '
        Me.uxColumnFormaPago.DataPropertyName = "FormaPago"
        Me.uxColumnFormaPago.HeaderText = "Forma de pago"
        Me.uxColumnFormaPago.Name = "uxColumnFormaPago"
        Me.uxColumnFormaPago.ReadOnly = True
        '
        'uxColumnDocumento
        '
        Me.uxColumnDocumento.DataPropertyName = "NumDocumento"
        Me.uxColumnDocumento.HeaderText = "Documento"
        Me.uxColumnDocumento.Name = "uxColumnDocumento"
        Me.uxColumnDocumento.ReadOnly = True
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltImporteHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltImporteDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDocumento)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFormaPago)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltConcepto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAno)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMes)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTrimestre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTesoreriaDestino)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTesoreriaOrigen)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 157)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltImporteHasta
        '
        Me.uxfltImporteHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporteHasta.CheckBox.AutoSize = True
        Me.uxfltImporteHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporteHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltImporteHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltImporteHasta.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltImporteHasta.CheckBox.TabIndex = 0
        Me.uxfltImporteHasta.CheckBox.Text = "Imp. hasta"
        Me.uxfltImporteHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltImporteHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltImporteHasta.DecimalPlaces = 2
        Me.uxfltImporteHasta.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltImporteHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltImporteHasta.Location = New System.Drawing.Point(828, 17)
        Me.uxfltImporteHasta.MargenPanelControles = 0
        Me.uxfltImporteHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltImporteHasta.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.uxfltImporteHasta.Minimum = New Decimal(New Integer() {999999, 0, 0, -2147483648})
        Me.uxfltImporteHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltImporteHasta.Name = "uxfltImporteHasta"
        Me.uxfltImporteHasta.NombreParametro = "@ImporteHasta"
        Me.uxfltImporteHasta.Size = New System.Drawing.Size(175, 24)
        Me.uxfltImporteHasta.TabIndex = 19
        Me.uxfltImporteHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltImporteHasta.ThousandsSeparator = False
        Me.uxfltImporteHasta.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Mayor
        Me.uxfltImporteHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltImporteDesde
        '
        Me.uxfltImporteDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporteDesde.CheckBox.AutoSize = True
        Me.uxfltImporteDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporteDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltImporteDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltImporteDesde.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltImporteDesde.CheckBox.TabIndex = 0
        Me.uxfltImporteDesde.CheckBox.Text = "Imp. desde"
        Me.uxfltImporteDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltImporteDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltImporteDesde.DecimalPlaces = 2
        Me.uxfltImporteDesde.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltImporteDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltImporteDesde.Location = New System.Drawing.Point(649, 17)
        Me.uxfltImporteDesde.MargenPanelControles = 0
        Me.uxfltImporteDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltImporteDesde.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.uxfltImporteDesde.Minimum = New Decimal(New Integer() {999999, 0, 0, -2147483648})
        Me.uxfltImporteDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltImporteDesde.Name = "uxfltImporteDesde"
        Me.uxfltImporteDesde.NombreParametro = "@ImporteDesde"
        Me.uxfltImporteDesde.Size = New System.Drawing.Size(175, 24)
        Me.uxfltImporteDesde.TabIndex = 18
        Me.uxfltImporteDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltImporteDesde.ThousandsSeparator = False
        Me.uxfltImporteDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Mayor
        Me.uxfltImporteDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltDocumento
        '
        Me.uxfltDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDocumento.CheckBox.AutoSize = True
        Me.uxfltDocumento.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDocumento.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDocumento.CheckBox.Size = New System.Drawing.Size(94, 17)
        Me.uxfltDocumento.CheckBox.TabIndex = 0
        Me.uxfltDocumento.CheckBox.Text = "Nº documento"
        Me.uxfltDocumento.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDocumento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDocumento.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltDocumento.Location = New System.Drawing.Point(649, 65)
        Me.uxfltDocumento.MargenPanelControles = 0
        Me.uxfltDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDocumento.Name = "uxfltDocumento"
        Me.uxfltDocumento.NombreParametro = "@NumDocumento"
        Me.uxfltDocumento.Size = New System.Drawing.Size(276, 24)
        Me.uxfltDocumento.TabIndex = 15
        Me.uxfltDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDocumento.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltFormaPago
        '
        Me.uxfltFormaPago.AutoCargarDatos = True
        Me.uxfltFormaPago.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFormaPago.CheckBox.AutoSize = True
        Me.uxfltFormaPago.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFormaPago.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFormaPago.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFormaPago.CheckBox.Size = New System.Drawing.Size(98, 17)
        Me.uxfltFormaPago.CheckBox.TabIndex = 0
        Me.uxfltFormaPago.CheckBox.Text = "Forma de pago"
        Me.uxfltFormaPago.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFormaPago.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltFormaPago.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltFormaPago.Location = New System.Drawing.Point(649, 41)
        Me.uxfltFormaPago.MargenPanelControles = 0
        Me.uxfltFormaPago.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFormaPago.MiembroMostrar = "Descripcion"
        Me.uxfltFormaPago.MiembroValor = "idFormaPago"
        Me.uxfltFormaPago.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFormaPago.Name = "uxfltFormaPago"
        Me.uxfltFormaPago.NombreParametro = "@IdFormaPago"
        Me.uxfltFormaPago.ProcSelect = "up_bp_FormasPago_Select"
        Me.uxfltFormaPago.SeleccionarSiempre = True
        Me.uxfltFormaPago.Size = New System.Drawing.Size(276, 24)
        Me.uxfltFormaPago.TabIndex = 14
        Me.uxfltFormaPago.UsarComboEscribe = True
        '
        'uxfltConcepto
        '
        Me.uxfltConcepto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltConcepto.CheckBox.AutoSize = True
        Me.uxfltConcepto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConcepto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConcepto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConcepto.CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.uxfltConcepto.CheckBox.TabIndex = 0
        Me.uxfltConcepto.CheckBox.Text = "Concepto"
        Me.uxfltConcepto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConcepto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConcepto.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltConcepto.Location = New System.Drawing.Point(7, 112)
        Me.uxfltConcepto.MargenPanelControles = 0
        Me.uxfltConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConcepto.Name = "uxfltConcepto"
        Me.uxfltConcepto.NombreParametro = "@Concepto"
        Me.uxfltConcepto.Size = New System.Drawing.Size(276, 24)
        Me.uxfltConcepto.TabIndex = 13
        Me.uxfltConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltConcepto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltConcepto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltAno
        '
        Me.uxfltAno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltAno.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAno.CheckBox.AutoSize = True
        Me.uxfltAno.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAno.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAno.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAno.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltAno.CheckBox.TabIndex = 0
        Me.uxfltAno.CheckBox.Text = "Año"
        Me.uxfltAno.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAno.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAno.DecimalPlaces = 0
        Me.uxfltAno.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltAno.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltAno.Location = New System.Drawing.Point(465, 17)
        Me.uxfltAno.MargenPanelControles = -35
        Me.uxfltAno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAno.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.uxfltAno.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxfltAno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAno.Name = "uxfltAno"
        Me.uxfltAno.NombreParametro = "@Año"
        Me.uxfltAno.Size = New System.Drawing.Size(163, 24)
        Me.uxfltAno.TabIndex = 10
        Me.uxfltAno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltAno.ThousandsSeparator = False
        Me.uxfltAno.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Mayor
        Me.uxfltAno.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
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
        CustomTableRowEnero.Nombre = "Enero"
        CustomTableRowEnero.Valor = 1
        CustomTableRowFebrero.Nombre = "Febrero"
        CustomTableRowFebrero.Valor = 2
        CustomTableRowMarzo.Nombre = "Marzo"
        CustomTableRowMarzo.Valor = 3
        CustomTableRowAbril.Nombre = "Abril"
        CustomTableRowAbril.Valor = 4
        CustomTableRowMayo.Nombre = "Mayo"
        CustomTableRowMayo.Valor = 5
        CustomTableRowJunio.Nombre = "Junio"
        CustomTableRowJunio.Valor = 6
        CustomTableRowJulio.Nombre = "Julio"
        CustomTableRowJulio.Valor = 7
        CustomTableRowAgosto.Nombre = "Agosto"
        CustomTableRowAgosto.Valor = 8
        CustomTableRowSeptiembre.Nombre = "Septiembre"
        CustomTableRowSeptiembre.Valor = 9
        CustomTableRowOctubre.Nombre = "Octubre"
        CustomTableRowOctubre.Valor = 10
        CustomTableRowNoviembre.Nombre = "Noviembre"
        CustomTableRowNoviembre.Valor = 11
        CustomTableRowDiciembre.Nombre = "Diciembre"
        CustomTableRowDiciembre.Valor = 12
        Me.uxfltMes.CustomTable.Add(CustomTableRowEnero)
        Me.uxfltMes.CustomTable.Add(CustomTableRowFebrero)
        Me.uxfltMes.CustomTable.Add(CustomTableRowMarzo)
        Me.uxfltMes.CustomTable.Add(CustomTableRowAbril)
        Me.uxfltMes.CustomTable.Add(CustomTableRowMayo)
        Me.uxfltMes.CustomTable.Add(CustomTableRowJunio)
        Me.uxfltMes.CustomTable.Add(CustomTableRowJulio)
        Me.uxfltMes.CustomTable.Add(CustomTableRowAgosto)
        Me.uxfltMes.CustomTable.Add(CustomTableRowSeptiembre)
        Me.uxfltMes.CustomTable.Add(CustomTableRowOctubre)
        Me.uxfltMes.CustomTable.Add(CustomTableRowNoviembre)
        Me.uxfltMes.CustomTable.Add(CustomTableRowDiciembre)
        Me.uxfltMes.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltMes.Location = New System.Drawing.Point(465, 89)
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
        Me.uxfltMes.TabIndex = 12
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
        CustomTableRowTrimestre1.Nombre = "1º Trimestre"
        CustomTableRowTrimestre1.Valor = 1
        CustomTableRowTrimestre2.Nombre = "2º Trimestre"
        CustomTableRowTrimestre2.Valor = 2
        CustomTableRowTrimestre3.Nombre = "3º Trimestre"
        CustomTableRowTrimestre3.Valor = 3
        CustomTableRowTrimestre4.Nombre = "4º Trimestre"
        CustomTableRowTrimestre4.Valor = 4
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRowTrimestre1)
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRowTrimestre2)
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRowTrimestre3)
        Me.uxfltTrimestre.CustomTable.Add(CustomTableRowTrimestre4)
        Me.uxfltTrimestre.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltTrimestre.Location = New System.Drawing.Point(465, 41)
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
        Me.uxfltTrimestre.TabIndex = 11
        Me.uxfltTrimestre.UsarCustomTable = True
        '
        'uxfltTesoreriaDestino
        '
        Me.uxfltTesoreriaDestino.AutoCargarDatos = True
        Me.uxfltTesoreriaDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreriaDestino.CheckBox.AutoSize = True
        Me.uxfltTesoreriaDestino.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreriaDestino.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTesoreriaDestino.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTesoreriaDestino.CheckBox.Size = New System.Drawing.Size(109, 17)
        Me.uxfltTesoreriaDestino.CheckBox.TabIndex = 0
        Me.uxfltTesoreriaDestino.CheckBox.Text = "Tesorería destino"
        Me.uxfltTesoreriaDestino.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTesoreriaDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTesoreriaDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTesoreriaDestino.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltTesoreriaDestino.Location = New System.Drawing.Point(7, 65)
        Me.uxfltTesoreriaDestino.MargenPanelControles = 0
        Me.uxfltTesoreriaDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTesoreriaDestino.MiembroMostrar = "Nombre"
        Me.uxfltTesoreriaDestino.MiembroValor = "IdTesoreria"
        Me.uxfltTesoreriaDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTesoreriaDestino.Name = "uxfltTesoreriaDestino"
        Me.uxfltTesoreriaDestino.NombreParametro = "@IdTesoreriaDestino"
        Me.uxfltTesoreriaDestino.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int))
        Me.uxfltTesoreriaDestino.ProcSelect = "up_bp_Tesorerias_Select"
        Me.uxfltTesoreriaDestino.SeleccionarSiempre = True
        Me.uxfltTesoreriaDestino.Size = New System.Drawing.Size(443, 24)
        Me.uxfltTesoreriaDestino.TabIndex = 6
        Me.uxfltTesoreriaDestino.UsarComboEscribe = True
        '
        'uxfltTesoreriaOrigen
        '
        Me.uxfltTesoreriaOrigen.AutoCargarDatos = True
        Me.uxfltTesoreriaOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreriaOrigen.CheckBox.AutoSize = True
        Me.uxfltTesoreriaOrigen.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreriaOrigen.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTesoreriaOrigen.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTesoreriaOrigen.CheckBox.Size = New System.Drawing.Size(104, 17)
        Me.uxfltTesoreriaOrigen.CheckBox.TabIndex = 0
        Me.uxfltTesoreriaOrigen.CheckBox.Text = "Tesorería origen"
        Me.uxfltTesoreriaOrigen.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTesoreriaOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTesoreriaOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTesoreriaOrigen.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltTesoreriaOrigen.Location = New System.Drawing.Point(7, 41)
        Me.uxfltTesoreriaOrigen.MargenPanelControles = 0
        Me.uxfltTesoreriaOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTesoreriaOrigen.MiembroMostrar = "Nombre"
        Me.uxfltTesoreriaOrigen.MiembroValor = "IdTesoreria"
        Me.uxfltTesoreriaOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTesoreriaOrigen.Name = "uxfltTesoreriaOrigen"
        Me.uxfltTesoreriaOrigen.NombreParametro = "@IdTesoreriaOrigen"
        Me.uxfltTesoreriaOrigen.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int))
        Me.uxfltTesoreriaOrigen.ProcSelect = "up_bp_Tesorerias_Select"
        Me.uxfltTesoreriaOrigen.SeleccionarSiempre = True
        Me.uxfltTesoreriaOrigen.Size = New System.Drawing.Size(443, 24)
        Me.uxfltTesoreriaOrigen.TabIndex = 5
        Me.uxfltTesoreriaOrigen.UsarComboEscribe = True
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltSociedad.Location = New System.Drawing.Point(7, 17)
        Me.uxfltSociedad.MargenPanelControles = 0
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = ""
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
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroEsteMes
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroEsteMes
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.ControlEstandar
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(7, 89)
        Me.uxfltFecha.MargenPanelControles = -40
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaHasta"
        Me.uxfltFecha.Size = New System.Drawing.Size(277, 24)
        Me.uxfltFecha.TabIndex = 1
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 96)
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
        'uxToolStripContabilidad
        '
        Me.uxToolStripContabilidad.BackgroundImage = CType(resources.GetObject("uxToolStripContabilidad.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripContabilidad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContabilidad.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContabilidad.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripContabilidad.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerAsiento, Me.uxToolStripButtonGenerarAsiento, Me.uxToolStripButtonEliminarAsiento})
        Me.uxToolStripContabilidad.Location = New System.Drawing.Point(205, 0)
        Me.uxToolStripContabilidad.Name = "uxToolStripContabilidad"
        Me.uxToolStripContabilidad.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContabilidad.Size = New System.Drawing.Size(74, 27)
        Me.uxToolStripContabilidad.TabIndex = 15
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
        'CuentasTesoreriaTraspasosForm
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
        Me.InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
        Me.InformacionArchivos.IdTipoPropietario = 47
        Me.InformacionArchivos.ModuloArchivosActivo = True
        Me.InformacionArchivos.NombreMostrarModuloArchivos = "Concepto"
        Me.InformacionArchivos.NombreValorModuloArchivos = "IdTransaccionTraslado"
        Me.InformacionArchivos.UsarPanel = True
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = "Concepto"
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.IdTipoPropietario = 18
        Me.InformacionAvisos.ModuloAvisosActivo = True
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = "IdTransaccionTraslado"
        Me.InformacionInformes.FiltroComboSociedad = Me.uxfltSociedad
        Me.InformacionInformes.IdOrigenImpresion = 46
        Me.InformacionInformes.ModuloInformesActivo = True
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CuentasTesoreriaTraspasosForm"
        Me.NombreId = "@IdTransaccionTraslado"
        Me.NombreIdRegistro = "IdTransaccionTraslado"
        Me.NombreMostrarModoSeleccion = "Concepto"
        Me.NombreValorModoSeleccion = "IdTransaccionTraslado"
        Me.ProcDelete = "up_Traspasos_Delete"
        Me.ProcInsert = ""
        Me.ProcSelect = "up_Traspasos_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Banco16"
        Me.Text = "Traspasos de tesorería"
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
    Friend WithEvents uxfltTesoreriaDestino As Recursos.FiltroCombo
    Friend WithEvents uxfltTesoreriaOrigen As Recursos.FiltroCombo
    Friend WithEvents uxfltAno As Recursos.FiltroNumeric
    Friend WithEvents uxfltMes As Recursos.FiltroList
    Friend WithEvents uxfltTrimestre As Recursos.FiltroList
    Friend WithEvents uxfltDocumento As Recursos.FiltroText
    Friend WithEvents uxfltFormaPago As Recursos.FiltroCombo
    Friend WithEvents uxfltConcepto As Recursos.FiltroText
    Friend WithEvents uxToolStripContabilidad As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVerAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonGenerarAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminarAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltImporteHasta As Recursos.FiltroNumeric
    Friend WithEvents uxfltImporteDesde As Recursos.FiltroNumeric
    Friend WithEvents uxColumnIdTransaccionTraslado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTesoreriaOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTesoreriaDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFormaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicioAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
