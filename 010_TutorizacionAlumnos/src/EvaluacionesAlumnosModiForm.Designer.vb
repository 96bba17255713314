<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvaluacionesAlumnosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxGroupBoxContratoAlumno = New System.Windows.Forms.GroupBox
        Me.uxtxtOcupacionProfesional = New System.Windows.Forms.TextBox
        Me.uxlblOcupacionProfesional = New System.Windows.Forms.Label
        Me.uxtxtTipo = New System.Windows.Forms.TextBox
        Me.uxtxtTelefonoAlumno = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoAlumno = New System.Windows.Forms.Label
        Me.uxlblFechaFin = New System.Windows.Forms.Label
        Me.uxpckFechaFin = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaInicio = New System.Windows.Forms.Label
        Me.uxpckFechaInicio = New System.Windows.Forms.DateTimePicker
        Me.uxtxtAlumno = New System.Windows.Forms.TextBox
        Me.uxlblAlumno = New System.Windows.Forms.Label
        Me.uxtxtEmpresa = New System.Windows.Forms.TextBox
        Me.uxlblEmpresa = New System.Windows.Forms.Label
        Me.uxlblTipo = New System.Windows.Forms.Label
        Me.uxlblFechaCelebracion = New System.Windows.Forms.Label
        Me.uxpckFechaCelebracion = New System.Windows.Forms.DateTimePicker
        Me.uxtxtCodigo = New System.Windows.Forms.TextBox
        Me.uxlblCodigo = New System.Windows.Forms.Label
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBoxDatosExamenEvaluacion = New System.Windows.Forms.GroupBox
        Me.uxtxtModulo = New System.Windows.Forms.TextBox
        Me.uxlblFechaFinModulo = New System.Windows.Forms.Label
        Me.uxpckFechaFinModulo = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaInicioModulo = New System.Windows.Forms.Label
        Me.uxpckFechaInicioModulo = New System.Windows.Forms.DateTimePicker
        Me.uxtxtHoras = New System.Windows.Forms.TextBox
        Me.uxtxtExamen = New System.Windows.Forms.TextBox
        Me.uxlblExamen = New System.Windows.Forms.Label
        Me.uxlblHoras = New System.Windows.Forms.Label
        Me.uxlblModulo = New System.Windows.Forms.Label
        Me.uxlblSemestre = New System.Windows.Forms.Label
        Me.uxtxtSemestre = New System.Windows.Forms.TextBox
        Me.uxGroupBoxControlEvaluacion = New System.Windows.Forms.GroupBox
        Me.uxchkImposibleContactarSegLlamReevaluacion = New System.Windows.Forms.CheckBox
        Me.uxlblSegLlamReevaluacion = New System.Windows.Forms.Label
        Me.uxpckFechaSegLlamReevaluacion = New System.Windows.Forms.DateTimePicker
        Me.uxlblObservacionesSegLlamReevaluacion = New System.Windows.Forms.Label
        Me.uxtxtObservacionesSegLlamReevaluacion = New System.Windows.Forms.TextBox
        Me.uxlblFechaSegLlamReevaluacion = New System.Windows.Forms.Label
        Me.uxchkImposibleContactarPrimLlamReevaluacion = New System.Windows.Forms.CheckBox
        Me.uxlblPrimLlamReevaluacion = New System.Windows.Forms.Label
        Me.uxpckFechaPrimLlamReevaluacion = New System.Windows.Forms.DateTimePicker
        Me.uxlblObservacionesPrimLlamReevaluacion = New System.Windows.Forms.Label
        Me.uxtxtObservacionesPrimLlamReevaluacion = New System.Windows.Forms.TextBox
        Me.uxlblFechaPrimLlamReevaluacion = New System.Windows.Forms.Label
        Me.uxchkImposibleContactarSegLlamRecordatorio = New System.Windows.Forms.CheckBox
        Me.uxlblSegLlamRecordatorio = New System.Windows.Forms.Label
        Me.uxpckFechaSegLlamRecordatorio = New System.Windows.Forms.DateTimePicker
        Me.uxlblObservacionesSegLlamRecordatorio = New System.Windows.Forms.Label
        Me.uxtxtObservacionesSegLlamRecordatorio = New System.Windows.Forms.TextBox
        Me.uxlblFechaSegLlamRecordatorio = New System.Windows.Forms.Label
        Me.uxchkImposibleContactarPrimLlamRecordatorio = New System.Windows.Forms.CheckBox
        Me.uxtxtFechaEvaluacionTeorica = New System.Windows.Forms.TextBox
        Me.uxtxtFechaLimiteComNota = New System.Windows.Forms.TextBox
        Me.uxtxtFechaRecepcionExamen = New System.Windows.Forms.TextBox
        Me.uxlblPrimLlamRecordatorio = New System.Windows.Forms.Label
        Me.uxchkNecesidadReevaluacion = New System.Windows.Forms.CheckBox
        Me.uxpckFechaPrimLlamRecordatorio = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaRecepcionExamen = New System.Windows.Forms.Label
        Me.uxlblObservacionesPrimLlamRecordatorio = New System.Windows.Forms.Label
        Me.uxtxtNotaExamen = New System.Windows.Forms.TextBox
        Me.uxtxtObservacionesPrimLlamRecordatorio = New System.Windows.Forms.TextBox
        Me.uxlblFechaEvaluacionTeorica = New System.Windows.Forms.Label
        Me.uxlblFechaPrimLlamRecordatorio = New System.Windows.Forms.Label
        Me.uxlblFechaLimiteComNota = New System.Windows.Forms.Label
        Me.uxlblNotaExamen = New System.Windows.Forms.Label
        Me.uxpckFechaComNota = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaComNota = New System.Windows.Forms.Label
        Me.uxbtnNuevaConsulta = New System.Windows.Forms.Button
        Me.uxGroupBoxContratoAlumno.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxDatosExamenEvaluacion.SuspendLayout()
        Me.uxGroupBoxControlEvaluacion.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(877, 671)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(943, 671)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBoxContratoAlumno
        '
        Me.uxGroupBoxContratoAlumno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxtxtOcupacionProfesional)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblOcupacionProfesional)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxtxtTipo)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxtxtTelefonoAlumno)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblTelefonoAlumno)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblFechaFin)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxpckFechaFin)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblFechaInicio)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxpckFechaInicio)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxtxtAlumno)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblAlumno)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxtxtEmpresa)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblEmpresa)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblTipo)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblFechaCelebracion)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxpckFechaCelebracion)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxtxtCodigo)
        Me.uxGroupBoxContratoAlumno.Controls.Add(Me.uxlblCodigo)
        Me.uxGroupBoxContratoAlumno.Location = New System.Drawing.Point(12, 9)
        Me.uxGroupBoxContratoAlumno.Name = "uxGroupBoxContratoAlumno"
        Me.uxGroupBoxContratoAlumno.Size = New System.Drawing.Size(992, 131)
        Me.uxGroupBoxContratoAlumno.TabIndex = 0
        Me.uxGroupBoxContratoAlumno.TabStop = False
        Me.uxGroupBoxContratoAlumno.Text = "Datos del contrato / alumno"
        '
        'uxtxtOcupacionProfesional
        '
        Me.uxtxtOcupacionProfesional.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtOcupacionProfesional.Enabled = False
        Me.uxtxtOcupacionProfesional.Location = New System.Drawing.Point(562, 92)
        Me.uxtxtOcupacionProfesional.Name = "uxtxtOcupacionProfesional"
        Me.uxtxtOcupacionProfesional.Size = New System.Drawing.Size(410, 21)
        Me.uxtxtOcupacionProfesional.TabIndex = 17
        '
        'uxlblOcupacionProfesional
        '
        Me.uxlblOcupacionProfesional.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblOcupacionProfesional.AutoSize = True
        Me.uxlblOcupacionProfesional.Location = New System.Drawing.Point(499, 96)
        Me.uxlblOcupacionProfesional.Name = "uxlblOcupacionProfesional"
        Me.uxlblOcupacionProfesional.Size = New System.Drawing.Size(63, 13)
        Me.uxlblOcupacionProfesional.TabIndex = 16
        Me.uxlblOcupacionProfesional.Text = "Ocup. prof."
        '
        'uxtxtTipo
        '
        Me.uxtxtTipo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtTipo.Enabled = False
        Me.uxtxtTipo.Location = New System.Drawing.Point(457, 32)
        Me.uxtxtTipo.Name = "uxtxtTipo"
        Me.uxtxtTipo.Size = New System.Drawing.Size(167, 21)
        Me.uxtxtTipo.TabIndex = 5
        '
        'uxtxtTelefonoAlumno
        '
        Me.uxtxtTelefonoAlumno.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtTelefonoAlumno.Enabled = False
        Me.uxtxtTelefonoAlumno.Location = New System.Drawing.Point(82, 91)
        Me.uxtxtTelefonoAlumno.Name = "uxtxtTelefonoAlumno"
        Me.uxtxtTelefonoAlumno.Size = New System.Drawing.Size(410, 21)
        Me.uxtxtTelefonoAlumno.TabIndex = 15
        '
        'uxlblTelefonoAlumno
        '
        Me.uxlblTelefonoAlumno.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblTelefonoAlumno.AutoSize = True
        Me.uxlblTelefonoAlumno.Location = New System.Drawing.Point(21, 95)
        Me.uxlblTelefonoAlumno.Name = "uxlblTelefonoAlumno"
        Me.uxlblTelefonoAlumno.Size = New System.Drawing.Size(60, 13)
        Me.uxlblTelefonoAlumno.TabIndex = 14
        Me.uxlblTelefonoAlumno.Text = "Tlf. alumno"
        '
        'uxlblFechaFin
        '
        Me.uxlblFechaFin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblFechaFin.AutoSize = True
        Me.uxlblFechaFin.Location = New System.Drawing.Point(817, 36)
        Me.uxlblFechaFin.Name = "uxlblFechaFin"
        Me.uxlblFechaFin.Size = New System.Drawing.Size(66, 13)
        Me.uxlblFechaFin.TabIndex = 8
        Me.uxlblFechaFin.Text = "Fecha de fin"
        '
        'uxpckFechaFin
        '
        Me.uxpckFechaFin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxpckFechaFin.Enabled = False
        Me.uxpckFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFin.Location = New System.Drawing.Point(887, 32)
        Me.uxpckFechaFin.Name = "uxpckFechaFin"
        Me.uxpckFechaFin.ShowUpDown = True
        Me.uxpckFechaFin.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaFin.TabIndex = 9
        Me.uxpckFechaFin.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblFechaInicio
        '
        Me.uxlblFechaInicio.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblFechaInicio.AutoSize = True
        Me.uxlblFechaInicio.Location = New System.Drawing.Point(634, 36)
        Me.uxlblFechaInicio.Name = "uxlblFechaInicio"
        Me.uxlblFechaInicio.Size = New System.Drawing.Size(77, 13)
        Me.uxlblFechaInicio.TabIndex = 6
        Me.uxlblFechaInicio.Text = "Fecha de inicio"
        '
        'uxpckFechaInicio
        '
        Me.uxpckFechaInicio.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxpckFechaInicio.Enabled = False
        Me.uxpckFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicio.Location = New System.Drawing.Point(715, 32)
        Me.uxpckFechaInicio.Name = "uxpckFechaInicio"
        Me.uxpckFechaInicio.ShowUpDown = True
        Me.uxpckFechaInicio.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaInicio.TabIndex = 7
        Me.uxpckFechaInicio.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxtxtAlumno
        '
        Me.uxtxtAlumno.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtAlumno.Enabled = False
        Me.uxtxtAlumno.Location = New System.Drawing.Point(562, 63)
        Me.uxtxtAlumno.Name = "uxtxtAlumno"
        Me.uxtxtAlumno.Size = New System.Drawing.Size(410, 21)
        Me.uxtxtAlumno.TabIndex = 13
        '
        'uxlblAlumno
        '
        Me.uxlblAlumno.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblAlumno.AutoSize = True
        Me.uxlblAlumno.Location = New System.Drawing.Point(515, 67)
        Me.uxlblAlumno.Name = "uxlblAlumno"
        Me.uxlblAlumno.Size = New System.Drawing.Size(42, 13)
        Me.uxlblAlumno.TabIndex = 12
        Me.uxlblAlumno.Text = "Alumno"
        '
        'uxtxtEmpresa
        '
        Me.uxtxtEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtEmpresa.Enabled = False
        Me.uxtxtEmpresa.Location = New System.Drawing.Point(82, 63)
        Me.uxtxtEmpresa.Name = "uxtxtEmpresa"
        Me.uxtxtEmpresa.Size = New System.Drawing.Size(410, 21)
        Me.uxtxtEmpresa.TabIndex = 11
        '
        'uxlblEmpresa
        '
        Me.uxlblEmpresa.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblEmpresa.AutoSize = True
        Me.uxlblEmpresa.Location = New System.Drawing.Point(23, 67)
        Me.uxlblEmpresa.Name = "uxlblEmpresa"
        Me.uxlblEmpresa.Size = New System.Drawing.Size(48, 13)
        Me.uxlblEmpresa.TabIndex = 10
        Me.uxlblEmpresa.Text = "Empresa"
        '
        'uxlblTipo
        '
        Me.uxlblTipo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblTipo.AutoSize = True
        Me.uxlblTipo.Location = New System.Drawing.Point(426, 36)
        Me.uxlblTipo.Name = "uxlblTipo"
        Me.uxlblTipo.Size = New System.Drawing.Size(27, 13)
        Me.uxlblTipo.TabIndex = 4
        Me.uxlblTipo.Text = "Tipo"
        '
        'uxlblFechaCelebracion
        '
        Me.uxlblFechaCelebracion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblFechaCelebracion.AutoSize = True
        Me.uxlblFechaCelebracion.Location = New System.Drawing.Point(212, 36)
        Me.uxlblFechaCelebracion.Name = "uxlblFechaCelebracion"
        Me.uxlblFechaCelebracion.Size = New System.Drawing.Size(108, 13)
        Me.uxlblFechaCelebracion.TabIndex = 2
        Me.uxlblFechaCelebracion.Text = "Fecha de celebración"
        '
        'uxpckFechaCelebracion
        '
        Me.uxpckFechaCelebracion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxpckFechaCelebracion.Enabled = False
        Me.uxpckFechaCelebracion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCelebracion.Location = New System.Drawing.Point(324, 32)
        Me.uxpckFechaCelebracion.Name = "uxpckFechaCelebracion"
        Me.uxpckFechaCelebracion.ShowUpDown = True
        Me.uxpckFechaCelebracion.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaCelebracion.TabIndex = 3
        Me.uxpckFechaCelebracion.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtCodigo.Enabled = False
        Me.uxtxtCodigo.Location = New System.Drawing.Point(128, 33)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(62, 21)
        Me.uxtxtCodigo.TabIndex = 1
        '
        'uxlblCodigo
        '
        Me.uxlblCodigo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblCodigo.Location = New System.Drawing.Point(22, 29)
        Me.uxlblCodigo.Name = "uxlblCodigo"
        Me.uxlblCodigo.Size = New System.Drawing.Size(110, 29)
        Me.uxlblCodigo.TabIndex = 0
        Me.uxlblCodigo.Text = "Código de contrato de formación"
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(199, 198)
        '
        'uxGroupBoxDatosExamenEvaluacion
        '
        Me.uxGroupBoxDatosExamenEvaluacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxtxtModulo)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxlblFechaFinModulo)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxpckFechaFinModulo)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxlblFechaInicioModulo)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxpckFechaInicioModulo)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxtxtHoras)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxtxtExamen)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxlblExamen)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxlblHoras)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxlblModulo)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxlblSemestre)
        Me.uxGroupBoxDatosExamenEvaluacion.Controls.Add(Me.uxtxtSemestre)
        Me.uxGroupBoxDatosExamenEvaluacion.Location = New System.Drawing.Point(12, 146)
        Me.uxGroupBoxDatosExamenEvaluacion.Name = "uxGroupBoxDatosExamenEvaluacion"
        Me.uxGroupBoxDatosExamenEvaluacion.Size = New System.Drawing.Size(992, 92)
        Me.uxGroupBoxDatosExamenEvaluacion.TabIndex = 1
        Me.uxGroupBoxDatosExamenEvaluacion.TabStop = False
        Me.uxGroupBoxDatosExamenEvaluacion.Text = "Datos del examen / evaluación"
        '
        'uxtxtModulo
        '
        Me.uxtxtModulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtModulo.Enabled = False
        Me.uxtxtModulo.Location = New System.Drawing.Point(201, 23)
        Me.uxtxtModulo.Name = "uxtxtModulo"
        Me.uxtxtModulo.Size = New System.Drawing.Size(665, 21)
        Me.uxtxtModulo.TabIndex = 3
        '
        'uxlblFechaFinModulo
        '
        Me.uxlblFechaFinModulo.AutoSize = True
        Me.uxlblFechaFinModulo.Location = New System.Drawing.Point(203, 59)
        Me.uxlblFechaFinModulo.Name = "uxlblFechaFinModulo"
        Me.uxlblFechaFinModulo.Size = New System.Drawing.Size(66, 13)
        Me.uxlblFechaFinModulo.TabIndex = 8
        Me.uxlblFechaFinModulo.Text = "Fecha de fin"
        '
        'uxpckFechaFinModulo
        '
        Me.uxpckFechaFinModulo.Enabled = False
        Me.uxpckFechaFinModulo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinModulo.Location = New System.Drawing.Point(273, 55)
        Me.uxpckFechaFinModulo.Name = "uxpckFechaFinModulo"
        Me.uxpckFechaFinModulo.ShowUpDown = True
        Me.uxpckFechaFinModulo.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaFinModulo.TabIndex = 9
        Me.uxpckFechaFinModulo.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblFechaInicioModulo
        '
        Me.uxlblFechaInicioModulo.AutoSize = True
        Me.uxlblFechaInicioModulo.Location = New System.Drawing.Point(31, 59)
        Me.uxlblFechaInicioModulo.Name = "uxlblFechaInicioModulo"
        Me.uxlblFechaInicioModulo.Size = New System.Drawing.Size(77, 13)
        Me.uxlblFechaInicioModulo.TabIndex = 6
        Me.uxlblFechaInicioModulo.Text = "Fecha de inicio"
        '
        'uxpckFechaInicioModulo
        '
        Me.uxpckFechaInicioModulo.Enabled = False
        Me.uxpckFechaInicioModulo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioModulo.Location = New System.Drawing.Point(112, 55)
        Me.uxpckFechaInicioModulo.Name = "uxpckFechaInicioModulo"
        Me.uxpckFechaInicioModulo.ShowUpDown = True
        Me.uxpckFechaInicioModulo.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaInicioModulo.TabIndex = 7
        Me.uxpckFechaInicioModulo.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxtxtHoras
        '
        Me.uxtxtHoras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtHoras.Enabled = False
        Me.uxtxtHoras.Location = New System.Drawing.Point(913, 23)
        Me.uxtxtHoras.Name = "uxtxtHoras"
        Me.uxtxtHoras.Size = New System.Drawing.Size(48, 21)
        Me.uxtxtHoras.TabIndex = 5
        '
        'uxtxtExamen
        '
        Me.uxtxtExamen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtExamen.Enabled = False
        Me.uxtxtExamen.Location = New System.Drawing.Point(415, 55)
        Me.uxtxtExamen.Name = "uxtxtExamen"
        Me.uxtxtExamen.Size = New System.Drawing.Size(547, 21)
        Me.uxtxtExamen.TabIndex = 11
        '
        'uxlblExamen
        '
        Me.uxlblExamen.AutoSize = True
        Me.uxlblExamen.Location = New System.Drawing.Point(366, 59)
        Me.uxlblExamen.Name = "uxlblExamen"
        Me.uxlblExamen.Size = New System.Drawing.Size(45, 13)
        Me.uxlblExamen.TabIndex = 10
        Me.uxlblExamen.Text = "Examen"
        '
        'uxlblHoras
        '
        Me.uxlblHoras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblHoras.AutoSize = True
        Me.uxlblHoras.Location = New System.Drawing.Point(876, 27)
        Me.uxlblHoras.Name = "uxlblHoras"
        Me.uxlblHoras.Size = New System.Drawing.Size(35, 13)
        Me.uxlblHoras.TabIndex = 4
        Me.uxlblHoras.Text = "Horas"
        '
        'uxlblModulo
        '
        Me.uxlblModulo.AutoSize = True
        Me.uxlblModulo.Location = New System.Drawing.Point(159, 27)
        Me.uxlblModulo.Name = "uxlblModulo"
        Me.uxlblModulo.Size = New System.Drawing.Size(41, 13)
        Me.uxlblModulo.TabIndex = 2
        Me.uxlblModulo.Text = "Módulo"
        '
        'uxlblSemestre
        '
        Me.uxlblSemestre.AutoSize = True
        Me.uxlblSemestre.Location = New System.Drawing.Point(32, 27)
        Me.uxlblSemestre.Name = "uxlblSemestre"
        Me.uxlblSemestre.Size = New System.Drawing.Size(52, 13)
        Me.uxlblSemestre.TabIndex = 0
        Me.uxlblSemestre.Text = "Semestre"
        '
        'uxtxtSemestre
        '
        Me.uxtxtSemestre.Enabled = False
        Me.uxtxtSemestre.Location = New System.Drawing.Point(94, 23)
        Me.uxtxtSemestre.Name = "uxtxtSemestre"
        Me.uxtxtSemestre.Size = New System.Drawing.Size(48, 21)
        Me.uxtxtSemestre.TabIndex = 1
        '
        'uxGroupBoxControlEvaluacion
        '
        Me.uxGroupBoxControlEvaluacion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxchkImposibleContactarSegLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblSegLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxpckFechaSegLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblObservacionesSegLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtObservacionesSegLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaSegLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxchkImposibleContactarPrimLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblPrimLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxpckFechaPrimLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblObservacionesPrimLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtObservacionesPrimLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaPrimLlamReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxchkImposibleContactarSegLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblSegLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxpckFechaSegLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblObservacionesSegLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtObservacionesSegLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaSegLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxchkImposibleContactarPrimLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtFechaEvaluacionTeorica)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtFechaLimiteComNota)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtFechaRecepcionExamen)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblPrimLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxchkNecesidadReevaluacion)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxpckFechaPrimLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaRecepcionExamen)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblObservacionesPrimLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtNotaExamen)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxtxtObservacionesPrimLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaEvaluacionTeorica)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaPrimLlamRecordatorio)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaLimiteComNota)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblNotaExamen)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxpckFechaComNota)
        Me.uxGroupBoxControlEvaluacion.Controls.Add(Me.uxlblFechaComNota)
        Me.uxGroupBoxControlEvaluacion.Location = New System.Drawing.Point(12, 244)
        Me.uxGroupBoxControlEvaluacion.Name = "uxGroupBoxControlEvaluacion"
        Me.uxGroupBoxControlEvaluacion.Size = New System.Drawing.Size(992, 421)
        Me.uxGroupBoxControlEvaluacion.TabIndex = 2
        Me.uxGroupBoxControlEvaluacion.TabStop = False
        Me.uxGroupBoxControlEvaluacion.Text = "Control de la evaluación"
        '
        'uxchkImposibleContactarSegLlamReevaluacion
        '
        Me.uxchkImposibleContactarSegLlamReevaluacion.AutoSize = True
        Me.uxchkImposibleContactarSegLlamReevaluacion.Enabled = False
        Me.uxchkImposibleContactarSegLlamReevaluacion.Location = New System.Drawing.Point(19, 391)
        Me.uxchkImposibleContactarSegLlamReevaluacion.Name = "uxchkImposibleContactarSegLlamReevaluacion"
        Me.uxchkImposibleContactarSegLlamReevaluacion.Size = New System.Drawing.Size(120, 17)
        Me.uxchkImposibleContactarSegLlamReevaluacion.TabIndex = 34
        Me.uxchkImposibleContactarSegLlamReevaluacion.Text = "Imposible contactar"
        Me.uxchkImposibleContactarSegLlamReevaluacion.UseVisualStyleBackColor = True
        '
        'uxlblSegLlamReevaluacion
        '
        Me.uxlblSegLlamReevaluacion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblSegLlamReevaluacion.AutoSize = True
        Me.uxlblSegLlamReevaluacion.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.uxlblSegLlamReevaluacion.Location = New System.Drawing.Point(188, 330)
        Me.uxlblSegLlamReevaluacion.Name = "uxlblSegLlamReevaluacion"
        Me.uxlblSegLlamReevaluacion.Size = New System.Drawing.Size(623, 13)
        Me.uxlblSegLlamReevaluacion.TabIndex = 29
        Me.uxlblSegLlamReevaluacion.Text = "_______________________________________  2º Llamada por reevaluación  _______________________________________"
        '
        'uxpckFechaSegLlamReevaluacion
        '
        Me.uxpckFechaSegLlamReevaluacion.Checked = False
        Me.uxpckFechaSegLlamReevaluacion.Enabled = False
        Me.uxpckFechaSegLlamReevaluacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaSegLlamReevaluacion.Location = New System.Drawing.Point(16, 363)
        Me.uxpckFechaSegLlamReevaluacion.Name = "uxpckFechaSegLlamReevaluacion"
        Me.uxpckFechaSegLlamReevaluacion.ShowCheckBox = True
        Me.uxpckFechaSegLlamReevaluacion.Size = New System.Drawing.Size(101, 21)
        Me.uxpckFechaSegLlamReevaluacion.TabIndex = 32
        Me.uxpckFechaSegLlamReevaluacion.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblObservacionesSegLlamReevaluacion
        '
        Me.uxlblObservacionesSegLlamReevaluacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblObservacionesSegLlamReevaluacion.AutoSize = True
        Me.uxlblObservacionesSegLlamReevaluacion.Location = New System.Drawing.Point(137, 347)
        Me.uxlblObservacionesSegLlamReevaluacion.Name = "uxlblObservacionesSegLlamReevaluacion"
        Me.uxlblObservacionesSegLlamReevaluacion.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservacionesSegLlamReevaluacion.TabIndex = 31
        Me.uxlblObservacionesSegLlamReevaluacion.Text = "Observaciones"
        '
        'uxtxtObservacionesSegLlamReevaluacion
        '
        Me.uxtxtObservacionesSegLlamReevaluacion.AcceptsReturn = True
        Me.uxtxtObservacionesSegLlamReevaluacion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesSegLlamReevaluacion.Enabled = False
        Me.uxtxtObservacionesSegLlamReevaluacion.Location = New System.Drawing.Point(140, 363)
        Me.uxtxtObservacionesSegLlamReevaluacion.MaxLength = 1000
        Me.uxtxtObservacionesSegLlamReevaluacion.Multiline = True
        Me.uxtxtObservacionesSegLlamReevaluacion.Name = "uxtxtObservacionesSegLlamReevaluacion"
        Me.uxtxtObservacionesSegLlamReevaluacion.Size = New System.Drawing.Size(836, 45)
        Me.uxtxtObservacionesSegLlamReevaluacion.TabIndex = 33
        '
        'uxlblFechaSegLlamReevaluacion
        '
        Me.uxlblFechaSegLlamReevaluacion.AutoSize = True
        Me.uxlblFechaSegLlamReevaluacion.Enabled = False
        Me.uxlblFechaSegLlamReevaluacion.Location = New System.Drawing.Point(16, 345)
        Me.uxlblFechaSegLlamReevaluacion.Name = "uxlblFechaSegLlamReevaluacion"
        Me.uxlblFechaSegLlamReevaluacion.Size = New System.Drawing.Size(36, 13)
        Me.uxlblFechaSegLlamReevaluacion.TabIndex = 30
        Me.uxlblFechaSegLlamReevaluacion.Text = "Fecha"
        '
        'uxchkImposibleContactarPrimLlamReevaluacion
        '
        Me.uxchkImposibleContactarPrimLlamReevaluacion.AutoSize = True
        Me.uxchkImposibleContactarPrimLlamReevaluacion.Enabled = False
        Me.uxchkImposibleContactarPrimLlamReevaluacion.Location = New System.Drawing.Point(19, 308)
        Me.uxchkImposibleContactarPrimLlamReevaluacion.Name = "uxchkImposibleContactarPrimLlamReevaluacion"
        Me.uxchkImposibleContactarPrimLlamReevaluacion.Size = New System.Drawing.Size(120, 17)
        Me.uxchkImposibleContactarPrimLlamReevaluacion.TabIndex = 28
        Me.uxchkImposibleContactarPrimLlamReevaluacion.Text = "Imposible contactar"
        Me.uxchkImposibleContactarPrimLlamReevaluacion.UseVisualStyleBackColor = True
        '
        'uxlblPrimLlamReevaluacion
        '
        Me.uxlblPrimLlamReevaluacion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblPrimLlamReevaluacion.AutoSize = True
        Me.uxlblPrimLlamReevaluacion.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.uxlblPrimLlamReevaluacion.Location = New System.Drawing.Point(188, 246)
        Me.uxlblPrimLlamReevaluacion.Name = "uxlblPrimLlamReevaluacion"
        Me.uxlblPrimLlamReevaluacion.Size = New System.Drawing.Size(623, 13)
        Me.uxlblPrimLlamReevaluacion.TabIndex = 23
        Me.uxlblPrimLlamReevaluacion.Text = "_______________________________________  1º Llamada por reevaluación  _______________________________________"
        '
        'uxpckFechaPrimLlamReevaluacion
        '
        Me.uxpckFechaPrimLlamReevaluacion.Checked = False
        Me.uxpckFechaPrimLlamReevaluacion.Enabled = False
        Me.uxpckFechaPrimLlamReevaluacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaPrimLlamReevaluacion.Location = New System.Drawing.Point(16, 280)
        Me.uxpckFechaPrimLlamReevaluacion.Name = "uxpckFechaPrimLlamReevaluacion"
        Me.uxpckFechaPrimLlamReevaluacion.ShowCheckBox = True
        Me.uxpckFechaPrimLlamReevaluacion.Size = New System.Drawing.Size(101, 21)
        Me.uxpckFechaPrimLlamReevaluacion.TabIndex = 26
        Me.uxpckFechaPrimLlamReevaluacion.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblObservacionesPrimLlamReevaluacion
        '
        Me.uxlblObservacionesPrimLlamReevaluacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblObservacionesPrimLlamReevaluacion.AutoSize = True
        Me.uxlblObservacionesPrimLlamReevaluacion.Location = New System.Drawing.Point(137, 264)
        Me.uxlblObservacionesPrimLlamReevaluacion.Name = "uxlblObservacionesPrimLlamReevaluacion"
        Me.uxlblObservacionesPrimLlamReevaluacion.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservacionesPrimLlamReevaluacion.TabIndex = 25
        Me.uxlblObservacionesPrimLlamReevaluacion.Text = "Observaciones"
        '
        'uxtxtObservacionesPrimLlamReevaluacion
        '
        Me.uxtxtObservacionesPrimLlamReevaluacion.AcceptsReturn = True
        Me.uxtxtObservacionesPrimLlamReevaluacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesPrimLlamReevaluacion.Enabled = False
        Me.uxtxtObservacionesPrimLlamReevaluacion.Location = New System.Drawing.Point(140, 280)
        Me.uxtxtObservacionesPrimLlamReevaluacion.MaxLength = 1000
        Me.uxtxtObservacionesPrimLlamReevaluacion.Multiline = True
        Me.uxtxtObservacionesPrimLlamReevaluacion.Name = "uxtxtObservacionesPrimLlamReevaluacion"
        Me.uxtxtObservacionesPrimLlamReevaluacion.Size = New System.Drawing.Size(836, 45)
        Me.uxtxtObservacionesPrimLlamReevaluacion.TabIndex = 27
        '
        'uxlblFechaPrimLlamReevaluacion
        '
        Me.uxlblFechaPrimLlamReevaluacion.AutoSize = True
        Me.uxlblFechaPrimLlamReevaluacion.Enabled = False
        Me.uxlblFechaPrimLlamReevaluacion.Location = New System.Drawing.Point(16, 264)
        Me.uxlblFechaPrimLlamReevaluacion.Name = "uxlblFechaPrimLlamReevaluacion"
        Me.uxlblFechaPrimLlamReevaluacion.Size = New System.Drawing.Size(36, 13)
        Me.uxlblFechaPrimLlamReevaluacion.TabIndex = 24
        Me.uxlblFechaPrimLlamReevaluacion.Text = "Fecha"
        '
        'uxchkImposibleContactarSegLlamRecordatorio
        '
        Me.uxchkImposibleContactarSegLlamRecordatorio.AutoSize = True
        Me.uxchkImposibleContactarSegLlamRecordatorio.Enabled = False
        Me.uxchkImposibleContactarSegLlamRecordatorio.Location = New System.Drawing.Point(19, 226)
        Me.uxchkImposibleContactarSegLlamRecordatorio.Name = "uxchkImposibleContactarSegLlamRecordatorio"
        Me.uxchkImposibleContactarSegLlamRecordatorio.Size = New System.Drawing.Size(120, 17)
        Me.uxchkImposibleContactarSegLlamRecordatorio.TabIndex = 22
        Me.uxchkImposibleContactarSegLlamRecordatorio.Text = "Imposible contactar"
        Me.uxchkImposibleContactarSegLlamRecordatorio.UseVisualStyleBackColor = True
        '
        'uxlblSegLlamRecordatorio
        '
        Me.uxlblSegLlamRecordatorio.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblSegLlamRecordatorio.AutoSize = True
        Me.uxlblSegLlamRecordatorio.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.uxlblSegLlamRecordatorio.Location = New System.Drawing.Point(188, 161)
        Me.uxlblSegLlamRecordatorio.Name = "uxlblSegLlamRecordatorio"
        Me.uxlblSegLlamRecordatorio.Size = New System.Drawing.Size(617, 13)
        Me.uxlblSegLlamRecordatorio.TabIndex = 17
        Me.uxlblSegLlamRecordatorio.Text = "_______________________________________  2º Llamada de recordatorio  _______________________________________"
        '
        'uxpckFechaSegLlamRecordatorio
        '
        Me.uxpckFechaSegLlamRecordatorio.Checked = False
        Me.uxpckFechaSegLlamRecordatorio.Enabled = False
        Me.uxpckFechaSegLlamRecordatorio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaSegLlamRecordatorio.Location = New System.Drawing.Point(16, 196)
        Me.uxpckFechaSegLlamRecordatorio.Name = "uxpckFechaSegLlamRecordatorio"
        Me.uxpckFechaSegLlamRecordatorio.ShowCheckBox = True
        Me.uxpckFechaSegLlamRecordatorio.Size = New System.Drawing.Size(101, 21)
        Me.uxpckFechaSegLlamRecordatorio.TabIndex = 20
        Me.uxpckFechaSegLlamRecordatorio.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblObservacionesSegLlamRecordatorio
        '
        Me.uxlblObservacionesSegLlamRecordatorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblObservacionesSegLlamRecordatorio.AutoSize = True
        Me.uxlblObservacionesSegLlamRecordatorio.Location = New System.Drawing.Point(137, 180)
        Me.uxlblObservacionesSegLlamRecordatorio.Name = "uxlblObservacionesSegLlamRecordatorio"
        Me.uxlblObservacionesSegLlamRecordatorio.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservacionesSegLlamRecordatorio.TabIndex = 19
        Me.uxlblObservacionesSegLlamRecordatorio.Text = "Observaciones"
        '
        'uxtxtObservacionesSegLlamRecordatorio
        '
        Me.uxtxtObservacionesSegLlamRecordatorio.AcceptsReturn = True
        Me.uxtxtObservacionesSegLlamRecordatorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesSegLlamRecordatorio.Enabled = False
        Me.uxtxtObservacionesSegLlamRecordatorio.Location = New System.Drawing.Point(140, 196)
        Me.uxtxtObservacionesSegLlamRecordatorio.MaxLength = 1000
        Me.uxtxtObservacionesSegLlamRecordatorio.Multiline = True
        Me.uxtxtObservacionesSegLlamRecordatorio.Name = "uxtxtObservacionesSegLlamRecordatorio"
        Me.uxtxtObservacionesSegLlamRecordatorio.Size = New System.Drawing.Size(836, 45)
        Me.uxtxtObservacionesSegLlamRecordatorio.TabIndex = 21
        '
        'uxlblFechaSegLlamRecordatorio
        '
        Me.uxlblFechaSegLlamRecordatorio.AutoSize = True
        Me.uxlblFechaSegLlamRecordatorio.Enabled = False
        Me.uxlblFechaSegLlamRecordatorio.Location = New System.Drawing.Point(16, 180)
        Me.uxlblFechaSegLlamRecordatorio.Name = "uxlblFechaSegLlamRecordatorio"
        Me.uxlblFechaSegLlamRecordatorio.Size = New System.Drawing.Size(36, 13)
        Me.uxlblFechaSegLlamRecordatorio.TabIndex = 18
        Me.uxlblFechaSegLlamRecordatorio.Text = "Fecha"
        '
        'uxchkImposibleContactarPrimLlamRecordatorio
        '
        Me.uxchkImposibleContactarPrimLlamRecordatorio.AutoSize = True
        Me.uxchkImposibleContactarPrimLlamRecordatorio.Location = New System.Drawing.Point(19, 140)
        Me.uxchkImposibleContactarPrimLlamRecordatorio.Name = "uxchkImposibleContactarPrimLlamRecordatorio"
        Me.uxchkImposibleContactarPrimLlamRecordatorio.Size = New System.Drawing.Size(120, 17)
        Me.uxchkImposibleContactarPrimLlamRecordatorio.TabIndex = 16
        Me.uxchkImposibleContactarPrimLlamRecordatorio.Text = "Imposible contactar"
        Me.uxchkImposibleContactarPrimLlamRecordatorio.UseVisualStyleBackColor = True
        '
        'uxtxtFechaEvaluacionTeorica
        '
        Me.uxtxtFechaEvaluacionTeorica.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtFechaEvaluacionTeorica.Location = New System.Drawing.Point(866, 24)
        Me.uxtxtFechaEvaluacionTeorica.Name = "uxtxtFechaEvaluacionTeorica"
        Me.uxtxtFechaEvaluacionTeorica.Size = New System.Drawing.Size(83, 21)
        Me.uxtxtFechaEvaluacionTeorica.TabIndex = 9
        '
        'uxtxtFechaLimiteComNota
        '
        Me.uxtxtFechaLimiteComNota.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtFechaLimiteComNota.Location = New System.Drawing.Point(464, 24)
        Me.uxtxtFechaLimiteComNota.Name = "uxtxtFechaLimiteComNota"
        Me.uxtxtFechaLimiteComNota.Size = New System.Drawing.Size(83, 21)
        Me.uxtxtFechaLimiteComNota.TabIndex = 5
        '
        'uxtxtFechaRecepcionExamen
        '
        Me.uxtxtFechaRecepcionExamen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtFechaRecepcionExamen.Location = New System.Drawing.Point(272, 24)
        Me.uxtxtFechaRecepcionExamen.Name = "uxtxtFechaRecepcionExamen"
        Me.uxtxtFechaRecepcionExamen.Size = New System.Drawing.Size(83, 21)
        Me.uxtxtFechaRecepcionExamen.TabIndex = 3
        '
        'uxlblPrimLlamRecordatorio
        '
        Me.uxlblPrimLlamRecordatorio.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblPrimLlamRecordatorio.AutoSize = True
        Me.uxlblPrimLlamRecordatorio.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.uxlblPrimLlamRecordatorio.Location = New System.Drawing.Point(188, 77)
        Me.uxlblPrimLlamRecordatorio.Name = "uxlblPrimLlamRecordatorio"
        Me.uxlblPrimLlamRecordatorio.Size = New System.Drawing.Size(617, 13)
        Me.uxlblPrimLlamRecordatorio.TabIndex = 11
        Me.uxlblPrimLlamRecordatorio.Text = "_______________________________________  1º Llamada de recordatorio  _______________________________________"
        '
        'uxchkNecesidadReevaluacion
        '
        Me.uxchkNecesidadReevaluacion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxchkNecesidadReevaluacion.AutoSize = True
        Me.uxchkNecesidadReevaluacion.Enabled = False
        Me.uxchkNecesidadReevaluacion.Location = New System.Drawing.Point(20, 63)
        Me.uxchkNecesidadReevaluacion.Name = "uxchkNecesidadReevaluacion"
        Me.uxchkNecesidadReevaluacion.Size = New System.Drawing.Size(139, 17)
        Me.uxchkNecesidadReevaluacion.TabIndex = 10
        Me.uxchkNecesidadReevaluacion.Text = "Necesidad reevaluación"
        Me.uxchkNecesidadReevaluacion.UseVisualStyleBackColor = True
        '
        'uxpckFechaPrimLlamRecordatorio
        '
        Me.uxpckFechaPrimLlamRecordatorio.Checked = False
        Me.uxpckFechaPrimLlamRecordatorio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaPrimLlamRecordatorio.Location = New System.Drawing.Point(16, 112)
        Me.uxpckFechaPrimLlamRecordatorio.Name = "uxpckFechaPrimLlamRecordatorio"
        Me.uxpckFechaPrimLlamRecordatorio.ShowCheckBox = True
        Me.uxpckFechaPrimLlamRecordatorio.Size = New System.Drawing.Size(101, 21)
        Me.uxpckFechaPrimLlamRecordatorio.TabIndex = 14
        Me.uxpckFechaPrimLlamRecordatorio.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblFechaRecepcionExamen
        '
        Me.uxlblFechaRecepcionExamen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblFechaRecepcionExamen.Location = New System.Drawing.Point(201, 15)
        Me.uxlblFechaRecepcionExamen.Name = "uxlblFechaRecepcionExamen"
        Me.uxlblFechaRecepcionExamen.Size = New System.Drawing.Size(65, 39)
        Me.uxlblFechaRecepcionExamen.TabIndex = 2
        Me.uxlblFechaRecepcionExamen.Text = "Fecha de recepción del examen"
        '
        'uxlblObservacionesPrimLlamRecordatorio
        '
        Me.uxlblObservacionesPrimLlamRecordatorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblObservacionesPrimLlamRecordatorio.AutoSize = True
        Me.uxlblObservacionesPrimLlamRecordatorio.Location = New System.Drawing.Point(137, 96)
        Me.uxlblObservacionesPrimLlamRecordatorio.Name = "uxlblObservacionesPrimLlamRecordatorio"
        Me.uxlblObservacionesPrimLlamRecordatorio.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservacionesPrimLlamRecordatorio.TabIndex = 13
        Me.uxlblObservacionesPrimLlamRecordatorio.Text = "Observaciones"
        '
        'uxtxtNotaExamen
        '
        Me.uxtxtNotaExamen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxtxtNotaExamen.Location = New System.Drawing.Point(102, 24)
        Me.uxtxtNotaExamen.Name = "uxtxtNotaExamen"
        Me.uxtxtNotaExamen.Size = New System.Drawing.Size(83, 21)
        Me.uxtxtNotaExamen.TabIndex = 1
        '
        'uxtxtObservacionesPrimLlamRecordatorio
        '
        Me.uxtxtObservacionesPrimLlamRecordatorio.AcceptsReturn = True
        Me.uxtxtObservacionesPrimLlamRecordatorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesPrimLlamRecordatorio.Location = New System.Drawing.Point(140, 112)
        Me.uxtxtObservacionesPrimLlamRecordatorio.MaxLength = 1000
        Me.uxtxtObservacionesPrimLlamRecordatorio.Multiline = True
        Me.uxtxtObservacionesPrimLlamRecordatorio.Name = "uxtxtObservacionesPrimLlamRecordatorio"
        Me.uxtxtObservacionesPrimLlamRecordatorio.Size = New System.Drawing.Size(836, 45)
        Me.uxtxtObservacionesPrimLlamRecordatorio.TabIndex = 15
        '
        'uxlblFechaEvaluacionTeorica
        '
        Me.uxlblFechaEvaluacionTeorica.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblFechaEvaluacionTeorica.Location = New System.Drawing.Point(795, 12)
        Me.uxlblFechaEvaluacionTeorica.Name = "uxlblFechaEvaluacionTeorica"
        Me.uxlblFechaEvaluacionTeorica.Size = New System.Drawing.Size(65, 44)
        Me.uxlblFechaEvaluacionTeorica.TabIndex = 8
        Me.uxlblFechaEvaluacionTeorica.Text = "Fecha de evaluación teórica"
        '
        'uxlblFechaPrimLlamRecordatorio
        '
        Me.uxlblFechaPrimLlamRecordatorio.AutoSize = True
        Me.uxlblFechaPrimLlamRecordatorio.Location = New System.Drawing.Point(16, 96)
        Me.uxlblFechaPrimLlamRecordatorio.Name = "uxlblFechaPrimLlamRecordatorio"
        Me.uxlblFechaPrimLlamRecordatorio.Size = New System.Drawing.Size(36, 13)
        Me.uxlblFechaPrimLlamRecordatorio.TabIndex = 12
        Me.uxlblFechaPrimLlamRecordatorio.Text = "Fecha"
        '
        'uxlblFechaLimiteComNota
        '
        Me.uxlblFechaLimiteComNota.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblFechaLimiteComNota.Location = New System.Drawing.Point(378, 12)
        Me.uxlblFechaLimiteComNota.Name = "uxlblFechaLimiteComNota"
        Me.uxlblFechaLimiteComNota.Size = New System.Drawing.Size(80, 44)
        Me.uxlblFechaLimiteComNota.TabIndex = 4
        Me.uxlblFechaLimiteComNota.Text = "Fecha límite de comunicación de la nota"
        '
        'uxlblNotaExamen
        '
        Me.uxlblNotaExamen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblNotaExamen.AutoSize = True
        Me.uxlblNotaExamen.Location = New System.Drawing.Point(13, 28)
        Me.uxlblNotaExamen.Name = "uxlblNotaExamen"
        Me.uxlblNotaExamen.Size = New System.Drawing.Size(86, 13)
        Me.uxlblNotaExamen.TabIndex = 0
        Me.uxlblNotaExamen.Text = "Nota de examen"
        '
        'uxpckFechaComNota
        '
        Me.uxpckFechaComNota.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxpckFechaComNota.Checked = False
        Me.uxpckFechaComNota.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaComNota.Location = New System.Drawing.Point(656, 24)
        Me.uxpckFechaComNota.Name = "uxpckFechaComNota"
        Me.uxpckFechaComNota.ShowCheckBox = True
        Me.uxpckFechaComNota.Size = New System.Drawing.Size(105, 21)
        Me.uxpckFechaComNota.TabIndex = 7
        Me.uxpckFechaComNota.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblFechaComNota
        '
        Me.uxlblFechaComNota.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.uxlblFechaComNota.Location = New System.Drawing.Point(578, 12)
        Me.uxlblFechaComNota.Name = "uxlblFechaComNota"
        Me.uxlblFechaComNota.Size = New System.Drawing.Size(84, 44)
        Me.uxlblFechaComNota.TabIndex = 6
        Me.uxlblFechaComNota.Text = "Fecha real de comunicación de la nota"
        '
        'uxbtnNuevaConsulta
        '
        Me.uxbtnNuevaConsulta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnNuevaConsulta.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxbtnNuevaConsulta.Location = New System.Drawing.Point(12, 671)
        Me.uxbtnNuevaConsulta.Name = "uxbtnNuevaConsulta"
        Me.uxbtnNuevaConsulta.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnNuevaConsulta.TabIndex = 3
        Me.uxbtnNuevaConsulta.Tag = "Cliente"
        Me.uxbtnNuevaConsulta.Text = "Nueva consulta"
        Me.uxbtnNuevaConsulta.UseVisualStyleBackColor = True
        '
        'EvaluacionesAlumnosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxbtnNuevaConsulta)
        Me.Controls.Add(Me.uxGroupBoxDatosExamenEvaluacion)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxGroupBoxControlEvaluacion)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxGroupBoxContratoAlumno)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "EvaluacionesAlumnosModiForm"
        Me.NombreId = "@IdExamenContratoFormacion"
        Me.NombreIdRegistro = "IdExamenContratoFormacion"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cf_EvaluacionAlumnos_Select"
        Me.ProcUpdate = "up_cf_ExamenesContratosFormacion_Update_FechaYLlamadas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "MarcarPortapapeles16"
        Me.Text = "Añadir / modificar evaluación de alumno"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.uxGroupBoxContratoAlumno.ResumeLayout(False)
        Me.uxGroupBoxContratoAlumno.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBoxDatosExamenEvaluacion.ResumeLayout(False)
        Me.uxGroupBoxDatosExamenEvaluacion.PerformLayout()
        Me.uxGroupBoxControlEvaluacion.ResumeLayout(False)
        Me.uxGroupBoxControlEvaluacion.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxGroupBoxContratoAlumno As System.Windows.Forms.GroupBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxtxtTipo As System.Windows.Forms.TextBox
    Friend WithEvents uxtxtTelefonoAlumno As System.Windows.Forms.TextBox
    Friend WithEvents uxlblTelefonoAlumno As System.Windows.Forms.Label
    Friend WithEvents uxlblFechaFin As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaInicio As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxtxtAlumno As System.Windows.Forms.TextBox
    Friend WithEvents uxlblAlumno As System.Windows.Forms.Label
    Friend WithEvents uxtxtEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents uxlblEmpresa As System.Windows.Forms.Label
    Friend WithEvents uxlblTipo As System.Windows.Forms.Label
    Friend WithEvents uxlblFechaCelebracion As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaCelebracion As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblCodigo As System.Windows.Forms.Label
    Friend WithEvents uxtxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents uxGroupBoxDatosExamenEvaluacion As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtHoras As System.Windows.Forms.TextBox
    Friend WithEvents uxtxtExamen As System.Windows.Forms.TextBox
    Friend WithEvents uxlblExamen As System.Windows.Forms.Label
    Friend WithEvents uxlblHoras As System.Windows.Forms.Label
    Friend WithEvents uxlblModulo As System.Windows.Forms.Label
    Friend WithEvents uxlblSemestre As System.Windows.Forms.Label
    Friend WithEvents uxtxtSemestre As System.Windows.Forms.TextBox
    Friend WithEvents uxlblFechaFinModulo As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaFinModulo As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaInicioModulo As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaInicioModulo As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxtxtModulo As System.Windows.Forms.TextBox
    Friend WithEvents uxGroupBoxControlEvaluacion As System.Windows.Forms.GroupBox
    Friend WithEvents uxchkNecesidadReevaluacion As System.Windows.Forms.CheckBox
    Friend WithEvents uxpckFechaPrimLlamRecordatorio As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaRecepcionExamen As System.Windows.Forms.Label
    Friend WithEvents uxlblObservacionesPrimLlamRecordatorio As System.Windows.Forms.Label
    Friend WithEvents uxtxtNotaExamen As System.Windows.Forms.TextBox
    Friend WithEvents uxtxtObservacionesPrimLlamRecordatorio As System.Windows.Forms.TextBox
    Friend WithEvents uxlblFechaEvaluacionTeorica As System.Windows.Forms.Label
    Friend WithEvents uxlblFechaPrimLlamRecordatorio As System.Windows.Forms.Label
    Friend WithEvents uxlblFechaLimiteComNota As System.Windows.Forms.Label
    Friend WithEvents uxlblNotaExamen As System.Windows.Forms.Label
    Friend WithEvents uxlblFechaComNota As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaComNota As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxlblPrimLlamRecordatorio As System.Windows.Forms.Label
    Friend WithEvents uxtxtFechaRecepcionExamen As System.Windows.Forms.TextBox
    Friend WithEvents uxtxtFechaEvaluacionTeorica As System.Windows.Forms.TextBox
    Friend WithEvents uxtxtFechaLimiteComNota As System.Windows.Forms.TextBox
    Friend WithEvents uxchkImposibleContactarPrimLlamReevaluacion As System.Windows.Forms.CheckBox
    Friend WithEvents uxlblPrimLlamReevaluacion As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaPrimLlamReevaluacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblObservacionesPrimLlamReevaluacion As System.Windows.Forms.Label
    Friend WithEvents uxtxtObservacionesPrimLlamReevaluacion As System.Windows.Forms.TextBox
    Friend WithEvents uxlblFechaPrimLlamReevaluacion As System.Windows.Forms.Label
    Friend WithEvents uxchkImposibleContactarSegLlamRecordatorio As System.Windows.Forms.CheckBox
    Friend WithEvents uxlblSegLlamRecordatorio As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaSegLlamRecordatorio As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblObservacionesSegLlamRecordatorio As System.Windows.Forms.Label
    Friend WithEvents uxtxtObservacionesSegLlamRecordatorio As System.Windows.Forms.TextBox
    Friend WithEvents uxlblFechaSegLlamRecordatorio As System.Windows.Forms.Label
    Friend WithEvents uxchkImposibleContactarPrimLlamRecordatorio As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkImposibleContactarSegLlamReevaluacion As System.Windows.Forms.CheckBox
    Friend WithEvents uxlblSegLlamReevaluacion As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaSegLlamReevaluacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblObservacionesSegLlamReevaluacion As System.Windows.Forms.Label
    Friend WithEvents uxtxtObservacionesSegLlamReevaluacion As System.Windows.Forms.TextBox
    Friend WithEvents uxlblFechaSegLlamReevaluacion As System.Windows.Forms.Label
    Friend WithEvents uxtxtOcupacionProfesional As System.Windows.Forms.TextBox
    Friend WithEvents uxlblOcupacionProfesional As System.Windows.Forms.Label
    Friend WithEvents uxbtnNuevaConsulta As System.Windows.Forms.Button
End Class
