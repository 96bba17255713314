<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadAnaliticaAsientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxnudNumeroIntroduccion = New Recursos.LabelNumeric()
        Me.uxcmbAsientoLinea = New Recursos.LabelCombo()
        Me.uxfndAsiento = New Recursos.LabelBuscar()
        Me.uxnudNumeroAsiento = New Recursos.LabelNumeric()
        Me.uxcmbEjercicio = New Recursos.LabelCombo()
        Me.uxcmbSociedad = New General.LabelComboSociedad()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxLineas = New System.Windows.Forms.GroupBox()
        Me.uxtxtConcepto = New Recursos.LabelText()
        Me.uxfndCuentaContableAnalitica = New Recursos.LabelBuscar()
        Me.uxnudHaber = New Recursos.LabelNumeric()
        Me.uxnudDebe = New Recursos.LabelNumeric()
        Me.uxbtnAmpliarDescripcion = New System.Windows.Forms.Button()
        Me.uxbtnRestablecerDatosLinea = New System.Windows.Forms.Button()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxbtnAñadir = New System.Windows.Forms.Button()
        Me.uxbtnModificar = New System.Windows.Forms.Button()
        Me.uxbtnSubir = New System.Windows.Forms.Button()
        Me.uxbtnBajar = New System.Windows.Forms.Button()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdAsientoAnaliticaLinea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdAsientoAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCuentaContableAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCuentaCotableAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDebe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHaber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxgbxTotales = New System.Windows.Forms.GroupBox()
        Me.uxlblEuro2 = New System.Windows.Forms.Label()
        Me.uxtxtHaber = New Recursos.LabelText()
        Me.uxlblEuro1 = New System.Windows.Forms.Label()
        Me.uxtxtDebe = New Recursos.LabelText()
        Me.uxgbxDescuadres = New System.Windows.Forms.GroupBox()
        Me.uxlblEuro4 = New System.Windows.Forms.Label()
        Me.uxtxtDescuadreHaber = New Recursos.LabelText()
        Me.uxlblEuro3 = New System.Windows.Forms.Label()
        Me.uxtxtDescuadreDebe = New Recursos.LabelText()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxLineas.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxTotales.SuspendLayout()
        Me.uxgbxDescuadres.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 672)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 672)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxnudNumeroIntroduccion)
        Me.uxgbx.Controls.Add(Me.uxcmbAsientoLinea)
        Me.uxgbx.Controls.Add(Me.uxfndAsiento)
        Me.uxgbx.Controls.Add(Me.uxnudNumeroAsiento)
        Me.uxgbx.Controls.Add(Me.uxcmbEjercicio)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 97)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del asiento"
        '
        'uxnudNumeroIntroduccion
        '
        Me.uxnudNumeroIntroduccion.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroIntroduccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroIntroduccion.DecimalPlaces = 0
        Me.uxnudNumeroIntroduccion.Enabled = False
        Me.uxnudNumeroIntroduccion.Estilo = Recursos.LabelBase.EstiloControl.Valor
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
        Me.uxnudNumeroIntroduccion.Location = New System.Drawing.Point(494, 41)
        Me.uxnudNumeroIntroduccion.MargenPanelControles = -55
        Me.uxnudNumeroIntroduccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroIntroduccion.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudNumeroIntroduccion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudNumeroIntroduccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroIntroduccion.Name = "uxnudNumeroIntroduccion"
        Me.uxnudNumeroIntroduccion.NombreCampo = "NumeroIntroduccion"
        Me.uxnudNumeroIntroduccion.NombreParametro = "@NumeroIntroduccion"
        Me.uxnudNumeroIntroduccion.Size = New System.Drawing.Size(118, 24)
        Me.uxnudNumeroIntroduccion.TabIndex = 14
        Me.uxnudNumeroIntroduccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroIntroduccion.ThousandsSeparator = False
        Me.uxnudNumeroIntroduccion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbAsientoLinea
        '
        Me.uxcmbAsientoLinea.AutoCubrir = False
        Me.uxcmbAsientoLinea.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsientoLinea.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsientoLinea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbAsientoLinea.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbAsientoLinea.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsientoLinea.Label.AutoSize = True
        Me.uxcmbAsientoLinea.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsientoLinea.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsientoLinea.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsientoLinea.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsientoLinea.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxcmbAsientoLinea.Label.TabIndex = 0
        Me.uxcmbAsientoLinea.Label.Text = "Apunte"
        Me.uxcmbAsientoLinea.Location = New System.Drawing.Point(494, 67)
        Me.uxcmbAsientoLinea.MargenPanelControles = -70
        Me.uxcmbAsientoLinea.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsientoLinea.MiembroMostrar = "CodigoNombreCuentaCotable"
        Me.uxcmbAsientoLinea.MiembroValor = "IdAsientoLinea"
        Me.uxcmbAsientoLinea.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsientoLinea.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbAsientoLinea.Name = "uxcmbAsientoLinea"
        Me.uxcmbAsientoLinea.NombreCampo = "IdAsientoLinea"
        Me.uxcmbAsientoLinea.NombreParametro = "@IdAsientoLinea"
        Me.uxcmbAsientoLinea.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdAsiento", System.Data.SqlDbType.Int))
        Me.uxcmbAsientoLinea.ProcSelect = "up_cb_AsientosLineas_Select"
        Me.uxcmbAsientoLinea.SeleccionarSiempre = True
        Me.uxcmbAsientoLinea.Size = New System.Drawing.Size(493, 24)
        Me.uxcmbAsientoLinea.TabIndex = 13
        Me.uxcmbAsientoLinea.UsarComboEscribe = True
        '
        'uxfndAsiento
        '
        Me.uxfndAsiento.AutoCubrir = False
        Me.uxfndAsiento.AutoGuardar = False
        Me.uxfndAsiento.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAsiento.Buscador = True
        Me.uxfndAsiento.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.LazyLoading
        Me.uxfndAsiento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndAsiento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndAsiento.ControlEnlazado = Nothing
        Me.uxfndAsiento.DataTable = Nothing
        Me.uxfndAsiento.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxfndAsiento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndAsiento.Label.AutoSize = True
        Me.uxfndAsiento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAsiento.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndAsiento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndAsiento.Label.Name = "uxlblEtiqueta"
        Me.uxfndAsiento.Label.Size = New System.Drawing.Size(91, 13)
        Me.uxfndAsiento.Label.TabIndex = 0
        Me.uxfndAsiento.Label.Text = "Asiento financiero"
        Me.uxfndAsiento.Location = New System.Drawing.Point(8, 65)
        Me.uxfndAsiento.MargenPanelControles = -20
        Me.uxfndAsiento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndAsiento.MiembroMostrar = "Descripcion"
        Me.uxfndAsiento.MiembroValor = "IdAsiento"
        Me.uxfndAsiento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndAsiento.Name = "uxfndAsiento"
        Me.uxfndAsiento.NombreCampo = "IdAsiento"
        Me.uxfndAsiento.NombreCampoMostrar = "DescripcionAsiento"
        Me.uxfndAsiento.NombreParametro = "@IdAsiento"
        Me.uxfndAsiento.NombreParametroFiltrado = "@Descripcion"
        Me.uxfndAsiento.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEjercicio", System.Data.SqlDbType.Int))
        Me.uxfndAsiento.ProcSelect = "up_cb_Asientos_Select"
        Me.uxfndAsiento.Size = New System.Drawing.Size(481, 24)
        Me.uxfndAsiento.TabIndex = 12
        Me.uxfndAsiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndAsiento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaDeCaracteres
        '
        'uxnudNumeroAsiento
        '
        Me.uxnudNumeroAsiento.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroAsiento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroAsiento.DecimalPlaces = 0
        Me.uxnudNumeroAsiento.Estilo = Recursos.LabelBase.EstiloControl.Valor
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
        Me.uxnudNumeroAsiento.Location = New System.Drawing.Point(494, 17)
        Me.uxnudNumeroAsiento.MargenPanelControles = -55
        Me.uxnudNumeroAsiento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroAsiento.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudNumeroAsiento.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudNumeroAsiento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroAsiento.Name = "uxnudNumeroAsiento"
        Me.uxnudNumeroAsiento.NombreCampo = "Numero"
        Me.uxnudNumeroAsiento.NombreParametro = "@Numero"
        Me.uxnudNumeroAsiento.Size = New System.Drawing.Size(118, 24)
        Me.uxnudNumeroAsiento.TabIndex = 7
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
        Me.uxcmbEjercicio.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEjercicio.Label.AutoSize = True
        Me.uxcmbEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicio.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicio.Label.TabIndex = 0
        Me.uxcmbEjercicio.Label.Text = "Ejercicio"
        Me.uxcmbEjercicio.Location = New System.Drawing.Point(8, 41)
        Me.uxcmbEjercicio.MargenPanelControles = -60
        Me.uxcmbEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicio.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbEjercicio.Name = "uxcmbEjercicio"
        Me.uxcmbEjercicio.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int))
        Me.uxcmbEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicio.Size = New System.Drawing.Size(370, 24)
        Me.uxcmbEjercicio.TabIndex = 8
        Me.uxcmbEjercicio.UsarComboEscribe = True
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.AutoGuardar = False
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(8, 17)
        Me.uxcmbSociedad.MargenPanelControles = -60
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(481, 24)
        Me.uxcmbSociedad.TabIndex = 6
        Me.uxcmbSociedad.UsarComboEscribe = True
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Actualidad
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Valor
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
        Me.uxpckFecha.Location = New System.Drawing.Point(378, 41)
        Me.uxpckFecha.MargenPanelControles = -75
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(111, 24)
        Me.uxpckFecha.TabIndex = 9
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Valor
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
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(617, 17)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(370, 50)
        Me.uxtxtDescripcion.TabIndex = 11
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaDeCaracteres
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 308)
        '
        'uxgbxLineas
        '
        Me.uxgbxLineas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLineas.Controls.Add(Me.uxtxtConcepto)
        Me.uxgbxLineas.Controls.Add(Me.uxfndCuentaContableAnalitica)
        Me.uxgbxLineas.Controls.Add(Me.uxnudHaber)
        Me.uxgbxLineas.Controls.Add(Me.uxnudDebe)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnAmpliarDescripcion)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnRestablecerDatosLinea)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnModificar)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnSubir)
        Me.uxgbxLineas.Controls.Add(Me.uxbtnBajar)
        Me.uxgbxLineas.Controls.Add(Me.uxgrd)
        Me.uxgbxLineas.Location = New System.Drawing.Point(6, 109)
        Me.uxgbxLineas.Name = "uxgbxLineas"
        Me.uxgbxLineas.Size = New System.Drawing.Size(1005, 557)
        Me.uxgbxLineas.TabIndex = 3
        Me.uxgbxLineas.TabStop = False
        Me.uxgbxLineas.Text = "Líneas del asiento"
        '
        'uxtxtConcepto
        '
        Me.uxtxtConcepto.AutoCubrir = False
        Me.uxtxtConcepto.AutoGuardar = False
        Me.uxtxtConcepto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtConcepto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtConcepto.Estilo = Recursos.LabelBase.EstiloControl.Tabla
        Me.uxtxtConcepto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtConcepto.Formato = Nothing
        Me.uxtxtConcepto.Label.AutoSize = True
        Me.uxtxtConcepto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtConcepto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtConcepto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtConcepto.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtConcepto.Label.TabIndex = 0
        Me.uxtxtConcepto.Label.Text = "Concepto"
        Me.uxtxtConcepto.Location = New System.Drawing.Point(531, 17)
        Me.uxtxtConcepto.MargenPanelControles = 0
        Me.uxtxtConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtConcepto.Name = "uxtxtConcepto"
        Me.uxtxtConcepto.NombreCampo = Nothing
        Me.uxtxtConcepto.NombreParametro = Nothing
        Me.uxtxtConcepto.Size = New System.Drawing.Size(431, 39)
        Me.uxtxtConcepto.TabIndex = 13
        Me.uxtxtConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtConcepto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaDeCaracteres
        '
        'uxfndCuentaContableAnalitica
        '
        Me.uxfndCuentaContableAnalitica.AutoCubrir = False
        Me.uxfndCuentaContableAnalitica.AutoGuardar = False
        Me.uxfndCuentaContableAnalitica.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContableAnalitica.Buscador = True
        Me.uxfndCuentaContableAnalitica.Caracteres = 2
        Me.uxfndCuentaContableAnalitica.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.LazyLoading
        Me.uxfndCuentaContableAnalitica.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCuentaContableAnalitica.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCuentaContableAnalitica.ControlEnlazado = Nothing
        Me.uxfndCuentaContableAnalitica.DataTable = Nothing
        Me.uxfndCuentaContableAnalitica.Estilo = Recursos.LabelBase.EstiloControl.Tabla
        Me.uxfndCuentaContableAnalitica.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndCuentaContableAnalitica.Label.AutoSize = True
        Me.uxfndCuentaContableAnalitica.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContableAnalitica.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCuentaContableAnalitica.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCuentaContableAnalitica.Label.Name = "uxlblEtiqueta"
        Me.uxfndCuentaContableAnalitica.Label.Size = New System.Drawing.Size(129, 13)
        Me.uxfndCuentaContableAnalitica.Label.TabIndex = 0
        Me.uxfndCuentaContableAnalitica.Label.Text = "Cuenta contable analítica"
        Me.uxfndCuentaContableAnalitica.Location = New System.Drawing.Point(6, 17)
        Me.uxfndCuentaContableAnalitica.MargenPanelControles = -20
        Me.uxfndCuentaContableAnalitica.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCuentaContableAnalitica.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCuentaContableAnalitica.MiembroValor = "IdCuentaContableAnalitica"
        Me.uxfndCuentaContableAnalitica.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCuentaContableAnalitica.Name = "uxfndCuentaContableAnalitica"
        Me.uxfndCuentaContableAnalitica.NombreCampo = ""
        Me.uxfndCuentaContableAnalitica.NombreCampoMostrar = ""
        Me.uxfndCuentaContableAnalitica.NombreParametro = ""
        Me.uxfndCuentaContableAnalitica.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCuentaContableAnalitica.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEjercicio", System.Data.SqlDbType.Int))
        Me.uxfndCuentaContableAnalitica.ProcSelect = "up_cb_CuentasContablesAnalitica_Select"
        Me.uxfndCuentaContableAnalitica.Size = New System.Drawing.Size(326, 39)
        Me.uxfndCuentaContableAnalitica.TabIndex = 0
        Me.uxfndCuentaContableAnalitica.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCuentaContableAnalitica.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaDeCaracteres
        '
        'uxnudHaber
        '
        Me.uxnudHaber.AutoCubrir = False
        Me.uxnudHaber.AutoGuardar = False
        Me.uxnudHaber.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHaber.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHaber.DecimalPlaces = 2
        Me.uxnudHaber.Estilo = Recursos.LabelBase.EstiloControl.Tabla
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
        Me.uxnudHaber.Location = New System.Drawing.Point(433, 17)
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
        Me.uxnudDebe.Estilo = Recursos.LabelBase.EstiloControl.Tabla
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
        Me.uxnudDebe.Location = New System.Drawing.Point(334, 17)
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
        Me.uxbtnAmpliarDescripcion.Location = New System.Drawing.Point(972, 119)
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
        Me.uxbtnRestablecerDatosLinea.Location = New System.Drawing.Point(972, 148)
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAsientoAnaliticaLinea, Me.uxColumnIdAsientoAnalitica, Me.uxColumnIdCuentaContableAnalitica, Me.uxColumnNumOrden, Me.uxColumnCuentaCotableAnalitica, Me.uxColumnDebe, Me.uxColumnHaber, Me.uxColumnDescripcion})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(8, 59)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.Size = New System.Drawing.Size(954, 489)
        Me.uxgrd.TabIndex = 12
        '
        'uxColumnIdAsientoAnaliticaLinea
        '
        Me.uxColumnIdAsientoAnaliticaLinea.DataPropertyName = "IdAsientoAnaliticaLinea"
        Me.uxColumnIdAsientoAnaliticaLinea.HeaderText = "IdAsientoAnaliticaLinea"
        Me.uxColumnIdAsientoAnaliticaLinea.Name = "uxColumnIdAsientoAnaliticaLinea"
        Me.uxColumnIdAsientoAnaliticaLinea.Visible = False
        '
        'uxColumnIdAsientoAnalitica
        '
        Me.uxColumnIdAsientoAnalitica.DataPropertyName = "IdAsientoAnalitica"
        Me.uxColumnIdAsientoAnalitica.HeaderText = "IdAsientoAnalitica"
        Me.uxColumnIdAsientoAnalitica.Name = "uxColumnIdAsientoAnalitica"
        Me.uxColumnIdAsientoAnalitica.Visible = False
        '
        'uxColumnIdCuentaContableAnalitica
        '
        Me.uxColumnIdCuentaContableAnalitica.DataPropertyName = "IdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContableAnalitica.HeaderText = "IdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContableAnalitica.Name = "uxColumnIdCuentaContableAnalitica"
        Me.uxColumnIdCuentaContableAnalitica.Visible = False
        '
        'uxColumnNumOrden
        '
        Me.uxColumnNumOrden.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumOrden.DataPropertyName = "NumOrden"
        Me.uxColumnNumOrden.HeaderText = "Apunte"
        Me.uxColumnNumOrden.Name = "uxColumnNumOrden"
        Me.uxColumnNumOrden.ReadOnly = True
        Me.uxColumnNumOrden.Width = 60
        '
        'uxColumnCuentaCotableAnalitica
        '
        Me.uxColumnCuentaCotableAnalitica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCuentaCotableAnalitica.DataPropertyName = "CuentaContableAnalitica"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.uxColumnCuentaCotableAnalitica.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnCuentaCotableAnalitica.HeaderText = "Cuenta contable"
        Me.uxColumnCuentaCotableAnalitica.Name = "uxColumnCuentaCotableAnalitica"
        Me.uxColumnCuentaCotableAnalitica.ReadOnly = True
        Me.uxColumnCuentaCotableAnalitica.Width = 290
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
        Me.uxColumnDescripcion.Width = 350
        '
        'uxgbxTotales
        '
        Me.uxgbxTotales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTotales.Controls.Add(Me.uxlblEuro2)
        Me.uxgbxTotales.Controls.Add(Me.uxtxtHaber)
        Me.uxgbxTotales.Controls.Add(Me.uxlblEuro1)
        Me.uxgbxTotales.Controls.Add(Me.uxtxtDebe)
        Me.uxgbxTotales.Location = New System.Drawing.Point(6, 672)
        Me.uxgbxTotales.Name = "uxgbxTotales"
        Me.uxgbxTotales.Size = New System.Drawing.Size(390, 50)
        Me.uxgbxTotales.TabIndex = 4
        Me.uxgbxTotales.TabStop = False
        Me.uxgbxTotales.Text = "Totales"
        '
        'uxlblEuro2
        '
        Me.uxlblEuro2.AutoSize = True
        Me.uxlblEuro2.Location = New System.Drawing.Point(364, 21)
        Me.uxlblEuro2.Name = "uxlblEuro2"
        Me.uxlblEuro2.Size = New System.Drawing.Size(13, 13)
        Me.uxlblEuro2.TabIndex = 3
        Me.uxlblEuro2.Text = "€"
        '
        'uxtxtHaber
        '
        Me.uxtxtHaber.AutoCubrir = False
        Me.uxtxtHaber.AutoGuardar = False
        Me.uxtxtHaber.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHaber.Bloqueado = True
        Me.uxtxtHaber.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtHaber.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtHaber.Estilo = Recursos.LabelBase.EstiloControl.Valor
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
        Me.uxtxtHaber.Location = New System.Drawing.Point(196, 17)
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
        Me.uxtxtHaber.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimales2
        '
        'uxlblEuro1
        '
        Me.uxlblEuro1.AutoSize = True
        Me.uxlblEuro1.Location = New System.Drawing.Point(175, 21)
        Me.uxlblEuro1.Name = "uxlblEuro1"
        Me.uxlblEuro1.Size = New System.Drawing.Size(13, 13)
        Me.uxlblEuro1.TabIndex = 1
        Me.uxlblEuro1.Text = "€"
        '
        'uxtxtDebe
        '
        Me.uxtxtDebe.AutoCubrir = False
        Me.uxtxtDebe.AutoGuardar = False
        Me.uxtxtDebe.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDebe.Bloqueado = True
        Me.uxtxtDebe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDebe.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDebe.Estilo = Recursos.LabelBase.EstiloControl.Valor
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
        Me.uxtxtDebe.Location = New System.Drawing.Point(8, 17)
        Me.uxtxtDebe.MargenPanelControles = -70
        Me.uxtxtDebe.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDebe.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDebe.Name = "uxtxtDebe"
        Me.uxtxtDebe.NombreCampo = Nothing
        Me.uxtxtDebe.NombreParametro = Nothing
        Me.uxtxtDebe.Size = New System.Drawing.Size(166, 24)
        Me.uxtxtDebe.TabIndex = 0
        Me.uxtxtDebe.TabStop = False
        Me.uxtxtDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtDebe.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimales2
        '
        'uxgbxDescuadres
        '
        Me.uxgbxDescuadres.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDescuadres.Controls.Add(Me.uxlblEuro4)
        Me.uxgbxDescuadres.Controls.Add(Me.uxtxtDescuadreHaber)
        Me.uxgbxDescuadres.Controls.Add(Me.uxlblEuro3)
        Me.uxgbxDescuadres.Controls.Add(Me.uxtxtDescuadreDebe)
        Me.uxgbxDescuadres.Location = New System.Drawing.Point(402, 672)
        Me.uxgbxDescuadres.Name = "uxgbxDescuadres"
        Me.uxgbxDescuadres.Size = New System.Drawing.Size(390, 50)
        Me.uxgbxDescuadres.TabIndex = 5
        Me.uxgbxDescuadres.TabStop = False
        Me.uxgbxDescuadres.Text = "Descuadres"
        '
        'uxlblEuro4
        '
        Me.uxlblEuro4.AutoSize = True
        Me.uxlblEuro4.Location = New System.Drawing.Point(364, 21)
        Me.uxlblEuro4.Name = "uxlblEuro4"
        Me.uxlblEuro4.Size = New System.Drawing.Size(13, 13)
        Me.uxlblEuro4.TabIndex = 3
        Me.uxlblEuro4.Text = "€"
        '
        'uxtxtDescuadreHaber
        '
        Me.uxtxtDescuadreHaber.AutoCubrir = False
        Me.uxtxtDescuadreHaber.AutoGuardar = False
        Me.uxtxtDescuadreHaber.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescuadreHaber.Bloqueado = True
        Me.uxtxtDescuadreHaber.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescuadreHaber.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescuadreHaber.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxtxtDescuadreHaber.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescuadreHaber.Formato = Nothing
        Me.uxtxtDescuadreHaber.ForzarCero = True
        Me.uxtxtDescuadreHaber.Label.AutoSize = True
        Me.uxtxtDescuadreHaber.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescuadreHaber.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescuadreHaber.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescuadreHaber.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescuadreHaber.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxtxtDescuadreHaber.Label.TabIndex = 0
        Me.uxtxtDescuadreHaber.Label.Text = "Haber"
        Me.uxtxtDescuadreHaber.Location = New System.Drawing.Point(196, 17)
        Me.uxtxtDescuadreHaber.MargenPanelControles = -70
        Me.uxtxtDescuadreHaber.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescuadreHaber.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescuadreHaber.Name = "uxtxtDescuadreHaber"
        Me.uxtxtDescuadreHaber.NombreCampo = Nothing
        Me.uxtxtDescuadreHaber.NombreParametro = Nothing
        Me.uxtxtDescuadreHaber.Size = New System.Drawing.Size(168, 24)
        Me.uxtxtDescuadreHaber.TabIndex = 2
        Me.uxtxtDescuadreHaber.TabStop = False
        Me.uxtxtDescuadreHaber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtDescuadreHaber.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimales2
        '
        'uxlblEuro3
        '
        Me.uxlblEuro3.AutoSize = True
        Me.uxlblEuro3.Location = New System.Drawing.Point(175, 21)
        Me.uxlblEuro3.Name = "uxlblEuro3"
        Me.uxlblEuro3.Size = New System.Drawing.Size(13, 13)
        Me.uxlblEuro3.TabIndex = 1
        Me.uxlblEuro3.Text = "€"
        '
        'uxtxtDescuadreDebe
        '
        Me.uxtxtDescuadreDebe.AutoCubrir = False
        Me.uxtxtDescuadreDebe.AutoGuardar = False
        Me.uxtxtDescuadreDebe.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescuadreDebe.Bloqueado = True
        Me.uxtxtDescuadreDebe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescuadreDebe.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescuadreDebe.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxtxtDescuadreDebe.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescuadreDebe.Formato = Nothing
        Me.uxtxtDescuadreDebe.ForzarCero = True
        Me.uxtxtDescuadreDebe.Label.AutoSize = True
        Me.uxtxtDescuadreDebe.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescuadreDebe.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescuadreDebe.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescuadreDebe.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescuadreDebe.Label.Size = New System.Drawing.Size(32, 13)
        Me.uxtxtDescuadreDebe.Label.TabIndex = 0
        Me.uxtxtDescuadreDebe.Label.Text = "Debe"
        Me.uxtxtDescuadreDebe.Location = New System.Drawing.Point(8, 17)
        Me.uxtxtDescuadreDebe.MargenPanelControles = -70
        Me.uxtxtDescuadreDebe.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescuadreDebe.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescuadreDebe.Name = "uxtxtDescuadreDebe"
        Me.uxtxtDescuadreDebe.NombreCampo = Nothing
        Me.uxtxtDescuadreDebe.NombreParametro = Nothing
        Me.uxtxtDescuadreDebe.Size = New System.Drawing.Size(166, 24)
        Me.uxtxtDescuadreDebe.TabIndex = 0
        Me.uxtxtDescuadreDebe.TabStop = False
        Me.uxtxtDescuadreDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtDescuadreDebe.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimales2
        '
        'ContabilidadAsientosAnaliticaModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbxDescuadres)
        Me.Controls.Add(Me.uxgbxTotales)
        Me.Controls.Add(Me.uxgbxLineas)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadAsientosAnaliticaModiForm"
        Me.NombreId = "@IdAsientoAnalitica"
        Me.NombreIdRegistro = "IdAsientoAnalitica"
        Me.ProcDelete = "up_cb_AsientosAnalitica_Delete"
        Me.ProcInsert = "up_cb_AsientosAnalitica_Insert"
        Me.ProcSelect = "up_cb_AsientosAnalitica_Select"
        Me.ProcUpdate = "up_cb_AsientosAnalitica_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Agenda16"
        Me.Text = "Añadir / modificar asiento (Analítica)"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxLineas.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxTotales.ResumeLayout(False)
        Me.uxgbxTotales.PerformLayout()
        Me.uxgbxDescuadres.ResumeLayout(False)
        Me.uxgbxDescuadres.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbAsientoLinea As Recursos.LabelCombo
    Friend WithEvents uxfndAsiento As Recursos.LabelBuscar
    Friend WithEvents uxnudNumeroAsiento As Recursos.LabelNumeric
    Friend WithEvents uxcmbEjercicio As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxgbxTotales As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblEuro2 As System.Windows.Forms.Label
    Friend WithEvents uxtxtHaber As Recursos.LabelText
    Friend WithEvents uxlblEuro1 As System.Windows.Forms.Label
    Friend WithEvents uxtxtDebe As Recursos.LabelText
    Friend WithEvents uxgbxLineas As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndCuentaContableAnalitica As Recursos.LabelBuscar
    Friend WithEvents uxnudHaber As Recursos.LabelNumeric
    Friend WithEvents uxnudDebe As Recursos.LabelNumeric
    Friend WithEvents uxbtnAmpliarDescripcion As System.Windows.Forms.Button
    Friend WithEvents uxbtnRestablecerDatosLinea As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSubir As System.Windows.Forms.Button
    Friend WithEvents uxbtnBajar As System.Windows.Forms.Button
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxtxtConcepto As Recursos.LabelText
    Friend WithEvents uxColumnIdAsientoAnaliticaLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsientoAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCuentaContableAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaCotableAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxnudNumeroIntroduccion As Recursos.LabelNumeric
    Friend WithEvents uxgbxDescuadres As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblEuro4 As System.Windows.Forms.Label
    Friend WithEvents uxtxtDescuadreHaber As Recursos.LabelText
    Friend WithEvents uxlblEuro3 As System.Windows.Forms.Label
    Friend WithEvents uxtxtDescuadreDebe As Recursos.LabelText
End Class
