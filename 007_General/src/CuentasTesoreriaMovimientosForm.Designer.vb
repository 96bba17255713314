<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaMovimientosForm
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
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CuentasTesoreriaMovimientosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.uxlblTotalGastos = New Recursos.LabelText
        Me.uxlblTotalIngresos = New Recursos.LabelText
        Me.uxlblTotalSaldo = New Recursos.LabelText
        Me.uxgbxLeyenda = New System.Windows.Forms.GroupBox
        Me.uxPictureBoxVerificado = New System.Windows.Forms.PictureBox
        Me.uxPictureBoxComprobar = New System.Windows.Forms.PictureBox
        Me.uxPictureBoxPunteada = New System.Windows.Forms.PictureBox
        Me.uxlblVerificado = New System.Windows.Forms.Label
        Me.uxlblPunteada = New System.Windows.Forms.Label
        Me.uxlblComprobar = New System.Windows.Forms.Label
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdTransaccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPunteoParcial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVerificado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIngreso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnGasto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumFact = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEjercicioAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltMesTrimestre = New Recursos.FiltroMesTrimestre
        Me.uxfltPropietario = New Recursos.FiltroText
        Me.uxfltAno = New Recursos.FiltroNumeric
        Me.uxfltImporte = New Recursos.FiltroNumeric
        Me.uxfltTipo = New Recursos.FiltroList
        Me.uxfltDocumento = New Recursos.FiltroText
        Me.uxfltFormaPago = New Recursos.FiltroCombo
        Me.uxfltConcepto = New Recursos.FiltroText
        Me.uxfltIngresoGasto = New Recursos.FiltroCombo
        Me.uxfltTesoreria = New Recursos.FiltroCombo
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta
        Me.uxfltSociedad = New FiltroComboSociedad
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
        Me.uxToolStripMarcado = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonPunteoParcial = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonNoPunteoParcial = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVerificado = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonNoVerificado = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripContabilidad = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonVerAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonGenerarAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminarAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.uxgbxLeyenda.SuspendLayout()
        CType(Me.uxPictureBoxVerificado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxComprobar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxPunteada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripMarcado.SuspendLayout()
        Me.uxToolStripContabilidad.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionArchivos
        '
        Me.myInformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
        Me.myInformacionArchivos.IdTipoPropietario = 42
        Me.myInformacionArchivos.ModuloArchivosActivo = True
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "tesoreria"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "idtransaccion"
        Me.myInformacionArchivos.UsarPanel = True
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.GroupBox1)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxLeyenda)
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripMarcado)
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
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.uxlblTotalGastos)
        Me.GroupBox1.Controls.Add(Me.uxlblTotalIngresos)
        Me.GroupBox1.Controls.Add(Me.uxlblTotalSaldo)
        Me.GroupBox1.Location = New System.Drawing.Point(419, 632)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(590, 44)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Totales"
        '
        'uxlblTotalGastos
        '
        Me.uxlblTotalGastos.BackColor = System.Drawing.Color.Transparent
        Me.uxlblTotalGastos.Bloqueado = True
        Me.uxlblTotalGastos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxlblTotalGastos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlblTotalGastos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxlblTotalGastos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxlblTotalGastos.Formato = Nothing
        Me.uxlblTotalGastos.ForzarCero = True
        Me.uxlblTotalGastos.Label.AutoSize = True
        Me.uxlblTotalGastos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblTotalGastos.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxlblTotalGastos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblTotalGastos.Label.Name = "uxlblEtiqueta"
        Me.uxlblTotalGastos.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxlblTotalGastos.Label.TabIndex = 0
        Me.uxlblTotalGastos.Label.Text = "Gastos"
        Me.uxlblTotalGastos.Location = New System.Drawing.Point(206, 17)
        Me.uxlblTotalGastos.MargenPanelControles = -70
        Me.uxlblTotalGastos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblTotalGastos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblTotalGastos.Name = "uxlblTotalGastos"
        Me.uxlblTotalGastos.NombreCampo = Nothing
        Me.uxlblTotalGastos.NombreParametro = Nothing
        Me.uxlblTotalGastos.Size = New System.Drawing.Size(175, 24)
        Me.uxlblTotalGastos.TabIndex = 1
        Me.uxlblTotalGastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblTotalGastos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxlblTotalIngresos
        '
        Me.uxlblTotalIngresos.BackColor = System.Drawing.Color.Transparent
        Me.uxlblTotalIngresos.Bloqueado = True
        Me.uxlblTotalIngresos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxlblTotalIngresos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlblTotalIngresos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxlblTotalIngresos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxlblTotalIngresos.Formato = Nothing
        Me.uxlblTotalIngresos.ForzarCero = True
        Me.uxlblTotalIngresos.Label.AutoSize = True
        Me.uxlblTotalIngresos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblTotalIngresos.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxlblTotalIngresos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblTotalIngresos.Label.Name = "uxlblEtiqueta"
        Me.uxlblTotalIngresos.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxlblTotalIngresos.Label.TabIndex = 0
        Me.uxlblTotalIngresos.Label.Text = "Ingresos"
        Me.uxlblTotalIngresos.Location = New System.Drawing.Point(12, 17)
        Me.uxlblTotalIngresos.MargenPanelControles = -60
        Me.uxlblTotalIngresos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblTotalIngresos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblTotalIngresos.Name = "uxlblTotalIngresos"
        Me.uxlblTotalIngresos.NombreCampo = Nothing
        Me.uxlblTotalIngresos.NombreParametro = Nothing
        Me.uxlblTotalIngresos.Size = New System.Drawing.Size(175, 24)
        Me.uxlblTotalIngresos.TabIndex = 0
        Me.uxlblTotalIngresos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblTotalIngresos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxlblTotalSaldo
        '
        Me.uxlblTotalSaldo.BackColor = System.Drawing.Color.Transparent
        Me.uxlblTotalSaldo.Bloqueado = True
        Me.uxlblTotalSaldo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxlblTotalSaldo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlblTotalSaldo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxlblTotalSaldo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxlblTotalSaldo.Formato = Nothing
        Me.uxlblTotalSaldo.ForzarCero = True
        Me.uxlblTotalSaldo.Label.AutoSize = True
        Me.uxlblTotalSaldo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblTotalSaldo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxlblTotalSaldo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblTotalSaldo.Label.Name = "uxlblEtiqueta"
        Me.uxlblTotalSaldo.Label.Size = New System.Drawing.Size(33, 13)
        Me.uxlblTotalSaldo.Label.TabIndex = 0
        Me.uxlblTotalSaldo.Label.Text = "Saldo"
        Me.uxlblTotalSaldo.Location = New System.Drawing.Point(396, 17)
        Me.uxlblTotalSaldo.MargenPanelControles = -70
        Me.uxlblTotalSaldo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblTotalSaldo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblTotalSaldo.Name = "uxlblTotalSaldo"
        Me.uxlblTotalSaldo.NombreCampo = Nothing
        Me.uxlblTotalSaldo.NombreParametro = Nothing
        Me.uxlblTotalSaldo.Size = New System.Drawing.Size(187, 24)
        Me.uxlblTotalSaldo.TabIndex = 2
        Me.uxlblTotalSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblTotalSaldo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxgbxLeyenda
        '
        Me.uxgbxLeyenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyenda.Controls.Add(Me.uxPictureBoxVerificado)
        Me.uxgbxLeyenda.Controls.Add(Me.uxPictureBoxComprobar)
        Me.uxgbxLeyenda.Controls.Add(Me.uxPictureBoxPunteada)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblVerificado)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblPunteada)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblComprobar)
        Me.uxgbxLeyenda.Location = New System.Drawing.Point(3, 634)
        Me.uxgbxLeyenda.Name = "uxgbxLeyenda"
        Me.uxgbxLeyenda.Size = New System.Drawing.Size(261, 42)
        Me.uxgbxLeyenda.TabIndex = 2
        Me.uxgbxLeyenda.TabStop = False
        Me.uxgbxLeyenda.Text = "Leyenda"
        '
        'uxPictureBoxVerificado
        '
        Me.uxPictureBoxVerificado.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.uxPictureBoxVerificado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxVerificado.Location = New System.Drawing.Point(173, 17)
        Me.uxPictureBoxVerificado.Name = "uxPictureBoxVerificado"
        Me.uxPictureBoxVerificado.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxVerificado.TabIndex = 8
        Me.uxPictureBoxVerificado.TabStop = False
        '
        'uxPictureBoxComprobar
        '
        Me.uxPictureBoxComprobar.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.uxPictureBoxComprobar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxComprobar.Location = New System.Drawing.Point(4, 17)
        Me.uxPictureBoxComprobar.Name = "uxPictureBoxComprobar"
        Me.uxPictureBoxComprobar.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxComprobar.TabIndex = 6
        Me.uxPictureBoxComprobar.TabStop = False
        '
        'uxPictureBoxPunteada
        '
        Me.uxPictureBoxPunteada.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.uxPictureBoxPunteada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxPunteada.Location = New System.Drawing.Point(87, 17)
        Me.uxPictureBoxPunteada.Name = "uxPictureBoxPunteada"
        Me.uxPictureBoxPunteada.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxPunteada.TabIndex = 7
        Me.uxPictureBoxPunteada.TabStop = False
        '
        'uxlblVerificado
        '
        Me.uxlblVerificado.AutoSize = True
        Me.uxlblVerificado.Location = New System.Drawing.Point(194, 18)
        Me.uxlblVerificado.Name = "uxlblVerificado"
        Me.uxlblVerificado.Size = New System.Drawing.Size(54, 13)
        Me.uxlblVerificado.TabIndex = 2
        Me.uxlblVerificado.Text = "Verificado"
        '
        'uxlblPunteada
        '
        Me.uxlblPunteada.AutoSize = True
        Me.uxlblPunteada.Location = New System.Drawing.Point(108, 18)
        Me.uxlblPunteada.Name = "uxlblPunteada"
        Me.uxlblPunteada.Size = New System.Drawing.Size(53, 13)
        Me.uxlblPunteada.TabIndex = 1
        Me.uxlblPunteada.Text = "Punteado"
        '
        'uxlblComprobar
        '
        Me.uxlblComprobar.AutoSize = True
        Me.uxlblComprobar.Location = New System.Drawing.Point(21, 18)
        Me.uxlblComprobar.Name = "uxlblComprobar"
        Me.uxlblComprobar.Size = New System.Drawing.Size(60, 13)
        Me.uxlblComprobar.TabIndex = 0
        Me.uxlblComprobar.Text = "Comprobar"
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTransaccion, Me.uxColumnPunteoParcial, Me.uxColumnVerificado, Me.uxColumnTesoreria, Me.uxColumnFecha, Me.uxColumnTipo, Me.uxColumnNombreTipo, Me.uxColumnConcepto, Me.uxColumnIngreso, Me.uxColumnGasto, Me.uxColumnSaldo, Me.uxColumnVencimiento, Me.uxColumnFormaPago, Me.uxColumnNumFact, Me.uxColumnNumeroDocumento, Me.uxColumnManual, Me.uxColumnIdAsiento, Me.uxColumnIdEjercicioAsiento, Me.uxColumnNumeroAsiento, Me.uxColumnFechaAsiento, Me.uxColumnDescripcionAsiento, Me.uxColumnIdSociedad})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 160)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 468)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdTransaccion
        '
        Me.uxColumnIdTransaccion.DataPropertyName = "idtransaccion"
        Me.uxColumnIdTransaccion.HeaderText = "IdTransaccion"
        Me.uxColumnIdTransaccion.Name = "uxColumnIdTransaccion"
        Me.uxColumnIdTransaccion.ReadOnly = True
        Me.uxColumnIdTransaccion.Visible = False
        '
        'uxColumnPunteoParcial
        '
        Me.uxColumnPunteoParcial.DataPropertyName = "punteoparcial"
        Me.uxColumnPunteoParcial.HeaderText = "PunteoParcial"
        Me.uxColumnPunteoParcial.Name = "uxColumnPunteoParcial"
        Me.uxColumnPunteoParcial.ReadOnly = True
        Me.uxColumnPunteoParcial.Visible = False
        '
        'uxColumnVerificado
        '
        Me.uxColumnVerificado.DataPropertyName = "verificado"
        Me.uxColumnVerificado.HeaderText = "Verificado"
        Me.uxColumnVerificado.Name = "uxColumnVerificado"
        Me.uxColumnVerificado.ReadOnly = True
        Me.uxColumnVerificado.Visible = False
        '
        'uxColumnTesoreria
        '
        Me.uxColumnTesoreria.DataPropertyName = "tesoreria"
        Me.uxColumnTesoreria.HeaderText = "Tesorería"
        Me.uxColumnTesoreria.Name = "uxColumnTesoreria"
        Me.uxColumnTesoreria.ReadOnly = True
        Me.uxColumnTesoreria.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnTesoreria.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnTesoreria.Width = 125
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.DataPropertyName = "fecha"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFecha.Width = 65
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.DataPropertyName = "Tipo"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.ReadOnly = True
        Me.uxColumnTipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnNombreTipo
        '
        Me.uxColumnNombreTipo.DataPropertyName = "NombreTipo"
        Me.uxColumnNombreTipo.HeaderText = "Nombre"
        Me.uxColumnNombreTipo.Name = "uxColumnNombreTipo"
        Me.uxColumnNombreTipo.ReadOnly = True
        Me.uxColumnNombreTipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNombreTipo.Width = 165
        '
        'uxColumnConcepto
        '
        Me.uxColumnConcepto.DataPropertyName = "Descripcion"
        Me.uxColumnConcepto.HeaderText = "Concepto"
        Me.uxColumnConcepto.Name = "uxColumnConcepto"
        Me.uxColumnConcepto.ReadOnly = True
        Me.uxColumnConcepto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnConcepto.Width = 280
        '
        'uxColumnIngreso
        '
        Me.uxColumnIngreso.DataPropertyName = "ingreso"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.uxColumnIngreso.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnIngreso.HeaderText = "Ingreso €"
        Me.uxColumnIngreso.Name = "uxColumnIngreso"
        Me.uxColumnIngreso.ReadOnly = True
        Me.uxColumnIngreso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIngreso.Width = 60
        '
        'uxColumnGasto
        '
        Me.uxColumnGasto.DataPropertyName = "gasto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.uxColumnGasto.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnGasto.HeaderText = "Gasto €"
        Me.uxColumnGasto.Name = "uxColumnGasto"
        Me.uxColumnGasto.ReadOnly = True
        Me.uxColumnGasto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnGasto.Width = 60
        '
        'uxColumnSaldo
        '
        Me.uxColumnSaldo.DataPropertyName = "saldo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.uxColumnSaldo.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnSaldo.HeaderText = "Saldo €"
        Me.uxColumnSaldo.Name = "uxColumnSaldo"
        Me.uxColumnSaldo.ReadOnly = True
        Me.uxColumnSaldo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnSaldo.Width = 65
        '
        'uxColumnVencimiento
        '
        Me.uxColumnVencimiento.DataPropertyName = "NumVen"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnVencimiento.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnVencimiento.HeaderText = "Vencim."
        Me.uxColumnVencimiento.Name = "uxColumnVencimiento"
        Me.uxColumnVencimiento.ReadOnly = True
        Me.uxColumnVencimiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnVencimiento.Width = 50
        '
        'uxColumnFormaPago
        '
        Me.uxColumnFormaPago.DataPropertyName = "formapago"
        Me.uxColumnFormaPago.HeaderText = "Forma pago"
        Me.uxColumnFormaPago.Name = "uxColumnFormaPago"
        Me.uxColumnFormaPago.ReadOnly = True
        Me.uxColumnFormaPago.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFormaPago.Width = 90
        '
        'uxColumnNumFact
        '
        Me.uxColumnNumFact.DataPropertyName = "NumFac"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumFact.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnNumFact.HeaderText = "Nº de factura"
        Me.uxColumnNumFact.Name = "uxColumnNumFact"
        Me.uxColumnNumFact.ReadOnly = True
        Me.uxColumnNumFact.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNumFact.Width = 50
        '
        'uxColumnNumeroDocumento
        '
        Me.uxColumnNumeroDocumento.DataPropertyName = "NumDoc"
        Me.uxColumnNumeroDocumento.HeaderText = "Nº de documento"
        Me.uxColumnNumeroDocumento.Name = "uxColumnNumeroDocumento"
        Me.uxColumnNumeroDocumento.ReadOnly = True
        Me.uxColumnNumeroDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNumeroDocumento.Width = 80
        '
        'uxColumnManual
        '
        Me.uxColumnManual.DataPropertyName = "manual"
        Me.uxColumnManual.HeaderText = "Manual"
        Me.uxColumnManual.Name = "uxColumnManual"
        Me.uxColumnManual.ReadOnly = True
        Me.uxColumnManual.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnManual.Visible = False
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
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMesTrimestre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAno)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltImporte)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDocumento)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFormaPago)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltConcepto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIngresoGasto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTesoreria)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 151)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltMesTrimestre
        '
        Me.uxfltMesTrimestre.AltoListBoxMes = 68
        Me.uxfltMesTrimestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltMesTrimestre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMesTrimestre.CheckBox.AutoSize = True
        Me.uxfltMesTrimestre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMesTrimestre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMesTrimestre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMesTrimestre.CheckBox.Size = New System.Drawing.Size(94, 17)
        Me.uxfltMesTrimestre.CheckBox.TabIndex = 0
        Me.uxfltMesTrimestre.CheckBox.Text = "Mes/Trimestre"
        Me.uxfltMesTrimestre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMesTrimestre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltMesTrimestre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltMesTrimestre.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltMesTrimestre.ListBox = Nothing
        Me.uxfltMesTrimestre.Location = New System.Drawing.Point(756, 41)
        Me.uxfltMesTrimestre.MargenPanelControles = -20
        Me.uxfltMesTrimestre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMesTrimestre.Mes = 0
        Me.uxfltMesTrimestre.MiembroMostrar = Nothing
        Me.uxfltMesTrimestre.MiembroValor = Nothing
        Me.uxfltMesTrimestre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMesTrimestre.Name = "uxfltMesTrimestre"
        Me.uxfltMesTrimestre.NombreParametro = "@Meses"
        Me.uxfltMesTrimestre.NombreParametroMes = "@Meses"
        Me.uxfltMesTrimestre.NombreParametroTrimestre = "@Trimestres"
        Me.uxfltMesTrimestre.ProcSelect = Nothing
        Me.uxfltMesTrimestre.Size = New System.Drawing.Size(178, 24)
        Me.uxfltMesTrimestre.TabIndex = 17
        Me.uxfltMesTrimestre.Trimestre = 0
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario.CheckBox.AutoSize = True
        Me.uxfltPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.Checked = True
        Me.uxfltPropietario.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltPropietario.CheckBox.TabIndex = 0
        Me.uxfltPropietario.CheckBox.Text = "Propietario"
        Me.uxfltPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario.Enabled = False
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPropietario.GenerarParametros = False
        Me.uxfltPropietario.Location = New System.Drawing.Point(4, 113)
        Me.uxfltPropietario.MargenPanelControles = 0
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario.Size = New System.Drawing.Size(443, 24)
        Me.uxfltPropietario.TabIndex = 16
        Me.uxfltPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneStr
        Me.uxfltPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxfltPropietario.Visible = False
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
        Me.uxfltAno.Location = New System.Drawing.Point(755, 17)
        Me.uxfltAno.MargenPanelControles = -20
        Me.uxfltAno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAno.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.uxfltAno.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxfltAno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAno.Name = "uxfltAno"
        Me.uxfltAno.NombreParametro = "@Año"
        Me.uxfltAno.Size = New System.Drawing.Size(179, 24)
        Me.uxfltAno.TabIndex = 12
        Me.uxfltAno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltAno.ThousandsSeparator = False
        Me.uxfltAno.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltAno.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltImporte
        '
        Me.uxfltImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporte.CheckBox.AutoSize = True
        Me.uxfltImporte.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporte.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltImporte.CheckBox.Name = "uxchkFiltro"
        Me.uxfltImporte.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltImporte.CheckBox.TabIndex = 0
        Me.uxfltImporte.CheckBox.Text = "Importe"
        Me.uxfltImporte.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltImporte.DecimalPlaces = 2
        Me.uxfltImporte.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltImporte.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltImporte.Location = New System.Drawing.Point(756, 125)
        Me.uxfltImporte.MargenPanelControles = -20
        Me.uxfltImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltImporte.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.uxfltImporte.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltImporte.Name = "uxfltImporte"
        Me.uxfltImporte.NombreParametro = "@Importe"
        Me.uxfltImporte.Size = New System.Drawing.Size(178, 24)
        Me.uxfltImporte.TabIndex = 15
        Me.uxfltImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltImporte.ThousandsSeparator = False
        Me.uxfltImporte.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltImporte.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltTipo
        '
        Me.uxfltTipo.AutoCargarDatos = True
        Me.uxfltTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipo.CheckBox.AutoSize = True
        Me.uxfltTipo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipo.CheckBox.Size = New System.Drawing.Size(46, 17)
        Me.uxfltTipo.CheckBox.TabIndex = 0
        Me.uxfltTipo.CheckBox.Text = "Tipo"
        Me.uxfltTipo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipo.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTipo.Location = New System.Drawing.Point(460, 89)
        Me.uxfltTipo.MargenPanelControles = 0
        Me.uxfltTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipo.MiembroMostrar = "Tipo"
        Me.uxfltTipo.MiembroValor = "IdTipo"
        Me.uxfltTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipo.Name = "uxfltTipo"
        Me.uxfltTipo.NombreParametro = "@IdTipo"
        Me.uxfltTipo.ProcSelect = "up_Transacciones_Tipos_Select"
        Me.uxfltTipo.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltTipo.Size = New System.Drawing.Size(250, 60)
        Me.uxfltTipo.TabIndex = 7
        '
        'uxfltDocumento
        '
        Me.uxfltDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDocumento.CheckBox.AutoSize = True
        Me.uxfltDocumento.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDocumento.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDocumento.CheckBox.Size = New System.Drawing.Size(109, 17)
        Me.uxfltDocumento.CheckBox.TabIndex = 0
        Me.uxfltDocumento.CheckBox.Text = "Nº de documento"
        Me.uxfltDocumento.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDocumento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDocumento.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltDocumento.Location = New System.Drawing.Point(460, 65)
        Me.uxfltDocumento.MargenPanelControles = 0
        Me.uxfltDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDocumento.Name = "uxfltDocumento"
        Me.uxfltDocumento.NombreParametro = "@NumDocumento"
        Me.uxfltDocumento.Size = New System.Drawing.Size(276, 24)
        Me.uxfltDocumento.TabIndex = 6
        Me.uxfltDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDocumento.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneStr
        Me.uxfltDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        Me.uxfltFormaPago.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFormaPago.Location = New System.Drawing.Point(460, 41)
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
        Me.uxfltFormaPago.TabIndex = 5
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
        Me.uxfltConcepto.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltConcepto.Location = New System.Drawing.Point(460, 17)
        Me.uxfltConcepto.MargenPanelControles = 0
        Me.uxfltConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConcepto.Name = "uxfltConcepto"
        Me.uxfltConcepto.NombreParametro = "@Concepto"
        Me.uxfltConcepto.Size = New System.Drawing.Size(276, 24)
        Me.uxfltConcepto.TabIndex = 4
        Me.uxfltConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltConcepto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.ContieneStr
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
        CustomTableRow5.Nombre = "Ingreso"
        CustomTableRow5.Valor = 1
        CustomTableRow6.Nombre = "Gasto"
        CustomTableRow6.Valor = 0
        Me.uxfltIngresoGasto.CustomTable.Add(CustomTableRow5)
        Me.uxfltIngresoGasto.CustomTable.Add(CustomTableRow6)
        Me.uxfltIngresoGasto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltIngresoGasto.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltIngresoGasto.Location = New System.Drawing.Point(4, 89)
        Me.uxfltIngresoGasto.MargenPanelControles = 0
        Me.uxfltIngresoGasto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIngresoGasto.MiembroMostrar = Nothing
        Me.uxfltIngresoGasto.MiembroValor = Nothing
        Me.uxfltIngresoGasto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIngresoGasto.Name = "uxfltIngresoGasto"
        Me.uxfltIngresoGasto.NombreParametro = "@IngresoGasto"
        Me.uxfltIngresoGasto.ProcSelect = Nothing
        Me.uxfltIngresoGasto.SeleccionarSiempre = True
        Me.uxfltIngresoGasto.Size = New System.Drawing.Size(250, 24)
        Me.uxfltIngresoGasto.TabIndex = 3
        Me.uxfltIngresoGasto.UsarCustomTable = True
        '
        'uxfltTesoreria
        '
        Me.uxfltTesoreria.AutoCargarDatos = True
        Me.uxfltTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.CheckBox.AutoSize = True
        Me.uxfltTesoreria.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.CheckBox.Checked = True
        Me.uxfltTesoreria.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltTesoreria.CheckBox.Enabled = False
        Me.uxfltTesoreria.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTesoreria.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTesoreria.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltTesoreria.CheckBox.TabIndex = 0
        Me.uxfltTesoreria.CheckBox.Text = "Tesorería"
        Me.uxfltTesoreria.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTesoreria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTesoreria.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTesoreria.Location = New System.Drawing.Point(4, 41)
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
        Me.uxfltTesoreria.TabIndex = 1
        Me.uxfltTesoreria.UsarComboEscribe = True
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
        Me.uxfltFecha.DateCheckedDesde = False
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.None
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.None
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(4, 65)
        Me.uxfltFecha.MargenPanelControles = 0
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaHasta"
        Me.uxfltFecha.Size = New System.Drawing.Size(337, 24)
        Me.uxfltFecha.TabIndex = 2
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
        Me.uxfltSociedad.CheckBoxEnabled = False
        Me.uxfltSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltSociedad.GenerarCadenaFiltrado = False
        Me.uxfltSociedad.GenerarParametros = False
        Me.uxfltSociedad.Location = New System.Drawing.Point(4, 17)
        Me.uxfltSociedad.MargenPanelControles = 0
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = ""
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(443, 24)
        Me.uxfltSociedad.TabIndex = 0
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 90)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 8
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
        Me.uxToolStripDatos.Location = New System.Drawing.Point(193, 0)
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
        'uxToolStripMarcado
        '
        Me.uxToolStripMarcado.BackgroundImage = CType(resources.GetObject("uxToolStripMarcado.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripMarcado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripMarcado.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripMarcado.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripMarcado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonPunteoParcial, Me.uxToolStripButtonNoPunteoParcial, Me.uxToolStripButtonVerificado, Me.uxToolStripButtonNoVerificado, Me.ToolStripSeparator1})
        Me.uxToolStripMarcado.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripMarcado.Location = New System.Drawing.Point(375, 0)
        Me.uxToolStripMarcado.Name = "uxToolStripMarcado"
        Me.uxToolStripMarcado.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripMarcado.Size = New System.Drawing.Size(104, 27)
        Me.uxToolStripMarcado.TabIndex = 2
        Me.uxToolStripMarcado.Text = "Marcado Apuntes"
        '
        'uxToolStripButtonPunteoParcial
        '
        Me.uxToolStripButtonPunteoParcial.AutoSize = False
        Me.uxToolStripButtonPunteoParcial.AutoToolTip = False
        Me.uxToolStripButtonPunteoParcial.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonPunteoParcial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonPunteoParcial.Name = "uxToolStripButtonPunteoParcial"
        Me.uxToolStripButtonPunteoParcial.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonPunteoParcial.Text = "LibroLapiz16"
        Me.uxToolStripButtonPunteoParcial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonPunteoParcial.ToolTipText = "Punteo Parcial"
        '
        'uxToolStripButtonNoPunteoParcial
        '
        Me.uxToolStripButtonNoPunteoParcial.AutoSize = False
        Me.uxToolStripButtonNoPunteoParcial.AutoToolTip = False
        Me.uxToolStripButtonNoPunteoParcial.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNoPunteoParcial.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.uxToolStripButtonNoPunteoParcial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNoPunteoParcial.Name = "uxToolStripButtonNoPunteoParcial"
        Me.uxToolStripButtonNoPunteoParcial.Size = New System.Drawing.Size(23, 24)
        Me.uxToolStripButtonNoPunteoParcial.Text = "Libro16"
        Me.uxToolStripButtonNoPunteoParcial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonNoPunteoParcial.ToolTipText = "Quitar Punteo Parcial"
        '
        'uxToolStripButtonVerificado
        '
        Me.uxToolStripButtonVerificado.AutoSize = False
        Me.uxToolStripButtonVerificado.AutoToolTip = False
        Me.uxToolStripButtonVerificado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerificado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerificado.Name = "uxToolStripButtonVerificado"
        Me.uxToolStripButtonVerificado.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerificado.Text = "LibroOk16"
        Me.uxToolStripButtonVerificado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerificado.ToolTipText = "Verificado"
        '
        'uxToolStripButtonNoVerificado
        '
        Me.uxToolStripButtonNoVerificado.AutoSize = False
        Me.uxToolStripButtonNoVerificado.AutoToolTip = False
        Me.uxToolStripButtonNoVerificado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNoVerificado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNoVerificado.Name = "uxToolStripButtonNoVerificado"
        Me.uxToolStripButtonNoVerificado.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonNoVerificado.Text = "LibroCancel16"
        Me.uxToolStripButtonNoVerificado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonNoVerificado.ToolTipText = "Quitar Verificado"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 24)
        '
        'uxToolStripContabilidad
        '
        Me.uxToolStripContabilidad.BackgroundImage = CType(resources.GetObject("uxToolStripContabilidad.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripContabilidad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContabilidad.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContabilidad.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripContabilidad.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerAsiento, Me.uxToolStripButtonGenerarAsiento, Me.uxToolStripButtonEliminarAsiento})
        Me.uxToolStripContabilidad.Location = New System.Drawing.Point(479, 0)
        Me.uxToolStripContabilidad.Name = "uxToolStripContabilidad"
        Me.uxToolStripContabilidad.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContabilidad.Size = New System.Drawing.Size(74, 27)
        Me.uxToolStripContabilidad.TabIndex = 6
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
        'CuentasTesoreriaMovimientosForm
        '
        Me.Alto = 300
        Me.AltoGrid = 468
        Me.Ancho = 300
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
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.InformacionObservaciones.IconosLLamativos = False
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CuentasTesoreriaMovimientosForm"
        Me.NombreId = "@IdTransaccion"
        Me.NombreIdRegistro = "IdTransaccion"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_Transaccion_eliminar"
        Me.ProcInsert = ""
        Me.ProcSelect = "up_Transacciones_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "MonedasPequeñas16"
        Me.Text = "Movimientos de tesorería"
        Me.TipoPosicionInsercion = Recursos.Comun.ControlUX.TipoPosicionInsercionRegistros.Frente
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
        Me.GroupBox1.ResumeLayout(False)
        Me.uxgbxLeyenda.ResumeLayout(False)
        Me.uxgbxLeyenda.PerformLayout()
        CType(Me.uxPictureBoxVerificado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxComprobar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxPunteada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripMarcado.ResumeLayout(False)
        Me.uxToolStripMarcado.PerformLayout()
        Me.uxToolStripContabilidad.ResumeLayout(False)
        Me.uxToolStripContabilidad.PerformLayout()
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
    Friend WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltSociedad As FiltroComboSociedad
    Friend WithEvents uxfltTesoreria As Recursos.FiltroCombo
    Friend WithEvents uxgbxLeyenda As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblVerificado As System.Windows.Forms.Label
    Friend WithEvents uxlblPunteada As System.Windows.Forms.Label
    Friend WithEvents uxlblComprobar As System.Windows.Forms.Label
    Friend WithEvents uxPictureBoxComprobar As System.Windows.Forms.PictureBox
    Friend WithEvents uxPictureBoxVerificado As System.Windows.Forms.PictureBox
    Friend WithEvents uxPictureBoxPunteada As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblTotalIngresos As Recursos.LabelText
    Friend WithEvents uxlblTotalSaldo As Recursos.LabelText
    Friend WithEvents uxlblTotalGastos As Recursos.LabelText
    Friend WithEvents uxfltIngresoGasto As Recursos.FiltroCombo
    Friend WithEvents uxfltConcepto As Recursos.FiltroText
    Friend WithEvents uxfltFormaPago As Recursos.FiltroCombo
    Friend WithEvents uxfltTipo As Recursos.FiltroList
    Friend WithEvents uxfltDocumento As Recursos.FiltroText
    Friend WithEvents uxToolStripMarcado As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonPunteoParcial As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonNoPunteoParcial As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerificado As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonNoVerificado As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripContabilidad As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVerAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonGenerarAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminarAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltAno As Recursos.FiltroNumeric
    Friend WithEvents uxfltImporte As Recursos.FiltroNumeric
    Friend WithEvents uxColumnIdTransaccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPunteoParcial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVerificado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIngreso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnGasto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFormaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumFact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicioAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfltPropietario As Recursos.FiltroText
    Friend WithEvents uxfltMesTrimestre As Recursos.FiltroMesTrimestre
End Class
