Partial Class ContabilidadAsientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbxAsiento = New System.Windows.Forms.GroupBox
        Me.uxcmbProvisional = New Recursos.LabelCombo
        Me.uxcmbTipoDiario = New Recursos.LabelCombo
        Me.uxnudNumeroIntroduccion = New Recursos.LabelNumeric
        Me.uxnudNumeroAsiento = New Recursos.LabelNumeric
        Me.uxcmbEjercicio = New Recursos.LabelCombo
        Me.uxcmbSociedad = New General.LabelComboSociedad
        Me.uxpckFecha = New Recursos.LabelDate
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxLineas = New System.Windows.Forms.GroupBox
        Me.uxchkRecibirLineasDesde = New System.Windows.Forms.CheckBox
        Me.uxfndDescripcionLinea = New Recursos.LabelBuscar
        Me.uxfndCuentaContable = New Recursos.LabelBuscar
        Me.uxnudHaber = New Recursos.LabelNumeric
        Me.uxnudDebe = New Recursos.LabelNumeric
        Me.uxbtnAmpliarDescripcion = New System.Windows.Forms.Button
        Me.uxbtnRestablecerDatosLinea = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnModificar = New System.Windows.Forms.Button
        Me.uxfndContrapartida = New Recursos.LabelBuscar
        Me.uxbtnSubir = New System.Windows.Forms.Button
        Me.uxbtnBajar = New System.Windows.Forms.Button
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdAsientoLinea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCuentaContableContrapartida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoCuentaCotable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDebe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHaber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoCuentaCotableContrapartida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxErrorProviderDescuadre = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxgbxDescuadre = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.uxtxtHaber = New Recursos.LabelText
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxtxtDebe = New Recursos.LabelText
        Me.uxlblEuro = New System.Windows.Forms.Label
        Me.uxtxtDescuadre = New Recursos.LabelText
        Me.uxgbxInformacionAsiento = New System.Windows.Forms.GroupBox
        Me.uxlblInformacionAsiento = New System.Windows.Forms.Label
        Me.uxContextMenuStripRecibirLineasDesde = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.uxToolStripMenuItemPlantillas = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxAsiento.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxLineas.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderDescuadre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDescuadre.SuspendLayout()
        Me.uxgbxInformacionAsiento.SuspendLayout()
        Me.uxContextMenuStripRecibirLineasDesde.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 4
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbxAsiento
        '
        Me.uxgbxAsiento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxAsiento.Controls.Add(Me.uxcmbProvisional)
        Me.uxgbxAsiento.Controls.Add(Me.uxcmbTipoDiario)
        Me.uxgbxAsiento.Controls.Add(Me.uxnudNumeroIntroduccion)
        Me.uxgbxAsiento.Controls.Add(Me.uxnudNumeroAsiento)
        Me.uxgbxAsiento.Controls.Add(Me.uxcmbEjercicio)
        Me.uxgbxAsiento.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbxAsiento.Controls.Add(Me.uxpckFecha)
        Me.uxgbxAsiento.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbxAsiento.Location = New System.Drawing.Point(6, 2)
        Me.uxgbxAsiento.Name = "uxgbxAsiento"
        Me.uxgbxAsiento.Size = New System.Drawing.Size(1005, 67)
        Me.uxgbxAsiento.TabIndex = 0
        Me.uxgbxAsiento.TabStop = False
        Me.uxgbxAsiento.Text = "Datos del asiento"
        '
        'uxcmbProvisional
        '
        Me.uxcmbProvisional.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvisional.CargarConSiNo = True
        Me.uxcmbProvisional.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbProvisional.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbProvisional.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbProvisional.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbProvisional.Label.AutoSize = True
        Me.uxcmbProvisional.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvisional.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbProvisional.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbProvisional.Label.Name = "uxlblEtiqueta"
        Me.uxcmbProvisional.Label.Size = New System.Drawing.Size(58, 13)
        Me.uxcmbProvisional.Label.TabIndex = 0
        Me.uxcmbProvisional.Label.Text = "Provisional"
        Me.uxcmbProvisional.Location = New System.Drawing.Point(415, 14)
        Me.uxcmbProvisional.MargenPanelControles = -55
        Me.uxcmbProvisional.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbProvisional.MiembroMostrar = ""
        Me.uxcmbProvisional.MiembroValor = ""
        Me.uxcmbProvisional.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbProvisional.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Horizontal
        Me.uxcmbProvisional.Name = "uxcmbProvisional"
        Me.uxcmbProvisional.NombreCampo = "Provisional"
        Me.uxcmbProvisional.NombreParametro = "@Provisional"
        Me.uxcmbProvisional.ProcSelect = ""
        Me.uxcmbProvisional.SeleccionarSiempre = True
        Me.uxcmbProvisional.Size = New System.Drawing.Size(97, 24)
        Me.uxcmbProvisional.TabIndex = 4
        Me.uxcmbProvisional.UsarComboEscribe = True
        '
        'uxcmbTipoDiario
        '
        Me.uxcmbTipoDiario.AnadirElementoSinAsignar = True
        Me.uxcmbTipoDiario.AutoCargarDatos = True
        Me.uxcmbTipoDiario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDiario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoDiario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoDiario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoDiario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoDiario.Label.AutoSize = True
        Me.uxcmbTipoDiario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDiario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoDiario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoDiario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoDiario.Label.Size = New System.Drawing.Size(71, 13)
        Me.uxcmbTipoDiario.Label.TabIndex = 0
        Me.uxcmbTipoDiario.Label.Text = "Tipo de diario"
        Me.uxcmbTipoDiario.Location = New System.Drawing.Point(295, 38)
        Me.uxcmbTipoDiario.MargenPanelControles = -40
        Me.uxcmbTipoDiario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoDiario.MiembroMostrar = "TipoDiario"
        Me.uxcmbTipoDiario.MiembroValor = "IdTipoDiario"
        Me.uxcmbTipoDiario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoDiario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Horizontal
        Me.uxcmbTipoDiario.Name = "uxcmbTipoDiario"
        Me.uxcmbTipoDiario.NombreCampo = "IdTipoDiario"
        Me.uxcmbTipoDiario.NombreParametro = "@IdTipoDiario"
        Me.uxcmbTipoDiario.ProcSelect = "up_cb_TiposDiario_Select"
        Me.uxcmbTipoDiario.Size = New System.Drawing.Size(217, 24)
        Me.uxcmbTipoDiario.TabIndex = 3
        Me.uxcmbTipoDiario.UsarComboEscribe = True
        '
        'uxnudNumeroIntroduccion
        '
        Me.uxnudNumeroIntroduccion.AutoGuardar = False
        Me.uxnudNumeroIntroduccion.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroIntroduccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroIntroduccion.DecimalPlaces = 0
        Me.uxnudNumeroIntroduccion.Enabled = False
        Me.uxnudNumeroIntroduccion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudNumeroIntroduccion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudNumeroIntroduccion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroIntroduccion.Label.AutoSize = True
        Me.uxnudNumeroIntroduccion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroIntroduccion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudNumeroIntroduccion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroIntroduccion.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroIntroduccion.Label.Size = New System.Drawing.Size(54, 13)
        Me.uxnudNumeroIntroduccion.Label.TabIndex = 0
        Me.uxnudNumeroIntroduccion.Label.Text = "Nº introd."
        Me.uxnudNumeroIntroduccion.Location = New System.Drawing.Point(520, 38)
        Me.uxnudNumeroIntroduccion.MargenPanelControles = -55
        Me.uxnudNumeroIntroduccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroIntroduccion.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudNumeroIntroduccion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudNumeroIntroduccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroIntroduccion.Name = "uxnudNumeroIntroduccion"
        Me.uxnudNumeroIntroduccion.NombreCampo = "NumeroIntroduccion"
        Me.uxnudNumeroIntroduccion.NombreParametro = "@NumeroIntroduccion"
        Me.uxnudNumeroIntroduccion.Size = New System.Drawing.Size(116, 24)
        Me.uxnudNumeroIntroduccion.TabIndex = 6
        Me.uxnudNumeroIntroduccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroIntroduccion.ThousandsSeparator = False
        Me.uxnudNumeroIntroduccion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudNumeroAsiento
        '
        Me.uxnudNumeroAsiento.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroAsiento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroAsiento.DecimalPlaces = 0
        Me.uxnudNumeroAsiento.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudNumeroAsiento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudNumeroAsiento.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroAsiento.Label.AutoSize = True
        Me.uxnudNumeroAsiento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroAsiento.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudNumeroAsiento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroAsiento.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroAsiento.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxnudNumeroAsiento.Label.TabIndex = 0
        Me.uxnudNumeroAsiento.Label.Text = "Nº asiento"
        Me.uxnudNumeroAsiento.Location = New System.Drawing.Point(520, 14)
        Me.uxnudNumeroAsiento.MargenPanelControles = -55
        Me.uxnudNumeroAsiento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroAsiento.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudNumeroAsiento.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudNumeroAsiento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroAsiento.Name = "uxnudNumeroAsiento"
        Me.uxnudNumeroAsiento.NombreCampo = "Numero"
        Me.uxnudNumeroAsiento.NombreParametro = "@Numero"
        Me.uxnudNumeroAsiento.Size = New System.Drawing.Size(116, 24)
        Me.uxnudNumeroAsiento.TabIndex = 5
        Me.uxnudNumeroAsiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroAsiento.ThousandsSeparator = False
        Me.uxnudNumeroAsiento.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbEjercicio
        '
        Me.uxcmbEjercicio.AutoCargarDatos = True
        Me.uxcmbEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEjercicio.Label.AutoSize = True
        Me.uxcmbEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicio.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicio.Label.TabIndex = 0
        Me.uxcmbEjercicio.Label.Text = "Ejercicio"
        Me.uxcmbEjercicio.Location = New System.Drawing.Point(8, 38)
        Me.uxcmbEjercicio.MargenPanelControles = -60
        Me.uxcmbEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicio.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Horizontal
        Me.uxcmbEjercicio.Name = "uxcmbEjercicio"
        Me.uxcmbEjercicio.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicio.Size = New System.Drawing.Size(281, 24)
        Me.uxcmbEjercicio.TabIndex = 1
        Me.uxcmbEjercicio.UsarComboEscribe = True
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.AutoGuardar = False
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(8, 14)
        Me.uxcmbSociedad.MargenPanelControles = -60
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Horizontal
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(281, 24)
        Me.uxcmbSociedad.TabIndex = 0
        Me.uxcmbSociedad.UsarComboEscribe = True
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(295, 14)
        Me.uxpckFecha.MargenPanelControles = -75
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(114, 24)
        Me.uxpckFecha.TabIndex = 2
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(643, 14)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(344, 50)
        Me.uxtxtDescripcion.TabIndex = 7
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxtxtDescripcion.UtilizarCorrectorOrtografico = True
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxLineas
        '
        Me.uxgbxLineas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLineas.Controls.Add(Me.uxchkRecibirLineasDesde)
        Me.uxgbxLineas.Controls.Add(Me.uxfndDescripcionLinea)
        Me.uxgbxLineas.Controls.Add(Me.uxfndCuentaContable)
        Me.uxgbxLineas.Controls.Add(Me.uxnudHaber)
        Me.uxgbxLineas.Controls.Add(Me.uxnudDebe)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnAmpliarDescripcion)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnRestablecerDatosLinea)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnModificar)
        Me.uxgbxLineas.Controls.Add(Me.uxfndContrapartida)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnSubir)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnBajar)
        Me.uxgbxLineas.Controls.Add(Me.uxgrd)
        Me.uxgbxLineas.Location = New System.Drawing.Point(6, 70)
        Me.uxgbxLineas.Name = "uxgbxLineas"
        Me.uxgbxLineas.Size = New System.Drawing.Size(1005, 601)
        Me.uxgbxLineas.TabIndex = 1
        Me.uxgbxLineas.TabStop = False
        Me.uxgbxLineas.Text = "Líneas del asiento"
        '
        'uxchkRecibirLineasDesde
        '
        Me.uxchkRecibirLineasDesde.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkRecibirLineasDesde.AutoSize = True
        Me.uxchkRecibirLineasDesde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxchkRecibirLineasDesde.Location = New System.Drawing.Point(7, 23)
        Me.uxchkRecibirLineasDesde.Name = "uxchkRecibirLineasDesde"
        Me.uxchkRecibirLineasDesde.Size = New System.Drawing.Size(88, 23)
        Me.uxchkRecibirLineasDesde.TabIndex = 13
        Me.uxchkRecibirLineasDesde.Tag = "Anadir16"
        Me.uxchkRecibirLineasDesde.Text = "Recibir plantilla"
        Me.uxchkRecibirLineasDesde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkRecibirLineasDesde.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.uxchkRecibirLineasDesde.UseVisualStyleBackColor = True
        '
        'uxfndDescripcionLinea
        '
        Me.uxfndDescripcionLinea.AnchoListBox = 0
        Me.uxfndDescripcionLinea.AutoCubrir = False
        Me.uxfndDescripcionLinea.AutoGuardar = False
        Me.uxfndDescripcionLinea.BackColor = System.Drawing.Color.Transparent
        Me.uxfndDescripcionLinea.Buscador = True
        Me.uxfndDescripcionLinea.Caracteres = 2
        Me.uxfndDescripcionLinea.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlPulsarBuscar
        Me.uxfndDescripcionLinea.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndDescripcionLinea.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndDescripcionLinea.ControlEnlazado = Nothing
        Me.uxfndDescripcionLinea.DataTable = Nothing
        Me.uxfndDescripcionLinea.EscrituraLibre = True
        Me.uxfndDescripcionLinea.Estilo = Recursos.LabelBase.EstiloControl.Obligatorio
        Me.uxfndDescripcionLinea.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndDescripcionLinea.Label.AutoSize = True
        Me.uxfndDescripcionLinea.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndDescripcionLinea.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndDescripcionLinea.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndDescripcionLinea.Label.Name = "uxlblEtiqueta"
        Me.uxfndDescripcionLinea.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxfndDescripcionLinea.Label.TabIndex = 0
        Me.uxfndDescripcionLinea.Label.Text = "Concepto"
        Me.uxfndDescripcionLinea.Location = New System.Drawing.Point(488, 7)
        Me.uxfndDescripcionLinea.MargenPanelControles = -20
        Me.uxfndDescripcionLinea.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndDescripcionLinea.MiembroMostrar = "Concepto"
        Me.uxfndDescripcionLinea.MiembroValor = "IdAsientoConcepto"
        Me.uxfndDescripcionLinea.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndDescripcionLinea.Name = "uxfndDescripcionLinea"
        Me.uxfndDescripcionLinea.NombreCampo = ""
        Me.uxfndDescripcionLinea.NombreCampoMostrar = ""
        Me.uxfndDescripcionLinea.NombreParametro = ""
        Me.uxfndDescripcionLinea.NombreParametroFiltrado = "@Concepto"
        Me.uxfndDescripcionLinea.ProcSelect = "up_cb_AsientosConceptos_Select"
        Me.uxfndDescripcionLinea.Size = New System.Drawing.Size(307, 39)
        Me.uxfndDescripcionLinea.TabIndex = 3
        Me.uxfndDescripcionLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndDescripcionLinea.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndCuentaContable
        '
        Me.uxfndCuentaContable.AnchoListBox = 0
        Me.uxfndCuentaContable.AutoCubrir = False
        Me.uxfndCuentaContable.AutoGuardar = False
        Me.uxfndCuentaContable.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContable.Buscador = True
        Me.uxfndCuentaContable.Caracteres = 2
        Me.uxfndCuentaContable.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlPulsarBuscar
        Me.uxfndCuentaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCuentaContable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCuentaContable.ControlEnlazado = Nothing
        Me.uxfndCuentaContable.DataTable = Nothing
        Me.uxfndCuentaContable.Estilo = Recursos.LabelBase.EstiloControl.Obligatorio
        Me.uxfndCuentaContable.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndCuentaContable.Label.AutoSize = True
        Me.uxfndCuentaContable.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContable.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCuentaContable.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCuentaContable.Label.Name = "uxlblEtiqueta"
        Me.uxfndCuentaContable.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxfndCuentaContable.Label.TabIndex = 0
        Me.uxfndCuentaContable.Label.Text = "Cuenta contable"
        Me.uxfndCuentaContable.Location = New System.Drawing.Point(113, 7)
        Me.uxfndCuentaContable.MargenPanelControles = -20
        Me.uxfndCuentaContable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCuentaContable.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCuentaContable.MiembroValor = "IdCuentaContable"
        Me.uxfndCuentaContable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCuentaContable.Name = "uxfndCuentaContable"
        Me.uxfndCuentaContable.NombreCampo = "IdCuentaContablePrimera"
        Me.uxfndCuentaContable.NombreCampoMostrar = "CuentaContablePrimera"
        Me.uxfndCuentaContable.NombreParametro = "@IdCuentaContablePrimera"
        Me.uxfndCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"
        Me.uxfndCuentaContable.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCuentaContable.Size = New System.Drawing.Size(176, 39)
        Me.uxfndCuentaContable.TabIndex = 0
        Me.uxfndCuentaContable.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCuentaContable.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxnudHaber
        '
        Me.uxnudHaber.AutoCubrir = False
        Me.uxnudHaber.AutoGuardar = False
        Me.uxnudHaber.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHaber.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHaber.DecimalPlaces = 2
        Me.uxnudHaber.Estilo = Recursos.LabelBase.EstiloControl.Obligatorio
        Me.uxnudHaber.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudHaber.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHaber.Label.AutoSize = True
        Me.uxnudHaber.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHaber.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHaber.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHaber.Label.Name = "uxlblEtiqueta"
        Me.uxnudHaber.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxnudHaber.Label.TabIndex = 0
        Me.uxnudHaber.Label.Text = "Haber €"
        Me.uxnudHaber.Location = New System.Drawing.Point(388, 7)
        Me.uxnudHaber.MargenPanelControles = -50
        Me.uxnudHaber.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHaber.Maximum = New Decimal(New Integer() {1241513983, 370409800, 542101, 0})
        Me.uxnudHaber.Minimum = New Decimal(New Integer() {1241513983, 370409800, 542101, -2147483648})
        Me.uxnudHaber.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHaber.Name = "uxnudHaber"
        Me.uxnudHaber.NombreCampo = "Haber"
        Me.uxnudHaber.NombreParametro = "@Haber"
        Me.uxnudHaber.SeleccionarTodoEnFoco = True
        Me.uxnudHaber.Size = New System.Drawing.Size(98, 39)
        Me.uxnudHaber.TabIndex = 2
        Me.uxnudHaber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHaber.ThousandsSeparator = False
        Me.uxnudHaber.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudDebe
        '
        Me.uxnudDebe.AutoCubrir = False
        Me.uxnudDebe.AutoGuardar = False
        Me.uxnudDebe.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDebe.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudDebe.DecimalPlaces = 2
        Me.uxnudDebe.Estilo = Recursos.LabelBase.EstiloControl.Obligatorio
        Me.uxnudDebe.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudDebe.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudDebe.Label.AutoSize = True
        Me.uxnudDebe.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDebe.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudDebe.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudDebe.Label.Name = "uxlblEtiqueta"
        Me.uxnudDebe.Label.Size = New System.Drawing.Size(41, 13)
        Me.uxnudDebe.Label.TabIndex = 0
        Me.uxnudDebe.Label.Text = "Debe €"
        Me.uxnudDebe.Location = New System.Drawing.Point(289, 7)
        Me.uxnudDebe.MargenPanelControles = -20
        Me.uxnudDebe.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudDebe.Maximum = New Decimal(New Integer() {1241513983, 370409800, 542101, 0})
        Me.uxnudDebe.Minimum = New Decimal(New Integer() {1241513983, 370409800, 542101, -2147483648})
        Me.uxnudDebe.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudDebe.Name = "uxnudDebe"
        Me.uxnudDebe.NombreCampo = "Debe"
        Me.uxnudDebe.NombreParametro = "@Debe"
        Me.uxnudDebe.SeleccionarTodoEnFoco = True
        Me.uxnudDebe.Size = New System.Drawing.Size(98, 39)
        Me.uxnudDebe.TabIndex = 1
        Me.uxnudDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudDebe.ThousandsSeparator = False
        Me.uxnudDebe.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxbtnAmpliarDescripcion
        '
        Me.uxbtnAmpliarDescripcion.Location = New System.Drawing.Point(976, 119)
        Me.uxbtnAmpliarDescripcion.Name = "uxbtnAmpliarDescripcion"
        Me.uxbtnAmpliarDescripcion.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnAmpliarDescripcion.TabIndex = 8
        Me.uxbtnAmpliarDescripcion.TabStop = False
        Me.uxbtnAmpliarDescripcion.Tag = "Ampliar16"
        Me.uxbtnAmpliarDescripcion.UseVisualStyleBackColor = True
        Me.uxbtnAmpliarDescripcion.Visible = False
        '
        'uxbtnRestablecerDatosLinea
        '
        Me.uxbtnRestablecerDatosLinea.Location = New System.Drawing.Point(975, 148)
        Me.uxbtnRestablecerDatosLinea.Name = "uxbtnRestablecerDatosLinea"
        Me.uxbtnRestablecerDatosLinea.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnRestablecerDatosLinea.TabIndex = 9
        Me.uxbtnRestablecerDatosLinea.TabStop = False
        Me.uxbtnRestablecerDatosLinea.Tag = "CheckNo16"
        Me.uxbtnRestablecerDatosLinea.UseVisualStyleBackColor = True
        Me.uxbtnRestablecerDatosLinea.Visible = False
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(968, 70)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 7
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(968, 12)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 5
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(968, 41)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificar.TabIndex = 6
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxfndContrapartida
        '
        Me.uxfndContrapartida.AnchoListBox = 0
        Me.uxfndContrapartida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndContrapartida.AutoCubrir = False
        Me.uxfndContrapartida.AutoGuardar = False
        Me.uxfndContrapartida.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContrapartida.Buscador = True
        Me.uxfndContrapartida.Caracteres = 2
        Me.uxfndContrapartida.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlPulsarBuscar
        Me.uxfndContrapartida.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndContrapartida.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndContrapartida.ControlEnlazado = Nothing
        Me.uxfndContrapartida.DataTable = Nothing
        Me.uxfndContrapartida.Estilo = Recursos.LabelBase.EstiloControl.Obligatorio
        Me.uxfndContrapartida.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndContrapartida.Label.AutoSize = True
        Me.uxfndContrapartida.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContrapartida.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndContrapartida.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndContrapartida.Label.Name = "uxlblEtiqueta"
        Me.uxfndContrapartida.Label.Size = New System.Drawing.Size(70, 13)
        Me.uxfndContrapartida.Label.TabIndex = 0
        Me.uxfndContrapartida.Label.Text = "Contrapartida"
        Me.uxfndContrapartida.Location = New System.Drawing.Point(795, 7)
        Me.uxfndContrapartida.MargenPanelControles = -20
        Me.uxfndContrapartida.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndContrapartida.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndContrapartida.MiembroValor = "IdCuentaContable"
        Me.uxfndContrapartida.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndContrapartida.Name = "uxfndContrapartida"
        Me.uxfndContrapartida.NombreCampo = "IdCuentaContablePrimera"
        Me.uxfndContrapartida.NombreCampoMostrar = "CuentaContablePrimera"
        Me.uxfndContrapartida.NombreParametro = "@IdCuentaContablePrimera"
        Me.uxfndContrapartida.NombreParametroFiltrado = "@CodigoCuentaInicio"
        Me.uxfndContrapartida.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndContrapartida.Size = New System.Drawing.Size(167, 39)
        Me.uxfndContrapartida.TabIndex = 4
        Me.uxfndContrapartida.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndContrapartida.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnSubir
        '
        Me.uxbtnSubir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSubir.Location = New System.Drawing.Point(972, 224)
        Me.uxbtnSubir.Name = "uxbtnSubir"
        Me.uxbtnSubir.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnSubir.TabIndex = 10
        Me.uxbtnSubir.TabStop = False
        Me.uxbtnSubir.Tag = "Subir16"
        Me.uxbtnSubir.UseVisualStyleBackColor = True
        '
        'uxbtnBajar
        '
        Me.uxbtnBajar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBajar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnBajar.Location = New System.Drawing.Point(972, 253)
        Me.uxbtnBajar.Name = "uxbtnBajar"
        Me.uxbtnBajar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnBajar.TabIndex = 11
        Me.uxbtnBajar.TabStop = False
        Me.uxbtnBajar.Tag = "Bajar16"
        Me.uxbtnBajar.UseVisualStyleBackColor = True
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAsientoLinea, Me.uxColumnIdAsiento, Me.uxColumnIdCuentaContable, Me.uxColumnIdCuentaContableContrapartida, Me.uxColumnNumeroOrden, Me.uxColumnCodigoCuentaCotable, Me.uxColumnDebe, Me.uxColumnHaber, Me.uxColumnDescripcion, Me.uxColumnCodigoCuentaCotableContrapartida})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(8, 49)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.Size = New System.Drawing.Size(954, 543)
        Me.uxgrd.TabIndex = 12
        '
        'uxColumnIdAsientoLinea
        '
        Me.uxColumnIdAsientoLinea.DataPropertyName = "IdAsientoLinea"
        Me.uxColumnIdAsientoLinea.HeaderText = "IdAsientoLinea"
        Me.uxColumnIdAsientoLinea.Name = "uxColumnIdAsientoLinea"
        Me.uxColumnIdAsientoLinea.Visible = False
        '
        'uxColumnIdAsiento
        '
        Me.uxColumnIdAsiento.DataPropertyName = "IdAsiento"
        Me.uxColumnIdAsiento.HeaderText = "IdAsiento"
        Me.uxColumnIdAsiento.Name = "uxColumnIdAsiento"
        Me.uxColumnIdAsiento.Visible = False
        '
        'uxColumnIdCuentaContable
        '
        Me.uxColumnIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.Name = "uxColumnIdCuentaContable"
        Me.uxColumnIdCuentaContable.Visible = False
        '
        'uxColumnIdCuentaContableContrapartida
        '
        Me.uxColumnIdCuentaContableContrapartida.DataPropertyName = "IdCuentaContableContrapartida"
        Me.uxColumnIdCuentaContableContrapartida.HeaderText = "IdCuentaContableContrapartida"
        Me.uxColumnIdCuentaContableContrapartida.Name = "uxColumnIdCuentaContableContrapartida"
        Me.uxColumnIdCuentaContableContrapartida.Visible = False
        '
        'uxColumnNumeroOrden
        '
        Me.uxColumnNumeroOrden.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroOrden.DataPropertyName = "NumeroOrden"
        Me.uxColumnNumeroOrden.HeaderText = "Apunte"
        Me.uxColumnNumeroOrden.Name = "uxColumnNumeroOrden"
        Me.uxColumnNumeroOrden.ReadOnly = True
        Me.uxColumnNumeroOrden.Width = 60
        '
        'uxColumnCodigoCuentaCotable
        '
        Me.uxColumnCodigoCuentaCotable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoCuentaCotable.DataPropertyName = "CodigoNombreCuentaCotable"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.uxColumnCodigoCuentaCotable.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnCodigoCuentaCotable.HeaderText = "Cuenta contable"
        Me.uxColumnCodigoCuentaCotable.Name = "uxColumnCodigoCuentaCotable"
        Me.uxColumnCodigoCuentaCotable.ReadOnly = True
        Me.uxColumnCodigoCuentaCotable.Width = 175
        '
        'uxColumnDebe
        '
        Me.uxColumnDebe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDebe.DataPropertyName = "Debe"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.uxColumnDebe.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnDebe.HeaderText = "Debe €"
        Me.uxColumnDebe.Name = "uxColumnDebe"
        '
        'uxColumnHaber
        '
        Me.uxColumnHaber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHaber.DataPropertyName = "Haber"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.uxColumnHaber.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnHaber.HeaderText = "Haber €"
        Me.uxColumnHaber.Name = "uxColumnHaber"
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Concepto"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.Width = 310
        '
        'uxColumnCodigoCuentaCotableContrapartida
        '
        Me.uxColumnCodigoCuentaCotableContrapartida.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoCuentaCotableContrapartida.DataPropertyName = "CodigoNombreCuentaCotableContrapartida"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnCodigoCuentaCotableContrapartida.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnCodigoCuentaCotableContrapartida.HeaderText = "Contrapartida"
        Me.uxColumnCodigoCuentaCotableContrapartida.Name = "uxColumnCodigoCuentaCotableContrapartida"
        Me.uxColumnCodigoCuentaCotableContrapartida.ReadOnly = True
        Me.uxColumnCodigoCuentaCotableContrapartida.Width = 175
        '
        'uxErrorProviderDescuadre
        '
        Me.uxErrorProviderDescuadre.BlinkRate = 200
        Me.uxErrorProviderDescuadre.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.uxErrorProviderDescuadre.ContainerControl = Me
        '
        'uxgbxDescuadre
        '
        Me.uxgbxDescuadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDescuadre.Controls.Add(Me.Label2)
        Me.uxgbxDescuadre.Controls.Add(Me.uxtxtHaber)
        Me.uxgbxDescuadre.Controls.Add(Me.Label1)
        Me.uxgbxDescuadre.Controls.Add(Me.uxtxtDebe)
        Me.uxgbxDescuadre.Controls.Add(Me.uxlblEuro)
        Me.uxgbxDescuadre.Controls.Add(Me.uxtxtDescuadre)
        Me.uxgbxDescuadre.Location = New System.Drawing.Point(6, 671)
        Me.uxgbxDescuadre.Name = "uxgbxDescuadre"
        Me.uxgbxDescuadre.Size = New System.Drawing.Size(592, 45)
        Me.uxgbxDescuadre.TabIndex = 2
        Me.uxgbxDescuadre.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(361, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "€"
        '
        'uxtxtHaber
        '
        Me.uxtxtHaber.AutoCubrir = False
        Me.uxtxtHaber.AutoGuardar = False
        Me.uxtxtHaber.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHaber.Bloqueado = True
        Me.uxtxtHaber.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtHaber.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtHaber.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtHaber.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtHaber.Formato = Nothing
        Me.uxtxtHaber.ForzarCero = True
        Me.uxtxtHaber.Label.AutoSize = True
        Me.uxtxtHaber.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHaber.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtHaber.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtHaber.Label.Name = "uxlblEtiqueta"
        Me.uxtxtHaber.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxtxtHaber.Label.TabIndex = 0
        Me.uxtxtHaber.Label.Text = "Haber"
        Me.uxtxtHaber.Location = New System.Drawing.Point(192, 17)
        Me.uxtxtHaber.MargenPanelControles = -70
        Me.uxtxtHaber.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtHaber.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtHaber.Name = "uxtxtHaber"
        Me.uxtxtHaber.NombreCampo = Nothing
        Me.uxtxtHaber.NombreParametro = Nothing
        Me.uxtxtHaber.Size = New System.Drawing.Size(168, 24)
        Me.uxtxtHaber.TabIndex = 2
        Me.uxtxtHaber.TabStop = False
        Me.uxtxtHaber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtHaber.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Divisa
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(176, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "€"
        '
        'uxtxtDebe
        '
        Me.uxtxtDebe.AutoCubrir = False
        Me.uxtxtDebe.AutoGuardar = False
        Me.uxtxtDebe.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDebe.Bloqueado = True
        Me.uxtxtDebe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDebe.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDebe.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDebe.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDebe.Formato = Nothing
        Me.uxtxtDebe.ForzarCero = True
        Me.uxtxtDebe.Label.AutoSize = True
        Me.uxtxtDebe.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDebe.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDebe.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDebe.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDebe.Label.Size = New System.Drawing.Size(32, 13)
        Me.uxtxtDebe.Label.TabIndex = 0
        Me.uxtxtDebe.Label.Text = "Debe"
        Me.uxtxtDebe.Location = New System.Drawing.Point(7, 17)
        Me.uxtxtDebe.MargenPanelControles = -70
        Me.uxtxtDebe.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDebe.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDebe.Name = "uxtxtDebe"
        Me.uxtxtDebe.NombreCampo = Nothing
        Me.uxtxtDebe.NombreParametro = Nothing
        Me.uxtxtDebe.Size = New System.Drawing.Size(168, 24)
        Me.uxtxtDebe.TabIndex = 0
        Me.uxtxtDebe.TabStop = False
        Me.uxtxtDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtDebe.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Divisa
        '
        'uxlblEuro
        '
        Me.uxlblEuro.AutoSize = True
        Me.uxlblEuro.Location = New System.Drawing.Point(564, 23)
        Me.uxlblEuro.Name = "uxlblEuro"
        Me.uxlblEuro.Size = New System.Drawing.Size(13, 13)
        Me.uxlblEuro.TabIndex = 5
        Me.uxlblEuro.Text = "€"
        '
        'uxtxtDescuadre
        '
        Me.uxtxtDescuadre.AutoCubrir = False
        Me.uxtxtDescuadre.AutoGuardar = False
        Me.uxtxtDescuadre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescuadre.Bloqueado = True
        Me.uxtxtDescuadre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescuadre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescuadre.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescuadre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescuadre.Formato = Nothing
        Me.uxtxtDescuadre.ForzarCero = True
        Me.uxtxtDescuadre.Label.AutoSize = True
        Me.uxtxtDescuadre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescuadre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescuadre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescuadre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescuadre.Label.Size = New System.Drawing.Size(58, 13)
        Me.uxtxtDescuadre.Label.TabIndex = 0
        Me.uxtxtDescuadre.Label.Text = "Descuadre"
        Me.uxtxtDescuadre.Location = New System.Drawing.Point(380, 17)
        Me.uxtxtDescuadre.MargenPanelControles = -45
        Me.uxtxtDescuadre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescuadre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescuadre.Name = "uxtxtDescuadre"
        Me.uxtxtDescuadre.NombreCampo = Nothing
        Me.uxtxtDescuadre.NombreParametro = Nothing
        Me.uxtxtDescuadre.Size = New System.Drawing.Size(182, 24)
        Me.uxtxtDescuadre.TabIndex = 4
        Me.uxtxtDescuadre.TabStop = False
        Me.uxtxtDescuadre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtDescuadre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Divisa
        '
        'uxgbxInformacionAsiento
        '
        Me.uxgbxInformacionAsiento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxInformacionAsiento.Controls.Add(Me.uxlblInformacionAsiento)
        Me.uxgbxInformacionAsiento.Location = New System.Drawing.Point(604, 671)
        Me.uxgbxInformacionAsiento.Name = "uxgbxInformacionAsiento"
        Me.uxgbxInformacionAsiento.Size = New System.Drawing.Size(274, 45)
        Me.uxgbxInformacionAsiento.TabIndex = 3
        Me.uxgbxInformacionAsiento.TabStop = False
        '
        'uxlblInformacionAsiento
        '
        Me.uxlblInformacionAsiento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblInformacionAsiento.Location = New System.Drawing.Point(10, 11)
        Me.uxlblInformacionAsiento.Name = "uxlblInformacionAsiento"
        Me.uxlblInformacionAsiento.Size = New System.Drawing.Size(255, 30)
        Me.uxlblInformacionAsiento.TabIndex = 0
        Me.uxlblInformacionAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uxContextMenuStripRecibirLineasDesde
        '
        Me.uxContextMenuStripRecibirLineasDesde.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripMenuItemPlantillas})
        Me.uxContextMenuStripRecibirLineasDesde.Name = "ContextMenuStrip1"
        Me.uxContextMenuStripRecibirLineasDesde.Size = New System.Drawing.Size(122, 26)
        '
        'uxToolStripMenuItemPlantillas
        '
        Me.uxToolStripMenuItemPlantillas.Name = "uxToolStripMenuItemPlantillas"
        Me.uxToolStripMenuItemPlantillas.Size = New System.Drawing.Size(121, 22)
        Me.uxToolStripMenuItemPlantillas.Tag = "Manual16"
        Me.uxToolStripMenuItemPlantillas.Text = "Plantillas"
        Me.uxToolStripMenuItemPlantillas.ToolTipText = "Tareas"
        '
        'ContabilidadAsientosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ComprobarBloqueoRegistros = True
        Me.Controls.Add(Me.uxgbxInformacionAsiento)
        Me.Controls.Add(Me.uxgbxDescuadre)
        Me.Controls.Add(Me.uxgbxLineas)
        Me.Controls.Add(Me.uxgbxAsiento)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelComboIdSociedadBloqueo = Me.uxcmbSociedad
        Me.LabelDateFechaBloqueo = Me.uxpckFecha
        Me.MinimumSize = New System.Drawing.Size(750, 280)
        Me.Name = "ContabilidadAsientosModiForm"
        Me.NombreId = "@IdAsiento"
        Me.NombreIdRegistro = "IdAsiento"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_cb_Asientos_Insert"
        Me.ProcSelect = "up_cb_Asientos_Select"
        Me.ProcUpdate = "up_cb_Asientos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Agenda16"
        Me.Text = "Añadir / modificar asiento"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxAsiento.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxLineas.ResumeLayout(False)
        Me.uxgbxLineas.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderDescuadre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDescuadre.ResumeLayout(False)
        Me.uxgbxDescuadre.PerformLayout()
        Me.uxgbxInformacionAsiento.ResumeLayout(False)
        Me.uxContextMenuStripRecibirLineasDesde.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
