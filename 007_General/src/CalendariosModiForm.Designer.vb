Partial Class CalendariosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        CustomTableRow3 = New Recursos.ComboBoxI.CustomTableRow
        CustomTableRow4 = New Recursos.ComboBoxI.CustomTableRow
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxgbxDatosDias = New System.Windows.Forms.GroupBox
        Me.uxlblColorDia = New System.Windows.Forms.Label
        Me.uxpbxColorDia = New System.Windows.Forms.PictureBox
        Me.uxpckHoraFin = New Recursos.LabelDate
        Me.uxpckHoraInicio = New Recursos.LabelDate
        Me.uxnudHoras = New Recursos.LabelNumeric
        Me.uxbtnModificarDia = New System.Windows.Forms.Button
        Me.uxbtnEliminarDia = New System.Windows.Forms.Button
        Me.uxbtnAñadirDia = New System.Windows.Forms.Button
        Me.uxtxtObservacionesDia = New Recursos.LabelText
        Me.uxtxtDescripcionDia = New Recursos.LabelText
        Me.uxpckFechaHasta = New Recursos.LabelDate
        Me.uxpckFechaDesde = New Recursos.LabelDate
        Me.uxcmbTipoPeriodo = New Recursos.LabelCombo
        Me.uxgrdDias = New System.Windows.Forms.DataGridView
        Me.uxColumnDiasIdCalendarioDia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasIdCalendarioPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasDiaSemana = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasNombreDiaSemana = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasHoraInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasHoraFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasNumeroHoras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasValorColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.uxgbxDatosCalendario = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo
        Me.uxcmbCalendario = New Recursos.LabelCombo
        Me.uxcmbTipoCalendario = New Recursos.LabelCombo
        Me.uxlblColor = New System.Windows.Forms.Label
        Me.uxpbxColor = New System.Windows.Forms.PictureBox
        Me.uxColorDialog = New System.Windows.Forms.ColorDialog
        Me.uxpnlCalendario = New System.Windows.Forms.Panel
        Me.uxCalendario = New General.Calendario
        Me.uxgbxDatosPeriodos = New System.Windows.Forms.GroupBox
        Me.uxlblColorPeriodo = New System.Windows.Forms.Label
        Me.uxpbxColorPeriodo = New System.Windows.Forms.PictureBox
        Me.uxbtnModificarPeriodo = New System.Windows.Forms.Button
        Me.uxbtnEliminarPeriodo = New System.Windows.Forms.Button
        Me.uxbtnAñadirPeriodo = New System.Windows.Forms.Button
        Me.uxtxtObservacionesPeriodo = New Recursos.LabelText
        Me.uxtxtDescripcionPeriodo = New Recursos.LabelText
        Me.uxgrdPeriodos = New System.Windows.Forms.DataGridView
        Me.uxColumnPeriodosIdCalendarioPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosIdCalendario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosNumeroDias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosValorColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPeriodosColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxCalendario = New System.Windows.Forms.GroupBox
        Me.uxchkVerCalendario = New System.Windows.Forms.CheckBox
        Me.uxtxtCadenaNombresPropietarios = New Recursos.LabelText
        Me.uxpnlFormCalendario = New System.Windows.Forms.Panel
        Me.uxpnlFormHorario = New System.Windows.Forms.Panel
        Me.uxgbxDatosHorario = New System.Windows.Forms.GroupBox
        Me.uxchkDomingo = New Recursos.CheckBoxI
        Me.uxchkSabado = New Recursos.CheckBoxI
        Me.uxchkViernes = New Recursos.CheckBoxI
        Me.uxchkJueves = New Recursos.CheckBoxI
        Me.uxchkMiercoles = New Recursos.CheckBoxI
        Me.uxchkMartes = New Recursos.CheckBoxI
        Me.uxchkLunes = New Recursos.CheckBoxI
        Me.uxlblDiaSemana = New System.Windows.Forms.Label
        Me.uxlblColorHorario = New System.Windows.Forms.Label
        Me.uxpbxColorHorario = New System.Windows.Forms.PictureBox
        Me.uxpckHorarioFin = New Recursos.LabelDate
        Me.uxpckHorarioInicio = New Recursos.LabelDate
        Me.uxbtnModificarHorario = New System.Windows.Forms.Button
        Me.uxbtnEliminarHorario = New System.Windows.Forms.Button
        Me.uxbtnAñadirHorario = New System.Windows.Forms.Button
        Me.uxgrdHorario = New System.Windows.Forms.DataGridView
        Me.uxColumnHorarioDia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioDiaSemana = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioNombreDiaSemana = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioHoraInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioHoraFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioNumeroHoras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioValorColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorarioColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatosDias.SuspendLayout()
        CType(Me.uxpbxColorDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdDias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatosCalendario.SuspendLayout()
        CType(Me.uxpbxColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxpnlCalendario.SuspendLayout()
        Me.uxgbxDatosPeriodos.SuspendLayout()
        CType(Me.uxpbxColorPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdPeriodos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxCalendario.SuspendLayout()
        Me.uxpnlFormCalendario.SuspendLayout()
        Me.uxpnlFormHorario.SuspendLayout()
        Me.uxgbxDatosHorario.SuspendLayout()
        CType(Me.uxpbxColorHorario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdHorario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(847, 651)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 4
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(913, 651)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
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
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(13, 41)
        Me.uxtxtDescripcion.MargenPanelControles = -20
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MaxLength = 200
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(766, 24)
        Me.uxtxtDescripcion.TabIndex = 0
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxgbxDatosDias
        '
        Me.uxgbxDatosDias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosDias.Controls.Add(Me.uxlblColorDia)
        Me.uxgbxDatosDias.Controls.Add(Me.uxpbxColorDia)
        Me.uxgbxDatosDias.Controls.Add(Me.uxpckHoraFin)
        Me.uxgbxDatosDias.Controls.Add(Me.uxpckHoraInicio)
        Me.uxgbxDatosDias.Controls.Add(Me.uxnudHoras)
        Me.uxgbxDatosDias.Controls.Add(Me.uxbtnModificarDia)
        Me.uxgbxDatosDias.Controls.Add(Me.uxbtnEliminarDia)
        Me.uxgbxDatosDias.Controls.Add(Me.uxbtnAñadirDia)
        Me.uxgbxDatosDias.Controls.Add(Me.uxtxtObservacionesDia)
        Me.uxgbxDatosDias.Controls.Add(Me.uxtxtDescripcionDia)
        Me.uxgbxDatosDias.Controls.Add(Me.uxpckFechaHasta)
        Me.uxgbxDatosDias.Controls.Add(Me.uxpckFechaDesde)
        Me.uxgbxDatosDias.Controls.Add(Me.uxcmbTipoPeriodo)
        Me.uxgbxDatosDias.Controls.Add(Me.uxgrdDias)
        Me.uxgbxDatosDias.Location = New System.Drawing.Point(0, 228)
        Me.uxgbxDatosDias.Name = "uxgbxDatosDias"
        Me.uxgbxDatosDias.Size = New System.Drawing.Size(965, 309)
        Me.uxgbxDatosDias.TabIndex = 2
        Me.uxgbxDatosDias.TabStop = False
        Me.uxgbxDatosDias.Text = "Datos de las fechas"
        '
        'uxlblColorDia
        '
        Me.uxlblColorDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblColorDia.AutoSize = True
        Me.uxlblColorDia.Location = New System.Drawing.Point(799, 45)
        Me.uxlblColorDia.Name = "uxlblColorDia"
        Me.uxlblColorDia.Size = New System.Drawing.Size(32, 13)
        Me.uxlblColorDia.TabIndex = 7
        Me.uxlblColorDia.Text = "Color"
        '
        'uxpbxColorDia
        '
        Me.uxpbxColorDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpbxColorDia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpbxColorDia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.uxpbxColorDia.Location = New System.Drawing.Point(836, 41)
        Me.uxpbxColorDia.Name = "uxpbxColorDia"
        Me.uxpbxColorDia.Size = New System.Drawing.Size(79, 21)
        Me.uxpbxColorDia.TabIndex = 20
        Me.uxpbxColorDia.TabStop = False
        '
        'uxpckHoraFin
        '
        Me.uxpckHoraFin.AutoCubrir = False
        Me.uxpckHoraFin.AutoGuardar = False
        Me.uxpckHoraFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHoraFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckHoraFin.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckHoraFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckHoraFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckHoraFin.Label.AutoSize = True
        Me.uxpckHoraFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraFin.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckHoraFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHoraFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckHoraFin.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxpckHoraFin.Label.TabIndex = 0
        Me.uxpckHoraFin.Label.Text = "Hora fin"
        Me.uxpckHoraFin.Location = New System.Drawing.Point(679, 17)
        Me.uxpckHoraFin.MargenPanelControles = -65
        Me.uxpckHoraFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHoraFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHoraFin.Name = "uxpckHoraFin"
        Me.uxpckHoraFin.NombreCampo = Nothing
        Me.uxpckHoraFin.NombreParametro = Nothing
        Me.uxpckHoraFin.Size = New System.Drawing.Size(118, 24)
        Me.uxpckHoraFin.TabIndex = 4
        '
        'uxpckHoraInicio
        '
        Me.uxpckHoraInicio.AutoCubrir = False
        Me.uxpckHoraInicio.AutoGuardar = False
        Me.uxpckHoraInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHoraInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckHoraInicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckHoraInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckHoraInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckHoraInicio.Label.AutoSize = True
        Me.uxpckHoraInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraInicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckHoraInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHoraInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckHoraInicio.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxpckHoraInicio.Label.TabIndex = 0
        Me.uxpckHoraInicio.Label.Text = "Hora inicio"
        Me.uxpckHoraInicio.Location = New System.Drawing.Point(542, 17)
        Me.uxpckHoraInicio.MargenPanelControles = -55
        Me.uxpckHoraInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHoraInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHoraInicio.Name = "uxpckHoraInicio"
        Me.uxpckHoraInicio.NombreCampo = Nothing
        Me.uxpckHoraInicio.NombreParametro = Nothing
        Me.uxpckHoraInicio.Size = New System.Drawing.Size(125, 24)
        Me.uxpckHoraInicio.TabIndex = 3
        '
        'uxnudHoras
        '
        Me.uxnudHoras.AutoCubrir = False
        Me.uxnudHoras.AutoGuardar = False
        Me.uxnudHoras.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHoras.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHoras.DecimalPlaces = 2
        Me.uxnudHoras.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudHoras.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudHoras.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHoras.Label.AutoSize = True
        Me.uxnudHoras.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHoras.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHoras.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHoras.Label.Name = "uxlblEtiqueta"
        Me.uxnudHoras.Label.Size = New System.Drawing.Size(62, 13)
        Me.uxnudHoras.Label.TabIndex = 0
        Me.uxnudHoras.Label.Text = "Num. horas"
        Me.uxnudHoras.Location = New System.Drawing.Point(807, 17)
        Me.uxnudHoras.MargenPanelControles = -48
        Me.uxnudHoras.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHoras.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.uxnudHoras.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHoras.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHoras.Name = "uxnudHoras"
        Me.uxnudHoras.NombreCampo = "NumeroHoras"
        Me.uxnudHoras.NombreParametro = "@NumeroHoras"
        Me.uxnudHoras.Size = New System.Drawing.Size(108, 24)
        Me.uxnudHoras.TabIndex = 5
        Me.uxnudHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHoras.ThousandsSeparator = False
        Me.uxnudHoras.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxbtnModificarDia
        '
        Me.uxbtnModificarDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarDia.Location = New System.Drawing.Point(921, 122)
        Me.uxbtnModificarDia.Name = "uxbtnModificarDia"
        Me.uxbtnModificarDia.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarDia.TabIndex = 11
        Me.uxbtnModificarDia.Tag = "Modificar16"
        Me.uxbtnModificarDia.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarDia
        '
        Me.uxbtnEliminarDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarDia.Location = New System.Drawing.Point(921, 155)
        Me.uxbtnEliminarDia.Name = "uxbtnEliminarDia"
        Me.uxbtnEliminarDia.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarDia.TabIndex = 12
        Me.uxbtnEliminarDia.TabStop = False
        Me.uxbtnEliminarDia.Tag = "CheckNo16"
        Me.uxbtnEliminarDia.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirDia
        '
        Me.uxbtnAñadirDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirDia.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirDia.Location = New System.Drawing.Point(921, 92)
        Me.uxbtnAñadirDia.Name = "uxbtnAñadirDia"
        Me.uxbtnAñadirDia.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirDia.TabIndex = 10
        Me.uxbtnAñadirDia.Tag = "Anadir16"
        Me.uxbtnAñadirDia.UseVisualStyleBackColor = True
        '
        'uxtxtObservacionesDia
        '
        Me.uxtxtObservacionesDia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesDia.AutoCubrir = False
        Me.uxtxtObservacionesDia.AutoGuardar = False
        Me.uxtxtObservacionesDia.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesDia.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservacionesDia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservacionesDia.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtObservacionesDia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservacionesDia.Formato = Nothing
        Me.uxtxtObservacionesDia.Label.AutoSize = True
        Me.uxtxtObservacionesDia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesDia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservacionesDia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservacionesDia.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservacionesDia.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservacionesDia.Label.TabIndex = 0
        Me.uxtxtObservacionesDia.Label.Text = "Observaciones"
        Me.uxtxtObservacionesDia.Location = New System.Drawing.Point(15, 65)
        Me.uxtxtObservacionesDia.MargenPanelControles = -20
        Me.uxtxtObservacionesDia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservacionesDia.MaxLength = 200
        Me.uxtxtObservacionesDia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservacionesDia.Name = "uxtxtObservacionesDia"
        Me.uxtxtObservacionesDia.NombreCampo = "Observaciones"
        Me.uxtxtObservacionesDia.NombreParametro = "@Observaciones"
        Me.uxtxtObservacionesDia.Size = New System.Drawing.Size(900, 24)
        Me.uxtxtObservacionesDia.TabIndex = 8
        Me.uxtxtObservacionesDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservacionesDia.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtDescripcionDia
        '
        Me.uxtxtDescripcionDia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcionDia.AutoCubrir = False
        Me.uxtxtDescripcionDia.AutoGuardar = False
        Me.uxtxtDescripcionDia.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionDia.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcionDia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcionDia.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcionDia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcionDia.Formato = Nothing
        Me.uxtxtDescripcionDia.Label.AutoSize = True
        Me.uxtxtDescripcionDia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionDia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcionDia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcionDia.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcionDia.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcionDia.Label.TabIndex = 0
        Me.uxtxtDescripcionDia.Label.Text = "Descripción"
        Me.uxtxtDescripcionDia.Location = New System.Drawing.Point(15, 41)
        Me.uxtxtDescripcionDia.MargenPanelControles = -20
        Me.uxtxtDescripcionDia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcionDia.MaxLength = 200
        Me.uxtxtDescripcionDia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcionDia.Name = "uxtxtDescripcionDia"
        Me.uxtxtDescripcionDia.NombreCampo = "Descripcion"
        Me.uxtxtDescripcionDia.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcionDia.Size = New System.Drawing.Size(764, 24)
        Me.uxtxtDescripcionDia.TabIndex = 6
        Me.uxtxtDescripcionDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcionDia.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxpckFechaHasta
        '
        Me.uxpckFechaHasta.AutoCubrir = False
        Me.uxpckFechaHasta.AutoGuardar = False
        Me.uxpckFechaHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaHasta.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaHasta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaHasta.Label.AutoSize = True
        Me.uxpckFechaHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaHasta.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaHasta.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxpckFechaHasta.Label.TabIndex = 0
        Me.uxpckFechaHasta.Label.Text = "Dia hasta"
        Me.uxpckFechaHasta.Location = New System.Drawing.Point(385, 17)
        Me.uxpckFechaHasta.MargenPanelControles = -55
        Me.uxpckFechaHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaHasta.Name = "uxpckFechaHasta"
        Me.uxpckFechaHasta.NombreCampo = Nothing
        Me.uxpckFechaHasta.NombreParametro = Nothing
        Me.uxpckFechaHasta.ShowCheckBox = False
        Me.uxpckFechaHasta.Size = New System.Drawing.Size(143, 24)
        Me.uxpckFechaHasta.TabIndex = 2
        '
        'uxpckFechaDesde
        '
        Me.uxpckFechaDesde.AutoCubrir = False
        Me.uxpckFechaDesde.AutoGuardar = False
        Me.uxpckFechaDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaDesde.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaDesde.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaDesde.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaDesde.Label.AutoSize = True
        Me.uxpckFechaDesde.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaDesde.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaDesde.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaDesde.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaDesde.Label.Size = New System.Drawing.Size(54, 13)
        Me.uxpckFechaDesde.Label.TabIndex = 0
        Me.uxpckFechaDesde.Label.Text = "Dia desde"
        Me.uxpckFechaDesde.Location = New System.Drawing.Point(228, 17)
        Me.uxpckFechaDesde.MargenPanelControles = -55
        Me.uxpckFechaDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaDesde.Name = "uxpckFechaDesde"
        Me.uxpckFechaDesde.NombreCampo = Nothing
        Me.uxpckFechaDesde.NombreParametro = Nothing
        Me.uxpckFechaDesde.ShowCheckBox = False
        Me.uxpckFechaDesde.Size = New System.Drawing.Size(145, 24)
        Me.uxpckFechaDesde.TabIndex = 1
        '
        'uxcmbTipoPeriodo
        '
        Me.uxcmbTipoPeriodo.AutoCubrir = False
        Me.uxcmbTipoPeriodo.AutoGuardar = False
        Me.uxcmbTipoPeriodo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPeriodo.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Día"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Período"
        CustomTableRow2.Valor = 1
        Me.uxcmbTipoPeriodo.CustomTable.Add(CustomTableRow1)
        Me.uxcmbTipoPeriodo.CustomTable.Add(CustomTableRow2)
        Me.uxcmbTipoPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPeriodo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPeriodo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPeriodo.Label.AutoSize = True
        Me.uxcmbTipoPeriodo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPeriodo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoPeriodo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPeriodo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPeriodo.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxcmbTipoPeriodo.Label.TabIndex = 0
        Me.uxcmbTipoPeriodo.Label.Text = "Período"
        Me.uxcmbTipoPeriodo.Location = New System.Drawing.Point(15, 17)
        Me.uxcmbTipoPeriodo.MargenPanelControles = -20
        Me.uxcmbTipoPeriodo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPeriodo.MiembroMostrar = Nothing
        Me.uxcmbTipoPeriodo.MiembroValor = Nothing
        Me.uxcmbTipoPeriodo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPeriodo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoPeriodo.Name = "uxcmbTipoPeriodo"
        Me.uxcmbTipoPeriodo.NombreCampo = Nothing
        Me.uxcmbTipoPeriodo.NombreParametro = Nothing
        Me.uxcmbTipoPeriodo.ProcSelect = Nothing
        Me.uxcmbTipoPeriodo.SeleccionarSiempre = True
        Me.uxcmbTipoPeriodo.Size = New System.Drawing.Size(201, 24)
        Me.uxcmbTipoPeriodo.TabIndex = 0
        Me.uxcmbTipoPeriodo.UsarCustomTable = True
        '
        'uxgrdDias
        '
        Me.uxgrdDias.AllowUserToAddRows = False
        Me.uxgrdDias.AllowUserToDeleteRows = False
        Me.uxgrdDias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdDias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdDias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnDiasIdCalendarioDia, Me.uxColumnDiasIdCalendarioPeriodo, Me.uxColumnDiasFecha, Me.uxColumnDiasDiaSemana, Me.uxColumnDiasNombreDiaSemana, Me.uxColumnDiasHoraInicio, Me.uxColumnDiasHoraFin, Me.uxColumnDiasNumeroHoras, Me.uxColumnDiasDescripcion, Me.uxColumnDiasObservacion, Me.uxColumnDiasValorColor, Me.uxColumnDiasColor})
        Me.uxgrdDias.Location = New System.Drawing.Point(15, 92)
        Me.uxgrdDias.MultiSelect = False
        Me.uxgrdDias.Name = "uxgrdDias"
        Me.uxgrdDias.ReadOnly = True
        Me.uxgrdDias.Size = New System.Drawing.Size(900, 211)
        Me.uxgrdDias.TabIndex = 9
        Me.uxgrdDias.VirtualMode = True
        '
        'uxColumnDiasIdCalendarioDia
        '
        Me.uxColumnDiasIdCalendarioDia.DataPropertyName = "IdCalendarioDia"
        Me.uxColumnDiasIdCalendarioDia.HeaderText = "IdCalendarioDia"
        Me.uxColumnDiasIdCalendarioDia.Name = "uxColumnDiasIdCalendarioDia"
        Me.uxColumnDiasIdCalendarioDia.ReadOnly = True
        Me.uxColumnDiasIdCalendarioDia.Visible = False
        '
        'uxColumnDiasIdCalendarioPeriodo
        '
        Me.uxColumnDiasIdCalendarioPeriodo.DataPropertyName = "IdCalendarioPeriodo"
        Me.uxColumnDiasIdCalendarioPeriodo.HeaderText = "IdCalendarioPeriodo"
        Me.uxColumnDiasIdCalendarioPeriodo.Name = "uxColumnDiasIdCalendarioPeriodo"
        Me.uxColumnDiasIdCalendarioPeriodo.ReadOnly = True
        Me.uxColumnDiasIdCalendarioPeriodo.Visible = False
        '
        'uxColumnDiasFecha
        '
        Me.uxColumnDiasFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle1.Format = "d"
        Me.uxColumnDiasFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnDiasFecha.HeaderText = "Fecha"
        Me.uxColumnDiasFecha.Name = "uxColumnDiasFecha"
        Me.uxColumnDiasFecha.ReadOnly = True
        Me.uxColumnDiasFecha.Width = 70
        '
        'uxColumnDiasDiaSemana
        '
        Me.uxColumnDiasDiaSemana.DataPropertyName = "DiaSemana"
        Me.uxColumnDiasDiaSemana.HeaderText = "DiaSemana"
        Me.uxColumnDiasDiaSemana.Name = "uxColumnDiasDiaSemana"
        Me.uxColumnDiasDiaSemana.ReadOnly = True
        Me.uxColumnDiasDiaSemana.Visible = False
        '
        'uxColumnDiasNombreDiaSemana
        '
        Me.uxColumnDiasNombreDiaSemana.DataPropertyName = "NombreDiaSemana"
        Me.uxColumnDiasNombreDiaSemana.HeaderText = "Dia"
        Me.uxColumnDiasNombreDiaSemana.Name = "uxColumnDiasNombreDiaSemana"
        Me.uxColumnDiasNombreDiaSemana.ReadOnly = True
        Me.uxColumnDiasNombreDiaSemana.Visible = False
        '
        'uxColumnDiasHoraInicio
        '
        Me.uxColumnDiasHoraInicio.DataPropertyName = "HoraInicio"
        DataGridViewCellStyle2.Format = "t"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnDiasHoraInicio.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnDiasHoraInicio.HeaderText = "Hora inicio"
        Me.uxColumnDiasHoraInicio.Name = "uxColumnDiasHoraInicio"
        Me.uxColumnDiasHoraInicio.ReadOnly = True
        Me.uxColumnDiasHoraInicio.Width = 80
        '
        'uxColumnDiasHoraFin
        '
        Me.uxColumnDiasHoraFin.DataPropertyName = "HoraFin"
        DataGridViewCellStyle3.Format = "t"
        Me.uxColumnDiasHoraFin.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnDiasHoraFin.HeaderText = "Hora fin"
        Me.uxColumnDiasHoraFin.Name = "uxColumnDiasHoraFin"
        Me.uxColumnDiasHoraFin.ReadOnly = True
        Me.uxColumnDiasHoraFin.Width = 70
        '
        'uxColumnDiasNumeroHoras
        '
        Me.uxColumnDiasNumeroHoras.DataPropertyName = "NumeroHoras"
        Me.uxColumnDiasNumeroHoras.HeaderText = "Núm. horas"
        Me.uxColumnDiasNumeroHoras.Name = "uxColumnDiasNumeroHoras"
        Me.uxColumnDiasNumeroHoras.ReadOnly = True
        Me.uxColumnDiasNumeroHoras.Width = 90
        '
        'uxColumnDiasDescripcion
        '
        Me.uxColumnDiasDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDiasDescripcion.HeaderText = "Descripción"
        Me.uxColumnDiasDescripcion.Name = "uxColumnDiasDescripcion"
        Me.uxColumnDiasDescripcion.ReadOnly = True
        Me.uxColumnDiasDescripcion.Width = 200
        '
        'uxColumnDiasObservacion
        '
        Me.uxColumnDiasObservacion.DataPropertyName = "Observaciones"
        Me.uxColumnDiasObservacion.HeaderText = "Observaciones"
        Me.uxColumnDiasObservacion.Name = "uxColumnDiasObservacion"
        Me.uxColumnDiasObservacion.ReadOnly = True
        Me.uxColumnDiasObservacion.Width = 260
        '
        'uxColumnDiasValorColor
        '
        Me.uxColumnDiasValorColor.DataPropertyName = "ValorColor"
        Me.uxColumnDiasValorColor.HeaderText = "ValorColor"
        Me.uxColumnDiasValorColor.Name = "uxColumnDiasValorColor"
        Me.uxColumnDiasValorColor.ReadOnly = True
        Me.uxColumnDiasValorColor.Visible = False
        '
        'uxColumnDiasColor
        '
        Me.uxColumnDiasColor.HeaderText = "Color"
        Me.uxColumnDiasColor.Name = "uxColumnDiasColor"
        Me.uxColumnDiasColor.ReadOnly = True
        Me.uxColumnDiasColor.Width = 80
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(13, 65)
        Me.uxtxtObservaciones.MargenPanelControles = -20
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MaxLength = 200
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(902, 24)
        Me.uxtxtObservaciones.TabIndex = 2
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxgbxDatosCalendario
        '
        Me.uxgbxDatosCalendario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosCalendario.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbxDatosCalendario.Controls.Add(Me.uxcmbCalendario)
        Me.uxgbxDatosCalendario.Controls.Add(Me.uxcmbTipoCalendario)
        Me.uxgbxDatosCalendario.Controls.Add(Me.uxlblColor)
        Me.uxgbxDatosCalendario.Controls.Add(Me.uxpbxColor)
        Me.uxgbxDatosCalendario.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbxDatosCalendario.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbxDatosCalendario.Location = New System.Drawing.Point(10, 6)
        Me.uxgbxDatosCalendario.Name = "uxgbxDatosCalendario"
        Me.uxgbxDatosCalendario.Size = New System.Drawing.Size(965, 96)
        Me.uxgbxDatosCalendario.TabIndex = 0
        Me.uxgbxDatosCalendario.TabStop = False
        Me.uxgbxDatosCalendario.Text = "Datos del calendario"
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.AutoCubrir = False
        Me.uxcmbTipoPropietario.AutoGuardar = False
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Tipo propietario"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(225, 17)
        Me.uxcmbTipoPropietario.MargenPanelControles = -20
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = Nothing
        Me.uxcmbTipoPropietario.NombreParametro = Nothing
        Me.uxcmbTipoPropietario.ProcSelect = "up_CalendariosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(273, 24)
        Me.uxcmbTipoPropietario.TabIndex = 25
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
        '
        'uxcmbCalendario
        '
        Me.uxcmbCalendario.AutoCubrir = False
        Me.uxcmbCalendario.AutoGuardar = False
        Me.uxcmbCalendario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCalendario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCalendario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCalendario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbCalendario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbCalendario.Label.AutoSize = True
        Me.uxcmbCalendario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCalendario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCalendario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCalendario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCalendario.Label.Size = New System.Drawing.Size(58, 13)
        Me.uxcmbCalendario.Label.TabIndex = 0
        Me.uxcmbCalendario.Label.Text = "Calendario"
        Me.uxcmbCalendario.Location = New System.Drawing.Point(511, 17)
        Me.uxcmbCalendario.MargenPanelControles = -40
        Me.uxcmbCalendario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCalendario.MiembroMostrar = "Nombre"
        Me.uxcmbCalendario.MiembroValor = "IdCalendarioTipoPredefinido"
        Me.uxcmbCalendario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCalendario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbCalendario.Name = "uxcmbCalendario"
        Me.uxcmbCalendario.NombreCampo = Nothing
        Me.uxcmbCalendario.NombreParametro = Nothing
        Me.uxcmbCalendario.ProcSelect = "up_CalendariosTiposPredefinidos_Select"
        Me.uxcmbCalendario.Size = New System.Drawing.Size(404, 24)
        Me.uxcmbCalendario.TabIndex = 24
        '
        'uxcmbTipoCalendario
        '
        Me.uxcmbTipoCalendario.AutoCubrir = False
        Me.uxcmbTipoCalendario.AutoGuardar = False
        Me.uxcmbTipoCalendario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoCalendario.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow3.Nombre = "Predefinido"
        CustomTableRow3.Valor = 0
        CustomTableRow4.Nombre = "Usuario"
        CustomTableRow4.Valor = 1
        Me.uxcmbTipoCalendario.CustomTable.Add(CustomTableRow3)
        Me.uxcmbTipoCalendario.CustomTable.Add(CustomTableRow4)
        Me.uxcmbTipoCalendario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoCalendario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoCalendario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoCalendario.Label.AutoSize = True
        Me.uxcmbTipoCalendario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoCalendario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoCalendario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoCalendario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoCalendario.Label.Size = New System.Drawing.Size(79, 13)
        Me.uxcmbTipoCalendario.Label.TabIndex = 0
        Me.uxcmbTipoCalendario.Label.Text = "Tipo calendario"
        Me.uxcmbTipoCalendario.Location = New System.Drawing.Point(13, 17)
        Me.uxcmbTipoCalendario.MargenPanelControles = -20
        Me.uxcmbTipoCalendario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoCalendario.MiembroMostrar = Nothing
        Me.uxcmbTipoCalendario.MiembroValor = Nothing
        Me.uxcmbTipoCalendario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoCalendario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoCalendario.Name = "uxcmbTipoCalendario"
        Me.uxcmbTipoCalendario.NombreCampo = Nothing
        Me.uxcmbTipoCalendario.NombreParametro = Nothing
        Me.uxcmbTipoCalendario.ProcSelect = Nothing
        Me.uxcmbTipoCalendario.SeleccionarSiempre = True
        Me.uxcmbTipoCalendario.Size = New System.Drawing.Size(203, 24)
        Me.uxcmbTipoCalendario.TabIndex = 23
        Me.uxcmbTipoCalendario.UsarComboEscribe = True
        Me.uxcmbTipoCalendario.UsarCustomTable = True
        '
        'uxlblColor
        '
        Me.uxlblColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblColor.AutoSize = True
        Me.uxlblColor.Location = New System.Drawing.Point(795, 44)
        Me.uxlblColor.Name = "uxlblColor"
        Me.uxlblColor.Size = New System.Drawing.Size(32, 13)
        Me.uxlblColor.TabIndex = 1
        Me.uxlblColor.Text = "Color"
        '
        'uxpbxColor
        '
        Me.uxpbxColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpbxColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpbxColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.uxpbxColor.Location = New System.Drawing.Point(836, 41)
        Me.uxpbxColor.Name = "uxpbxColor"
        Me.uxpbxColor.Size = New System.Drawing.Size(79, 21)
        Me.uxpbxColor.TabIndex = 22
        Me.uxpbxColor.TabStop = False
        '
        'uxpnlCalendario
        '
        Me.uxpnlCalendario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpnlCalendario.Controls.Add(Me.uxCalendario)
        Me.uxpnlCalendario.Location = New System.Drawing.Point(8, 14)
        Me.uxpnlCalendario.Name = "uxpnlCalendario"
        Me.uxpnlCalendario.Size = New System.Drawing.Size(951, 289)
        Me.uxpnlCalendario.TabIndex = 7
        '
        'uxCalendario
        '
        Me.uxCalendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxCalendario.Location = New System.Drawing.Point(0, 0)
        Me.uxCalendario.Name = "uxCalendario"
        Me.uxCalendario.Size = New System.Drawing.Size(951, 289)
        Me.uxCalendario.TabIndex = 0
        '
        'uxgbxDatosPeriodos
        '
        Me.uxgbxDatosPeriodos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxlblColorPeriodo)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxpbxColorPeriodo)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxbtnModificarPeriodo)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxbtnEliminarPeriodo)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxbtnAñadirPeriodo)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxtxtObservacionesPeriodo)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxtxtDescripcionPeriodo)
        Me.uxgbxDatosPeriodos.Controls.Add(Me.uxgrdPeriodos)
        Me.uxgbxDatosPeriodos.Location = New System.Drawing.Point(0, 0)
        Me.uxgbxDatosPeriodos.Name = "uxgbxDatosPeriodos"
        Me.uxgbxDatosPeriodos.Size = New System.Drawing.Size(965, 222)
        Me.uxgbxDatosPeriodos.TabIndex = 1
        Me.uxgbxDatosPeriodos.TabStop = False
        Me.uxgbxDatosPeriodos.Text = "Datos de los períodos"
        '
        'uxlblColorPeriodo
        '
        Me.uxlblColorPeriodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblColorPeriodo.AutoSize = True
        Me.uxlblColorPeriodo.Location = New System.Drawing.Point(793, 21)
        Me.uxlblColorPeriodo.Name = "uxlblColorPeriodo"
        Me.uxlblColorPeriodo.Size = New System.Drawing.Size(32, 13)
        Me.uxlblColorPeriodo.TabIndex = 1
        Me.uxlblColorPeriodo.Text = "Color"
        '
        'uxpbxColorPeriodo
        '
        Me.uxpbxColorPeriodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpbxColorPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpbxColorPeriodo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.uxpbxColorPeriodo.Location = New System.Drawing.Point(836, 17)
        Me.uxpbxColorPeriodo.Name = "uxpbxColorPeriodo"
        Me.uxpbxColorPeriodo.Size = New System.Drawing.Size(79, 21)
        Me.uxpbxColorPeriodo.TabIndex = 20
        Me.uxpbxColorPeriodo.TabStop = False
        '
        'uxbtnModificarPeriodo
        '
        Me.uxbtnModificarPeriodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarPeriodo.Location = New System.Drawing.Point(921, 98)
        Me.uxbtnModificarPeriodo.Name = "uxbtnModificarPeriodo"
        Me.uxbtnModificarPeriodo.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarPeriodo.TabIndex = 5
        Me.uxbtnModificarPeriodo.Tag = "Modificar16"
        Me.uxbtnModificarPeriodo.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarPeriodo
        '
        Me.uxbtnEliminarPeriodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarPeriodo.Location = New System.Drawing.Point(921, 131)
        Me.uxbtnEliminarPeriodo.Name = "uxbtnEliminarPeriodo"
        Me.uxbtnEliminarPeriodo.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarPeriodo.TabIndex = 6
        Me.uxbtnEliminarPeriodo.TabStop = False
        Me.uxbtnEliminarPeriodo.Tag = "CheckNo16"
        Me.uxbtnEliminarPeriodo.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirPeriodo
        '
        Me.uxbtnAñadirPeriodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirPeriodo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirPeriodo.Location = New System.Drawing.Point(921, 68)
        Me.uxbtnAñadirPeriodo.Name = "uxbtnAñadirPeriodo"
        Me.uxbtnAñadirPeriodo.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirPeriodo.TabIndex = 4
        Me.uxbtnAñadirPeriodo.Tag = "Anadir16"
        Me.uxbtnAñadirPeriodo.UseVisualStyleBackColor = True
        '
        'uxtxtObservacionesPeriodo
        '
        Me.uxtxtObservacionesPeriodo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesPeriodo.AutoCubrir = False
        Me.uxtxtObservacionesPeriodo.AutoGuardar = False
        Me.uxtxtObservacionesPeriodo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesPeriodo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservacionesPeriodo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservacionesPeriodo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtObservacionesPeriodo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservacionesPeriodo.Formato = Nothing
        Me.uxtxtObservacionesPeriodo.Label.AutoSize = True
        Me.uxtxtObservacionesPeriodo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesPeriodo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservacionesPeriodo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservacionesPeriodo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservacionesPeriodo.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservacionesPeriodo.Label.TabIndex = 0
        Me.uxtxtObservacionesPeriodo.Label.Text = "Observaciones"
        Me.uxtxtObservacionesPeriodo.Location = New System.Drawing.Point(15, 41)
        Me.uxtxtObservacionesPeriodo.MargenPanelControles = -20
        Me.uxtxtObservacionesPeriodo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservacionesPeriodo.MaxLength = 200
        Me.uxtxtObservacionesPeriodo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservacionesPeriodo.Name = "uxtxtObservacionesPeriodo"
        Me.uxtxtObservacionesPeriodo.NombreCampo = "Observaciones"
        Me.uxtxtObservacionesPeriodo.NombreParametro = "@Observaciones"
        Me.uxtxtObservacionesPeriodo.Size = New System.Drawing.Size(900, 24)
        Me.uxtxtObservacionesPeriodo.TabIndex = 2
        Me.uxtxtObservacionesPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservacionesPeriodo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtDescripcionPeriodo
        '
        Me.uxtxtDescripcionPeriodo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcionPeriodo.AutoCubrir = False
        Me.uxtxtDescripcionPeriodo.AutoGuardar = False
        Me.uxtxtDescripcionPeriodo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionPeriodo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcionPeriodo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcionPeriodo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcionPeriodo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcionPeriodo.Formato = Nothing
        Me.uxtxtDescripcionPeriodo.Label.AutoSize = True
        Me.uxtxtDescripcionPeriodo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionPeriodo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcionPeriodo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcionPeriodo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcionPeriodo.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcionPeriodo.Label.TabIndex = 0
        Me.uxtxtDescripcionPeriodo.Label.Text = "Descripción"
        Me.uxtxtDescripcionPeriodo.Location = New System.Drawing.Point(15, 17)
        Me.uxtxtDescripcionPeriodo.MargenPanelControles = -20
        Me.uxtxtDescripcionPeriodo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcionPeriodo.MaxLength = 200
        Me.uxtxtDescripcionPeriodo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcionPeriodo.Name = "uxtxtDescripcionPeriodo"
        Me.uxtxtDescripcionPeriodo.NombreCampo = "Descripcion"
        Me.uxtxtDescripcionPeriodo.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcionPeriodo.Size = New System.Drawing.Size(764, 24)
        Me.uxtxtDescripcionPeriodo.TabIndex = 0
        Me.uxtxtDescripcionPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcionPeriodo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxgrdPeriodos
        '
        Me.uxgrdPeriodos.AllowUserToAddRows = False
        Me.uxgrdPeriodos.AllowUserToDeleteRows = False
        Me.uxgrdPeriodos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPeriodos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPeriodos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnPeriodosIdCalendarioPeriodo, Me.uxColumnPeriodosIdCalendario, Me.uxColumnPeriodosFechaInicio, Me.uxColumnPeriodosFechaFin, Me.uxColumnPeriodosNumeroDias, Me.uxColumnPeriodosDescripcion, Me.uxColumnPeriodosObservaciones, Me.uxColumnPeriodosValorColor, Me.uxColumnPeriodosColor})
        Me.uxgrdPeriodos.Location = New System.Drawing.Point(15, 68)
        Me.uxgrdPeriodos.MultiSelect = False
        Me.uxgrdPeriodos.Name = "uxgrdPeriodos"
        Me.uxgrdPeriodos.ReadOnly = True
        Me.uxgrdPeriodos.Size = New System.Drawing.Size(900, 144)
        Me.uxgrdPeriodos.TabIndex = 3
        Me.uxgrdPeriodos.VirtualMode = True
        '
        'uxColumnPeriodosIdCalendarioPeriodo
        '
        Me.uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName = "IdCalendarioPeriodo"
        Me.uxColumnPeriodosIdCalendarioPeriodo.HeaderText = "IdCalendarioPeriodo"
        Me.uxColumnPeriodosIdCalendarioPeriodo.Name = "uxColumnPeriodosIdCalendarioPeriodo"
        Me.uxColumnPeriodosIdCalendarioPeriodo.ReadOnly = True
        Me.uxColumnPeriodosIdCalendarioPeriodo.Visible = False
        '
        'uxColumnPeriodosIdCalendario
        '
        Me.uxColumnPeriodosIdCalendario.DataPropertyName = "IdCalendario"
        Me.uxColumnPeriodosIdCalendario.HeaderText = "IdCalendario"
        Me.uxColumnPeriodosIdCalendario.Name = "uxColumnPeriodosIdCalendario"
        Me.uxColumnPeriodosIdCalendario.ReadOnly = True
        Me.uxColumnPeriodosIdCalendario.Visible = False
        '
        'uxColumnPeriodosFechaInicio
        '
        Me.uxColumnPeriodosFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle4.Format = "d"
        Me.uxColumnPeriodosFechaInicio.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnPeriodosFechaInicio.HeaderText = "Fecha inicio"
        Me.uxColumnPeriodosFechaInicio.Name = "uxColumnPeriodosFechaInicio"
        Me.uxColumnPeriodosFechaInicio.ReadOnly = True
        Me.uxColumnPeriodosFechaInicio.Width = 90
        '
        'uxColumnPeriodosFechaFin
        '
        Me.uxColumnPeriodosFechaFin.DataPropertyName = "FechaFin"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.uxColumnPeriodosFechaFin.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnPeriodosFechaFin.HeaderText = "Fecha fin"
        Me.uxColumnPeriodosFechaFin.Name = "uxColumnPeriodosFechaFin"
        Me.uxColumnPeriodosFechaFin.ReadOnly = True
        Me.uxColumnPeriodosFechaFin.Width = 80
        '
        'uxColumnPeriodosNumeroDias
        '
        Me.uxColumnPeriodosNumeroDias.DataPropertyName = "NumeroDias"
        Me.uxColumnPeriodosNumeroDias.HeaderText = "Núm. dias"
        Me.uxColumnPeriodosNumeroDias.Name = "uxColumnPeriodosNumeroDias"
        Me.uxColumnPeriodosNumeroDias.ReadOnly = True
        Me.uxColumnPeriodosNumeroDias.Width = 90
        '
        'uxColumnPeriodosDescripcion
        '
        Me.uxColumnPeriodosDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnPeriodosDescripcion.HeaderText = "Descripción"
        Me.uxColumnPeriodosDescripcion.Name = "uxColumnPeriodosDescripcion"
        Me.uxColumnPeriodosDescripcion.ReadOnly = True
        Me.uxColumnPeriodosDescripcion.Width = 250
        '
        'uxColumnPeriodosObservaciones
        '
        Me.uxColumnPeriodosObservaciones.DataPropertyName = "Observaciones"
        Me.uxColumnPeriodosObservaciones.HeaderText = "Observaciones"
        Me.uxColumnPeriodosObservaciones.Name = "uxColumnPeriodosObservaciones"
        Me.uxColumnPeriodosObservaciones.ReadOnly = True
        Me.uxColumnPeriodosObservaciones.Width = 260
        '
        'uxColumnPeriodosValorColor
        '
        Me.uxColumnPeriodosValorColor.DataPropertyName = "ValorColor"
        Me.uxColumnPeriodosValorColor.HeaderText = "ValorColor"
        Me.uxColumnPeriodosValorColor.Name = "uxColumnPeriodosValorColor"
        Me.uxColumnPeriodosValorColor.ReadOnly = True
        Me.uxColumnPeriodosValorColor.Visible = False
        '
        'uxColumnPeriodosColor
        '
        Me.uxColumnPeriodosColor.HeaderText = "Color"
        Me.uxColumnPeriodosColor.Name = "uxColumnPeriodosColor"
        Me.uxColumnPeriodosColor.ReadOnly = True
        Me.uxColumnPeriodosColor.Width = 80
        '
        'uxgbxCalendario
        '
        Me.uxgbxCalendario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxCalendario.Controls.Add(Me.uxpnlCalendario)
        Me.uxgbxCalendario.Location = New System.Drawing.Point(10, 336)
        Me.uxgbxCalendario.Name = "uxgbxCalendario"
        Me.uxgbxCalendario.Size = New System.Drawing.Size(965, 309)
        Me.uxgbxCalendario.TabIndex = 9
        Me.uxgbxCalendario.TabStop = False
        Me.uxgbxCalendario.Text = "Calendario"
        Me.uxgbxCalendario.Visible = False
        '
        'uxchkVerCalendario
        '
        Me.uxchkVerCalendario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkVerCalendario.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkVerCalendario.AutoSize = True
        Me.uxchkVerCalendario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.uxchkVerCalendario.Location = New System.Drawing.Point(23, 651)
        Me.uxchkVerCalendario.Name = "uxchkVerCalendario"
        Me.uxchkVerCalendario.Size = New System.Drawing.Size(85, 23)
        Me.uxchkVerCalendario.TabIndex = 3
        Me.uxchkVerCalendario.Text = "Ver calendario"
        Me.uxchkVerCalendario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkVerCalendario.UseVisualStyleBackColor = True
        '
        'uxtxtCadenaNombresPropietarios
        '
        Me.uxtxtCadenaNombresPropietarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCadenaNombresPropietarios.AutoCubrir = False
        Me.uxtxtCadenaNombresPropietarios.AutoGuardar = False
        Me.uxtxtCadenaNombresPropietarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCadenaNombresPropietarios.Bloqueado = True
        Me.uxtxtCadenaNombresPropietarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCadenaNombresPropietarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCadenaNombresPropietarios.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCadenaNombresPropietarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCadenaNombresPropietarios.Formato = Nothing
        Me.uxtxtCadenaNombresPropietarios.Label.AutoSize = True
        Me.uxtxtCadenaNombresPropietarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCadenaNombresPropietarios.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtCadenaNombresPropietarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCadenaNombresPropietarios.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCadenaNombresPropietarios.Label.Size = New System.Drawing.Size(154, 13)
        Me.uxtxtCadenaNombresPropietarios.Label.TabIndex = 0
        Me.uxtxtCadenaNombresPropietarios.Label.Text = "Este calendario se asignará a :"
        Me.uxtxtCadenaNombresPropietarios.Location = New System.Drawing.Point(235, 651)
        Me.uxtxtCadenaNombresPropietarios.MargenPanelControles = 50
        Me.uxtxtCadenaNombresPropietarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCadenaNombresPropietarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCadenaNombresPropietarios.Multiline = True
        Me.uxtxtCadenaNombresPropietarios.Name = "uxtxtCadenaNombresPropietarios"
        Me.uxtxtCadenaNombresPropietarios.NombreCampo = "CadenaNombresPropietarios"
        Me.uxtxtCadenaNombresPropietarios.NombreParametro = Nothing
        Me.uxtxtCadenaNombresPropietarios.Size = New System.Drawing.Size(590, 51)
        Me.uxtxtCadenaNombresPropietarios.TabIndex = 10
        Me.uxtxtCadenaNombresPropietarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCadenaNombresPropietarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxpnlFormCalendario
        '
        Me.uxpnlFormCalendario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpnlFormCalendario.Controls.Add(Me.uxgbxDatosPeriodos)
        Me.uxpnlFormCalendario.Controls.Add(Me.uxgbxDatosDias)
        Me.uxpnlFormCalendario.Location = New System.Drawing.Point(10, 108)
        Me.uxpnlFormCalendario.Name = "uxpnlFormCalendario"
        Me.uxpnlFormCalendario.Size = New System.Drawing.Size(965, 537)
        Me.uxpnlFormCalendario.TabIndex = 11
        '
        'uxpnlFormHorario
        '
        Me.uxpnlFormHorario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpnlFormHorario.Controls.Add(Me.uxgbxDatosHorario)
        Me.uxpnlFormHorario.Location = New System.Drawing.Point(10, 108)
        Me.uxpnlFormHorario.Name = "uxpnlFormHorario"
        Me.uxpnlFormHorario.Size = New System.Drawing.Size(965, 537)
        Me.uxpnlFormHorario.TabIndex = 12
        '
        'uxgbxDatosHorario
        '
        Me.uxgbxDatosHorario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxchkDomingo)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxchkSabado)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxchkViernes)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxchkJueves)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxchkMiercoles)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxchkMartes)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxchkLunes)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxlblDiaSemana)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxlblColorHorario)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxpbxColorHorario)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxpckHorarioFin)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxpckHorarioInicio)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxbtnModificarHorario)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxbtnEliminarHorario)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxbtnAñadirHorario)
        Me.uxgbxDatosHorario.Controls.Add(Me.uxgrdHorario)
        Me.uxgbxDatosHorario.Location = New System.Drawing.Point(0, 0)
        Me.uxgbxDatosHorario.Name = "uxgbxDatosHorario"
        Me.uxgbxDatosHorario.Size = New System.Drawing.Size(965, 222)
        Me.uxgbxDatosHorario.TabIndex = 2
        Me.uxgbxDatosHorario.TabStop = False
        Me.uxgbxDatosHorario.Text = "Datos del horario"
        '
        'uxchkDomingo
        '
        Me.uxchkDomingo.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkDomingo.AutoSize = True
        Me.uxchkDomingo.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkDomingo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uxchkDomingo.Location = New System.Drawing.Point(288, 17)
        Me.uxchkDomingo.Name = "uxchkDomingo"
        Me.uxchkDomingo.Size = New System.Drawing.Size(25, 23)
        Me.uxchkDomingo.TabIndex = 28
        Me.uxchkDomingo.Text = "D"
        Me.uxchkDomingo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkDomingo.UseVisualStyleBackColor = True
        '
        'uxchkSabado
        '
        Me.uxchkSabado.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkSabado.AutoSize = True
        Me.uxchkSabado.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkSabado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uxchkSabado.Location = New System.Drawing.Point(259, 17)
        Me.uxchkSabado.Name = "uxchkSabado"
        Me.uxchkSabado.Size = New System.Drawing.Size(24, 23)
        Me.uxchkSabado.TabIndex = 27
        Me.uxchkSabado.Text = "S"
        Me.uxchkSabado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkSabado.UseVisualStyleBackColor = True
        '
        'uxchkViernes
        '
        Me.uxchkViernes.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkViernes.AutoSize = True
        Me.uxchkViernes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkViernes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uxchkViernes.Location = New System.Drawing.Point(230, 17)
        Me.uxchkViernes.Name = "uxchkViernes"
        Me.uxchkViernes.Size = New System.Drawing.Size(24, 23)
        Me.uxchkViernes.TabIndex = 26
        Me.uxchkViernes.Text = "V"
        Me.uxchkViernes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkViernes.UseVisualStyleBackColor = True
        '
        'uxchkJueves
        '
        Me.uxchkJueves.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkJueves.AutoSize = True
        Me.uxchkJueves.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkJueves.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uxchkJueves.Location = New System.Drawing.Point(202, 17)
        Me.uxchkJueves.Name = "uxchkJueves"
        Me.uxchkJueves.Size = New System.Drawing.Size(22, 23)
        Me.uxchkJueves.TabIndex = 25
        Me.uxchkJueves.Text = "J"
        Me.uxchkJueves.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkJueves.UseVisualStyleBackColor = True
        '
        'uxchkMiercoles
        '
        Me.uxchkMiercoles.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkMiercoles.AutoSize = True
        Me.uxchkMiercoles.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkMiercoles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uxchkMiercoles.Location = New System.Drawing.Point(173, 17)
        Me.uxchkMiercoles.Name = "uxchkMiercoles"
        Me.uxchkMiercoles.Size = New System.Drawing.Size(24, 23)
        Me.uxchkMiercoles.TabIndex = 24
        Me.uxchkMiercoles.Text = "X"
        Me.uxchkMiercoles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkMiercoles.UseVisualStyleBackColor = True
        '
        'uxchkMartes
        '
        Me.uxchkMartes.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkMartes.AutoSize = True
        Me.uxchkMartes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkMartes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uxchkMartes.Location = New System.Drawing.Point(142, 17)
        Me.uxchkMartes.Name = "uxchkMartes"
        Me.uxchkMartes.Size = New System.Drawing.Size(26, 23)
        Me.uxchkMartes.TabIndex = 23
        Me.uxchkMartes.Text = "M"
        Me.uxchkMartes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkMartes.UseVisualStyleBackColor = True
        '
        'uxchkLunes
        '
        Me.uxchkLunes.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkLunes.AutoSize = True
        Me.uxchkLunes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkLunes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.uxchkLunes.Location = New System.Drawing.Point(114, 17)
        Me.uxchkLunes.Name = "uxchkLunes"
        Me.uxchkLunes.Size = New System.Drawing.Size(23, 23)
        Me.uxchkLunes.TabIndex = 22
        Me.uxchkLunes.Text = "L"
        Me.uxchkLunes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkLunes.UseVisualStyleBackColor = True
        '
        'uxlblDiaSemana
        '
        Me.uxlblDiaSemana.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblDiaSemana.AutoSize = True
        Me.uxlblDiaSemana.Location = New System.Drawing.Point(20, 22)
        Me.uxlblDiaSemana.Name = "uxlblDiaSemana"
        Me.uxlblDiaSemana.Size = New System.Drawing.Size(88, 13)
        Me.uxlblDiaSemana.TabIndex = 21
        Me.uxlblDiaSemana.Text = "Dia de la semana"
        '
        'uxlblColorHorario
        '
        Me.uxlblColorHorario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblColorHorario.AutoSize = True
        Me.uxlblColorHorario.Location = New System.Drawing.Point(606, 21)
        Me.uxlblColorHorario.Name = "uxlblColorHorario"
        Me.uxlblColorHorario.Size = New System.Drawing.Size(32, 13)
        Me.uxlblColorHorario.TabIndex = 7
        Me.uxlblColorHorario.Text = "Color"
        '
        'uxpbxColorHorario
        '
        Me.uxpbxColorHorario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpbxColorHorario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpbxColorHorario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.uxpbxColorHorario.Location = New System.Drawing.Point(644, 17)
        Me.uxpbxColorHorario.Name = "uxpbxColorHorario"
        Me.uxpbxColorHorario.Size = New System.Drawing.Size(79, 21)
        Me.uxpbxColorHorario.TabIndex = 20
        Me.uxpbxColorHorario.TabStop = False
        '
        'uxpckHorarioFin
        '
        Me.uxpckHorarioFin.AutoCubrir = False
        Me.uxpckHorarioFin.AutoGuardar = False
        Me.uxpckHorarioFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHorarioFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHorarioFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckHorarioFin.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckHorarioFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckHorarioFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckHorarioFin.Label.AutoSize = True
        Me.uxpckHorarioFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHorarioFin.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckHorarioFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHorarioFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckHorarioFin.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxpckHorarioFin.Label.TabIndex = 0
        Me.uxpckHorarioFin.Label.Text = "Hora fin"
        Me.uxpckHorarioFin.Location = New System.Drawing.Point(473, 17)
        Me.uxpckHorarioFin.MargenPanelControles = -65
        Me.uxpckHorarioFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHorarioFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHorarioFin.Name = "uxpckHorarioFin"
        Me.uxpckHorarioFin.NombreCampo = Nothing
        Me.uxpckHorarioFin.NombreParametro = Nothing
        Me.uxpckHorarioFin.ShowCheckBox = False
        Me.uxpckHorarioFin.Size = New System.Drawing.Size(118, 24)
        Me.uxpckHorarioFin.TabIndex = 4
        '
        'uxpckHorarioInicio
        '
        Me.uxpckHorarioInicio.AutoCubrir = False
        Me.uxpckHorarioInicio.AutoGuardar = False
        Me.uxpckHorarioInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHorarioInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHorarioInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckHorarioInicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckHorarioInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckHorarioInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckHorarioInicio.Label.AutoSize = True
        Me.uxpckHorarioInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHorarioInicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckHorarioInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHorarioInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckHorarioInicio.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxpckHorarioInicio.Label.TabIndex = 0
        Me.uxpckHorarioInicio.Label.Text = "Hora inicio"
        Me.uxpckHorarioInicio.Location = New System.Drawing.Point(335, 17)
        Me.uxpckHorarioInicio.MargenPanelControles = -55
        Me.uxpckHorarioInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHorarioInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHorarioInicio.Name = "uxpckHorarioInicio"
        Me.uxpckHorarioInicio.NombreCampo = Nothing
        Me.uxpckHorarioInicio.NombreParametro = Nothing
        Me.uxpckHorarioInicio.ShowCheckBox = False
        Me.uxpckHorarioInicio.Size = New System.Drawing.Size(125, 24)
        Me.uxpckHorarioInicio.TabIndex = 3
        '
        'uxbtnModificarHorario
        '
        Me.uxbtnModificarHorario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarHorario.Location = New System.Drawing.Point(921, 75)
        Me.uxbtnModificarHorario.Name = "uxbtnModificarHorario"
        Me.uxbtnModificarHorario.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarHorario.TabIndex = 11
        Me.uxbtnModificarHorario.Tag = "Modificar16"
        Me.uxbtnModificarHorario.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarHorario
        '
        Me.uxbtnEliminarHorario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarHorario.Location = New System.Drawing.Point(921, 108)
        Me.uxbtnEliminarHorario.Name = "uxbtnEliminarHorario"
        Me.uxbtnEliminarHorario.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarHorario.TabIndex = 12
        Me.uxbtnEliminarHorario.TabStop = False
        Me.uxbtnEliminarHorario.Tag = "CheckNo16"
        Me.uxbtnEliminarHorario.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirHorario
        '
        Me.uxbtnAñadirHorario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirHorario.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirHorario.Location = New System.Drawing.Point(921, 45)
        Me.uxbtnAñadirHorario.Name = "uxbtnAñadirHorario"
        Me.uxbtnAñadirHorario.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirHorario.TabIndex = 10
        Me.uxbtnAñadirHorario.Tag = "Anadir16"
        Me.uxbtnAñadirHorario.UseVisualStyleBackColor = True
        '
        'uxgrdHorario
        '
        Me.uxgrdHorario.AllowUserToAddRows = False
        Me.uxgrdHorario.AllowUserToDeleteRows = False
        Me.uxgrdHorario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdHorario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdHorario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnHorarioDia, Me.uxColumnHorarioPeriodo, Me.uxColumnHorarioFecha, Me.uxColumnHorarioDiaSemana, Me.uxColumnHorarioNombreDiaSemana, Me.uxColumnHorarioHoraInicio, Me.uxColumnHorarioHoraFin, Me.uxColumnHorarioNumeroHoras, Me.uxColumnHorarioDescripcion, Me.uxColumnHorarioObservaciones, Me.uxColumnHorarioValorColor, Me.uxColumnHorarioColor})
        Me.uxgrdHorario.Location = New System.Drawing.Point(15, 46)
        Me.uxgrdHorario.MultiSelect = False
        Me.uxgrdHorario.Name = "uxgrdHorario"
        Me.uxgrdHorario.ReadOnly = True
        Me.uxgrdHorario.Size = New System.Drawing.Size(900, 170)
        Me.uxgrdHorario.TabIndex = 9
        Me.uxgrdHorario.VirtualMode = True
        '
        'uxColumnHorarioDia
        '
        Me.uxColumnHorarioDia.DataPropertyName = "IdCalendarioDia"
        Me.uxColumnHorarioDia.HeaderText = "IdCalendarioDia"
        Me.uxColumnHorarioDia.Name = "uxColumnHorarioDia"
        Me.uxColumnHorarioDia.ReadOnly = True
        Me.uxColumnHorarioDia.Visible = False
        '
        'uxColumnHorarioPeriodo
        '
        Me.uxColumnHorarioPeriodo.DataPropertyName = "IdCalendarioPeriodo"
        Me.uxColumnHorarioPeriodo.HeaderText = "IdCalendarioPeriodo"
        Me.uxColumnHorarioPeriodo.Name = "uxColumnHorarioPeriodo"
        Me.uxColumnHorarioPeriodo.ReadOnly = True
        Me.uxColumnHorarioPeriodo.Visible = False
        '
        'uxColumnHorarioFecha
        '
        Me.uxColumnHorarioFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle6.Format = "d"
        Me.uxColumnHorarioFecha.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnHorarioFecha.HeaderText = "Fecha"
        Me.uxColumnHorarioFecha.Name = "uxColumnHorarioFecha"
        Me.uxColumnHorarioFecha.ReadOnly = True
        Me.uxColumnHorarioFecha.Visible = False
        Me.uxColumnHorarioFecha.Width = 70
        '
        'uxColumnHorarioDiaSemana
        '
        Me.uxColumnHorarioDiaSemana.DataPropertyName = "DiaSemana"
        Me.uxColumnHorarioDiaSemana.HeaderText = "DiaSemana"
        Me.uxColumnHorarioDiaSemana.Name = "uxColumnHorarioDiaSemana"
        Me.uxColumnHorarioDiaSemana.ReadOnly = True
        Me.uxColumnHorarioDiaSemana.Visible = False
        '
        'uxColumnHorarioNombreDiaSemana
        '
        Me.uxColumnHorarioNombreDiaSemana.DataPropertyName = "NombreDiaSemana"
        Me.uxColumnHorarioNombreDiaSemana.HeaderText = "Dia"
        Me.uxColumnHorarioNombreDiaSemana.Name = "uxColumnHorarioNombreDiaSemana"
        Me.uxColumnHorarioNombreDiaSemana.ReadOnly = True
        '
        'uxColumnHorarioHoraInicio
        '
        Me.uxColumnHorarioHoraInicio.DataPropertyName = "HoraInicio"
        DataGridViewCellStyle7.Format = "t"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.uxColumnHorarioHoraInicio.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnHorarioHoraInicio.HeaderText = "Hora inicio"
        Me.uxColumnHorarioHoraInicio.Name = "uxColumnHorarioHoraInicio"
        Me.uxColumnHorarioHoraInicio.ReadOnly = True
        Me.uxColumnHorarioHoraInicio.Width = 80
        '
        'uxColumnHorarioHoraFin
        '
        Me.uxColumnHorarioHoraFin.DataPropertyName = "HoraFin"
        DataGridViewCellStyle8.Format = "t"
        Me.uxColumnHorarioHoraFin.DefaultCellStyle = DataGridViewCellStyle8
        Me.uxColumnHorarioHoraFin.HeaderText = "Hora fin"
        Me.uxColumnHorarioHoraFin.Name = "uxColumnHorarioHoraFin"
        Me.uxColumnHorarioHoraFin.ReadOnly = True
        Me.uxColumnHorarioHoraFin.Width = 70
        '
        'uxColumnHorarioNumeroHoras
        '
        Me.uxColumnHorarioNumeroHoras.DataPropertyName = "NumeroHoras"
        Me.uxColumnHorarioNumeroHoras.HeaderText = "Núm. horas"
        Me.uxColumnHorarioNumeroHoras.Name = "uxColumnHorarioNumeroHoras"
        Me.uxColumnHorarioNumeroHoras.ReadOnly = True
        Me.uxColumnHorarioNumeroHoras.Visible = False
        Me.uxColumnHorarioNumeroHoras.Width = 90
        '
        'uxColumnHorarioDescripcion
        '
        Me.uxColumnHorarioDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnHorarioDescripcion.HeaderText = "Descripción"
        Me.uxColumnHorarioDescripcion.Name = "uxColumnHorarioDescripcion"
        Me.uxColumnHorarioDescripcion.ReadOnly = True
        Me.uxColumnHorarioDescripcion.Visible = False
        Me.uxColumnHorarioDescripcion.Width = 200
        '
        'uxColumnHorarioObservaciones
        '
        Me.uxColumnHorarioObservaciones.DataPropertyName = "Observaciones"
        Me.uxColumnHorarioObservaciones.HeaderText = "Observaciones"
        Me.uxColumnHorarioObservaciones.Name = "uxColumnHorarioObservaciones"
        Me.uxColumnHorarioObservaciones.ReadOnly = True
        Me.uxColumnHorarioObservaciones.Visible = False
        Me.uxColumnHorarioObservaciones.Width = 260
        '
        'uxColumnHorarioValorColor
        '
        Me.uxColumnHorarioValorColor.DataPropertyName = "ValorColor"
        Me.uxColumnHorarioValorColor.HeaderText = "ValorColor"
        Me.uxColumnHorarioValorColor.Name = "uxColumnHorarioValorColor"
        Me.uxColumnHorarioValorColor.ReadOnly = True
        Me.uxColumnHorarioValorColor.Visible = False
        '
        'uxColumnHorarioColor
        '
        Me.uxColumnHorarioColor.HeaderText = "Color"
        Me.uxColumnHorarioColor.Name = "uxColumnHorarioColor"
        Me.uxColumnHorarioColor.ReadOnly = True
        Me.uxColumnHorarioColor.Width = 80
        '
        'CalendariosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.ActivarSeguimientoDeCambios = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(985, 718)
        Me.Controls.Add(Me.uxgbxCalendario)
        Me.Controls.Add(Me.uxpnlFormHorario)
        Me.Controls.Add(Me.uxpnlFormCalendario)
        Me.Controls.Add(Me.uxgbxDatosCalendario)
        Me.Controls.Add(Me.uxtxtCadenaNombresPropietarios)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxchkVerCalendario)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CalendariosModiForm"
        Me.NombreId = "@IdCalendario"
        Me.NombreIdRegistro = "IdCalendario"
        Me.ProcDelete = "up_Calendarios_Delete"
        Me.ProcInsert = "up_Calendarios_Insert"
        Me.ProcSelect = "up_Calendarios_Select"
        Me.ProcUpdate = "up_Calendarios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Calendario16"
        Me.Text = "Añadir / modificar calendario"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatosDias.ResumeLayout(False)
        Me.uxgbxDatosDias.PerformLayout()
        CType(Me.uxpbxColorDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdDias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatosCalendario.ResumeLayout(False)
        Me.uxgbxDatosCalendario.PerformLayout()
        CType(Me.uxpbxColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxpnlCalendario.ResumeLayout(False)
        Me.uxgbxDatosPeriodos.ResumeLayout(False)
        Me.uxgbxDatosPeriodos.PerformLayout()
        CType(Me.uxpbxColorPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdPeriodos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxCalendario.ResumeLayout(False)
        Me.uxpnlFormCalendario.ResumeLayout(False)
        Me.uxpnlFormHorario.ResumeLayout(False)
        Me.uxgbxDatosHorario.ResumeLayout(False)
        Me.uxgbxDatosHorario.PerformLayout()
        CType(Me.uxpbxColorHorario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdHorario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
