<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TutorizacionModiForm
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
        Dim Tooltiprow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim Tooltiprow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxButtonGuardar = New System.Windows.Forms.Button
        Me.uxButtonSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxLabelDatosAlumno = New System.Windows.Forms.Label
        Me.uxGroupBoxReconsulta = New System.Windows.Forms.GroupBox
        Me.uxDateTimePickerFechaFinLlamadaDocente = New System.Windows.Forms.DateTimePicker
        Me.uxLabelFechaFinLlamadaDocente = New System.Windows.Forms.Label
        Me.uxTextBoxRespuestaReconsulta = New System.Windows.Forms.TextBox
        Me.uxLabelUltimaRespuesta = New System.Windows.Forms.Label
        Me.uxTextBoxReconsulta = New System.Windows.Forms.TextBox
        Me.uxLabelUltimaConsulta = New System.Windows.Forms.Label
        Me.uxLabelContratoFormacion = New System.Windows.Forms.Label
        Me.uxGroupBoxConsulta = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxDateTimePickerFinalizacionResTrasAl = New System.Windows.Forms.DateTimePicker
        Me.uxCheckBoxNecesidadLlamadaDocente = New System.Windows.Forms.CheckBox
        Me.uxLabelDocente = New System.Windows.Forms.Label
        Me.uxComboBoxDocente = New System.Windows.Forms.ComboBox
        Me.uxDateTimePickerFecharespuestaDocente = New System.Windows.Forms.DateTimePicker
        Me.uxLabelRespuesta = New System.Windows.Forms.Label
        Me.uxTextBoxRespuesta = New System.Windows.Forms.TextBox
        Me.uxDateTimePickerFechaConsulta = New System.Windows.Forms.DateTimePicker
        Me.uxLabelFechaFin = New System.Windows.Forms.Label
        Me.uxLabelFecha = New System.Windows.Forms.Label
        Me.uxLabelConsulta = New System.Windows.Forms.Label
        Me.uxCheckBoxTraspasadoDocente = New System.Windows.Forms.CheckBox
        Me.uxTextBoxConsulta = New System.Windows.Forms.TextBox
        Me.uxComboBoxContratoFormacion = New System.Windows.Forms.ComboBox
        Me.uxTextBoxDocIdentificacion = New System.Windows.Forms.TextBox
        Me.uxLabeldocIdentificacion = New System.Windows.Forms.Label
        Me.uxComboBoxTipoDoc = New System.Windows.Forms.ComboBox
        Me.uxLabelTipoDoc = New System.Windows.Forms.Label
        Me.uxLabelAlumno = New System.Windows.Forms.Label
        Me.uxLabelTutor = New System.Windows.Forms.Label
        Me.uxComboBoxTutor = New System.Windows.Forms.ComboBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        Me.uxGroupBoxReconsulta.SuspendLayout()
        Me.uxGroupBoxConsulta.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxButtonGuardar
        '
        Me.uxButtonGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonGuardar.Location = New System.Drawing.Point(878, 669)
        Me.uxButtonGuardar.Name = "uxButtonGuardar"
        Me.uxButtonGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonGuardar.TabIndex = 1
        Me.uxButtonGuardar.Tag = "Guardar"
        Me.uxButtonGuardar.Text = "Guardar"
        Me.uxButtonGuardar.UseVisualStyleBackColor = True
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxButtonSalir.Location = New System.Drawing.Point(944, 669)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonSalir.TabIndex = 2
        Me.uxButtonSalir.Tag = "Salir"
        Me.uxButtonSalir.Text = "Salir"
        Me.uxButtonSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxLabelDatosAlumno)
        Me.uxGroupBox.Controls.Add(Me.uxGroupBoxReconsulta)
        Me.uxGroupBox.Controls.Add(Me.uxLabelContratoFormacion)
        Me.uxGroupBox.Controls.Add(Me.uxGroupBoxConsulta)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxContratoFormacion)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxDocIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxLabeldocIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxTipoDoc)
        Me.uxGroupBox.Controls.Add(Me.uxLabelTipoDoc)
        Me.uxGroupBox.Controls.Add(Me.uxLabelAlumno)
        Me.uxGroupBox.Controls.Add(Me.uxLabelTutor)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxTutor)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 8)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(992, 655)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos tutorización alumnos"
        '
        'uxLabelDatosAlumno
        '
        Me.uxLabelDatosAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxLabelDatosAlumno.BackColor = System.Drawing.Color.White
        Me.uxLabelDatosAlumno.Location = New System.Drawing.Point(659, 53)
        Me.uxLabelDatosAlumno.Name = "uxLabelDatosAlumno"
        Me.uxLabelDatosAlumno.Size = New System.Drawing.Size(310, 67)
        Me.uxLabelDatosAlumno.TabIndex = 7
        '
        'uxGroupBoxReconsulta
        '
        Me.uxGroupBoxReconsulta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxReconsulta.Controls.Add(Me.uxDateTimePickerFechaFinLlamadaDocente)
        Me.uxGroupBoxReconsulta.Controls.Add(Me.uxLabelFechaFinLlamadaDocente)
        Me.uxGroupBoxReconsulta.Controls.Add(Me.uxTextBoxRespuestaReconsulta)
        Me.uxGroupBoxReconsulta.Controls.Add(Me.uxLabelUltimaRespuesta)
        Me.uxGroupBoxReconsulta.Controls.Add(Me.uxTextBoxReconsulta)
        Me.uxGroupBoxReconsulta.Controls.Add(Me.uxLabelUltimaConsulta)
        Me.uxGroupBoxReconsulta.Location = New System.Drawing.Point(10, 446)
        Me.uxGroupBoxReconsulta.Name = "uxGroupBoxReconsulta"
        Me.uxGroupBoxReconsulta.Size = New System.Drawing.Size(976, 203)
        Me.uxGroupBoxReconsulta.TabIndex = 11
        Me.uxGroupBoxReconsulta.TabStop = False
        Me.uxGroupBoxReconsulta.Visible = False
        '
        'uxDateTimePickerFechaFinLlamadaDocente
        '
        Me.uxDateTimePickerFechaFinLlamadaDocente.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaFinLlamadaDocente.Location = New System.Drawing.Point(79, 116)
        Me.uxDateTimePickerFechaFinLlamadaDocente.Name = "uxDateTimePickerFechaFinLlamadaDocente"
        Me.uxDateTimePickerFechaFinLlamadaDocente.ShowCheckBox = True
        Me.uxDateTimePickerFechaFinLlamadaDocente.Size = New System.Drawing.Size(97, 21)
        Me.uxDateTimePickerFechaFinLlamadaDocente.TabIndex = 5
        Me.uxDateTimePickerFechaFinLlamadaDocente.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxLabelFechaFinLlamadaDocente
        '
        Me.uxLabelFechaFinLlamadaDocente.Location = New System.Drawing.Point(8, 116)
        Me.uxLabelFechaFinLlamadaDocente.Name = "uxLabelFechaFinLlamadaDocente"
        Me.uxLabelFechaFinLlamadaDocente.Size = New System.Drawing.Size(71, 41)
        Me.uxLabelFechaFinLlamadaDocente.TabIndex = 4
        Me.uxLabelFechaFinLlamadaDocente.Text = "Fecha fin llamada docente"
        '
        'uxTextBoxRespuestaReconsulta
        '
        Me.uxTextBoxRespuestaReconsulta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxRespuestaReconsulta.Location = New System.Drawing.Point(203, 124)
        Me.uxTextBoxRespuestaReconsulta.Multiline = True
        Me.uxTextBoxRespuestaReconsulta.Name = "uxTextBoxRespuestaReconsulta"
        Me.uxTextBoxRespuestaReconsulta.Size = New System.Drawing.Size(756, 68)
        Me.uxTextBoxRespuestaReconsulta.TabIndex = 3
        '
        'uxLabelUltimaRespuesta
        '
        Me.uxLabelUltimaRespuesta.AutoSize = True
        Me.uxLabelUltimaRespuesta.Location = New System.Drawing.Point(203, 108)
        Me.uxLabelUltimaRespuesta.Name = "uxLabelUltimaRespuesta"
        Me.uxLabelUltimaRespuesta.Size = New System.Drawing.Size(87, 13)
        Me.uxLabelUltimaRespuesta.TabIndex = 2
        Me.uxLabelUltimaRespuesta.Text = "Última respuesta"
        '
        'uxTextBoxReconsulta
        '
        Me.uxTextBoxReconsulta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxReconsulta.Location = New System.Drawing.Point(203, 33)
        Me.uxTextBoxReconsulta.Multiline = True
        Me.uxTextBoxReconsulta.Name = "uxTextBoxReconsulta"
        Me.uxTextBoxReconsulta.Size = New System.Drawing.Size(756, 68)
        Me.uxTextBoxReconsulta.TabIndex = 1
        '
        'uxLabelUltimaConsulta
        '
        Me.uxLabelUltimaConsulta.AutoSize = True
        Me.uxLabelUltimaConsulta.Location = New System.Drawing.Point(203, 17)
        Me.uxLabelUltimaConsulta.Name = "uxLabelUltimaConsulta"
        Me.uxLabelUltimaConsulta.Size = New System.Drawing.Size(79, 13)
        Me.uxLabelUltimaConsulta.TabIndex = 0
        Me.uxLabelUltimaConsulta.Text = "Última consulta"
        '
        'uxLabelContratoFormacion
        '
        Me.uxLabelContratoFormacion.AutoSize = True
        Me.uxLabelContratoFormacion.Location = New System.Drawing.Point(7, 133)
        Me.uxLabelContratoFormacion.Name = "uxLabelContratoFormacion"
        Me.uxLabelContratoFormacion.Size = New System.Drawing.Size(115, 13)
        Me.uxLabelContratoFormacion.TabIndex = 8
        Me.uxLabelContratoFormacion.Text = "Contrato de formación"
        '
        'uxGroupBoxConsulta
        '
        Me.uxGroupBoxConsulta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxConsulta.Controls.Add(Me.Label1)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxDateTimePickerFinalizacionResTrasAl)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxCheckBoxNecesidadLlamadaDocente)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxLabelDocente)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxComboBoxDocente)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxDateTimePickerFecharespuestaDocente)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxLabelRespuesta)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxTextBoxRespuesta)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxDateTimePickerFechaConsulta)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxLabelFechaFin)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxLabelFecha)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxLabelConsulta)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxCheckBoxTraspasadoDocente)
        Me.uxGroupBoxConsulta.Controls.Add(Me.uxTextBoxConsulta)
        Me.uxGroupBoxConsulta.Location = New System.Drawing.Point(10, 159)
        Me.uxGroupBoxConsulta.Name = "uxGroupBoxConsulta"
        Me.uxGroupBoxConsulta.Size = New System.Drawing.Size(976, 281)
        Me.uxGroupBoxConsulta.TabIndex = 10
        Me.uxGroupBoxConsulta.TabStop = False
        Me.uxGroupBoxConsulta.Text = "Consulta"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 254)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(247, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Fecha finalizacion respuesta traspasada al alumno"
        '
        'uxDateTimePickerFinalizacionResTrasAl
        '
        Me.uxDateTimePickerFinalizacionResTrasAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFinalizacionResTrasAl.Location = New System.Drawing.Point(258, 251)
        Me.uxDateTimePickerFinalizacionResTrasAl.Name = "uxDateTimePickerFinalizacionResTrasAl"
        Me.uxDateTimePickerFinalizacionResTrasAl.ShowCheckBox = True
        Me.uxDateTimePickerFinalizacionResTrasAl.Size = New System.Drawing.Size(98, 21)
        Me.uxDateTimePickerFinalizacionResTrasAl.TabIndex = 12
        Me.uxDateTimePickerFinalizacionResTrasAl.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxCheckBoxNecesidadLlamadaDocente
        '
        Me.uxCheckBoxNecesidadLlamadaDocente.AutoSize = True
        Me.uxCheckBoxNecesidadLlamadaDocente.Location = New System.Drawing.Point(369, 253)
        Me.uxCheckBoxNecesidadLlamadaDocente.Name = "uxCheckBoxNecesidadLlamadaDocente"
        Me.uxCheckBoxNecesidadLlamadaDocente.Size = New System.Drawing.Size(156, 17)
        Me.uxCheckBoxNecesidadLlamadaDocente.TabIndex = 13
        Me.uxCheckBoxNecesidadLlamadaDocente.Text = "Necesidad llamada docente"
        Me.uxCheckBoxNecesidadLlamadaDocente.UseVisualStyleBackColor = True
        '
        'uxLabelDocente
        '
        Me.uxLabelDocente.AutoSize = True
        Me.uxLabelDocente.Location = New System.Drawing.Point(155, 219)
        Me.uxLabelDocente.Name = "uxLabelDocente"
        Me.uxLabelDocente.Size = New System.Drawing.Size(47, 13)
        Me.uxLabelDocente.TabIndex = 7
        Me.uxLabelDocente.Text = "Docente"
        '
        'uxComboBoxDocente
        '
        Me.uxComboBoxDocente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxDocente.FormattingEnabled = True
        Me.uxComboBoxDocente.Location = New System.Drawing.Point(203, 215)
        Me.uxComboBoxDocente.Name = "uxComboBoxDocente"
        Me.uxComboBoxDocente.Size = New System.Drawing.Size(508, 21)
        Me.uxComboBoxDocente.TabIndex = 8
        '
        'uxDateTimePickerFecharespuestaDocente
        '
        Me.uxDateTimePickerFecharespuestaDocente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxDateTimePickerFecharespuestaDocente.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFecharespuestaDocente.Location = New System.Drawing.Point(860, 215)
        Me.uxDateTimePickerFecharespuestaDocente.Name = "uxDateTimePickerFecharespuestaDocente"
        Me.uxDateTimePickerFecharespuestaDocente.ShowCheckBox = True
        Me.uxDateTimePickerFecharespuestaDocente.Size = New System.Drawing.Size(99, 21)
        Me.uxDateTimePickerFecharespuestaDocente.TabIndex = 10
        Me.uxDateTimePickerFecharespuestaDocente.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxLabelRespuesta
        '
        Me.uxLabelRespuesta.AutoSize = True
        Me.uxLabelRespuesta.Location = New System.Drawing.Point(203, 122)
        Me.uxLabelRespuesta.Name = "uxLabelRespuesta"
        Me.uxLabelRespuesta.Size = New System.Drawing.Size(58, 13)
        Me.uxLabelRespuesta.TabIndex = 4
        Me.uxLabelRespuesta.Text = "Respuesta"
        '
        'uxTextBoxRespuesta
        '
        Me.uxTextBoxRespuesta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxRespuesta.Location = New System.Drawing.Point(203, 138)
        Me.uxTextBoxRespuesta.Multiline = True
        Me.uxTextBoxRespuesta.Name = "uxTextBoxRespuesta"
        Me.uxTextBoxRespuesta.Size = New System.Drawing.Size(756, 68)
        Me.uxTextBoxRespuesta.TabIndex = 5
        '
        'uxDateTimePickerFechaConsulta
        '
        Me.uxDateTimePickerFechaConsulta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaConsulta.Location = New System.Drawing.Point(93, 40)
        Me.uxDateTimePickerFechaConsulta.Name = "uxDateTimePickerFechaConsulta"
        Me.uxDateTimePickerFechaConsulta.Size = New System.Drawing.Size(83, 21)
        Me.uxDateTimePickerFechaConsulta.TabIndex = 2
        Me.uxDateTimePickerFechaConsulta.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxLabelFechaFin
        '
        Me.uxLabelFechaFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxLabelFechaFin.AutoSize = True
        Me.uxLabelFechaFin.Location = New System.Drawing.Point(727, 219)
        Me.uxLabelFechaFin.Name = "uxLabelFechaFin"
        Me.uxLabelFechaFin.Size = New System.Drawing.Size(129, 13)
        Me.uxLabelFechaFin.TabIndex = 9
        Me.uxLabelFechaFin.Text = "Fecha respuesta docente"
        '
        'uxLabelFecha
        '
        Me.uxLabelFecha.AutoSize = True
        Me.uxLabelFecha.Location = New System.Drawing.Point(8, 44)
        Me.uxLabelFecha.Name = "uxLabelFecha"
        Me.uxLabelFecha.Size = New System.Drawing.Size(79, 13)
        Me.uxLabelFecha.TabIndex = 1
        Me.uxLabelFecha.Text = "Fecha consulta"
        '
        'uxLabelConsulta
        '
        Me.uxLabelConsulta.AutoSize = True
        Me.uxLabelConsulta.Location = New System.Drawing.Point(203, 24)
        Me.uxLabelConsulta.Name = "uxLabelConsulta"
        Me.uxLabelConsulta.Size = New System.Drawing.Size(49, 13)
        Me.uxLabelConsulta.TabIndex = 0
        Me.uxLabelConsulta.Text = "Consulta"
        '
        'uxCheckBoxTraspasadoDocente
        '
        Me.uxCheckBoxTraspasadoDocente.AutoSize = True
        Me.uxCheckBoxTraspasadoDocente.Location = New System.Drawing.Point(8, 218)
        Me.uxCheckBoxTraspasadoDocente.Name = "uxCheckBoxTraspasadoDocente"
        Me.uxCheckBoxTraspasadoDocente.Size = New System.Drawing.Size(128, 17)
        Me.uxCheckBoxTraspasadoDocente.TabIndex = 6
        Me.uxCheckBoxTraspasadoDocente.Text = "Trapasado a docente"
        Me.uxCheckBoxTraspasadoDocente.UseVisualStyleBackColor = True
        '
        'uxTextBoxConsulta
        '
        Me.uxTextBoxConsulta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxConsulta.Location = New System.Drawing.Point(203, 40)
        Me.uxTextBoxConsulta.Multiline = True
        Me.uxTextBoxConsulta.Name = "uxTextBoxConsulta"
        Me.uxTextBoxConsulta.Size = New System.Drawing.Size(756, 68)
        Me.uxTextBoxConsulta.TabIndex = 3
        '
        'uxComboBoxContratoFormacion
        '
        Me.uxComboBoxContratoFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxContratoFormacion.FormattingEnabled = True
        Me.uxComboBoxContratoFormacion.Location = New System.Drawing.Point(128, 130)
        Me.uxComboBoxContratoFormacion.Name = "uxComboBoxContratoFormacion"
        Me.uxComboBoxContratoFormacion.Size = New System.Drawing.Size(841, 21)
        Me.uxComboBoxContratoFormacion.TabIndex = 9
        '
        'uxTextBoxDocIdentificacion
        '
        Me.uxTextBoxDocIdentificacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxDocIdentificacion.Location = New System.Drawing.Point(291, 50)
        Me.uxTextBoxDocIdentificacion.Name = "uxTextBoxDocIdentificacion"
        Me.uxTextBoxDocIdentificacion.Size = New System.Drawing.Size(284, 21)
        Me.uxTextBoxDocIdentificacion.TabIndex = 5
        '
        'uxLabeldocIdentificacion
        '
        Me.uxLabeldocIdentificacion.AutoSize = True
        Me.uxLabeldocIdentificacion.Location = New System.Drawing.Point(155, 53)
        Me.uxLabeldocIdentificacion.Name = "uxLabeldocIdentificacion"
        Me.uxLabeldocIdentificacion.Size = New System.Drawing.Size(131, 13)
        Me.uxLabeldocIdentificacion.TabIndex = 4
        Me.uxLabeldocIdentificacion.Text = "Doc. identificación alumno"
        '
        'uxComboBoxTipoDoc
        '
        Me.uxComboBoxTipoDoc.FormattingEnabled = True
        Me.uxComboBoxTipoDoc.Location = New System.Drawing.Point(71, 50)
        Me.uxComboBoxTipoDoc.Name = "uxComboBoxTipoDoc"
        Me.uxComboBoxTipoDoc.Size = New System.Drawing.Size(76, 21)
        Me.uxComboBoxTipoDoc.TabIndex = 3
        '
        'uxLabelTipoDoc
        '
        Me.uxLabelTipoDoc.AutoSize = True
        Me.uxLabelTipoDoc.Location = New System.Drawing.Point(7, 53)
        Me.uxLabelTipoDoc.Name = "uxLabelTipoDoc"
        Me.uxLabelTipoDoc.Size = New System.Drawing.Size(51, 13)
        Me.uxLabelTipoDoc.TabIndex = 2
        Me.uxLabelTipoDoc.Text = "Tipo doc."
        '
        'uxLabelAlumno
        '
        Me.uxLabelAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxLabelAlumno.AutoSize = True
        Me.uxLabelAlumno.Location = New System.Drawing.Point(581, 53)
        Me.uxLabelAlumno.Name = "uxLabelAlumno"
        Me.uxLabelAlumno.Size = New System.Drawing.Size(72, 13)
        Me.uxLabelAlumno.TabIndex = 6
        Me.uxLabelAlumno.Text = "Datos alumno"
        '
        'uxLabelTutor
        '
        Me.uxLabelTutor.AutoSize = True
        Me.uxLabelTutor.Location = New System.Drawing.Point(7, 26)
        Me.uxLabelTutor.Name = "uxLabelTutor"
        Me.uxLabelTutor.Size = New System.Drawing.Size(33, 13)
        Me.uxLabelTutor.TabIndex = 0
        Me.uxLabelTutor.Text = "Tutor"
        '
        'uxComboBoxTutor
        '
        Me.uxComboBoxTutor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxTutor.FormattingEnabled = True
        Me.uxComboBoxTutor.Location = New System.Drawing.Point(71, 23)
        Me.uxComboBoxTutor.Name = "uxComboBoxTutor"
        Me.uxComboBoxTutor.Size = New System.Drawing.Size(504, 21)
        Me.uxComboBoxTutor.TabIndex = 1
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'TutorizacionModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "TutorizacionModiForm"
        Me.NombreId = "@IdTutorizacionAlumnos"
        Me.NombreIdRegistro = "IdTutorizacionAlumnos"
        Me.ProcDelete = "up_cf_TutorizacionAlumnos_Delete"
        Me.ProcInsert = "up_cf_TutorizacionAlumnos_Insert"
        Me.ProcSelect = "up_cf_TutorizacionAlumnos_Select"
        Me.ProcUpdate = "up_cf_TutorizacionAlumnos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Cliente16"
        Me.Text = "Añadir / modificar consulta de alumnos"
        Tooltiprow1.Control = Me.uxButtonGuardar
        Tooltiprow1.Texto = "Guarda los cambios realizados."
        Tooltiprow2.Control = Me.uxButtonSalir
        Tooltiprow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(Tooltiprow1)
        Me.ToolTipColeccion.Add(Tooltiprow2)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        Me.uxGroupBoxReconsulta.ResumeLayout(False)
        Me.uxGroupBoxReconsulta.PerformLayout()
        Me.uxGroupBoxConsulta.ResumeLayout(False)
        Me.uxGroupBoxConsulta.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxLabelTutor As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxTutor As System.Windows.Forms.ComboBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxLabelAlumno As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents uxLabelTipoDoc As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxDocIdentificacion As System.Windows.Forms.TextBox
    Friend WithEvents uxLabeldocIdentificacion As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxContratoFormacion As System.Windows.Forms.ComboBox
    Friend WithEvents uxGroupBoxConsulta As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxDateTimePickerFinalizacionResTrasAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxCheckBoxNecesidadLlamadaDocente As System.Windows.Forms.CheckBox
    Friend WithEvents uxLabelDocente As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxDocente As System.Windows.Forms.ComboBox
    Friend WithEvents uxDateTimePickerFecharespuestaDocente As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxLabelRespuesta As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxRespuesta As System.Windows.Forms.TextBox
    Friend WithEvents uxDateTimePickerFechaConsulta As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxLabelFechaFin As System.Windows.Forms.Label
    Friend WithEvents uxLabelFecha As System.Windows.Forms.Label
    Friend WithEvents uxLabelConsulta As System.Windows.Forms.Label
    Friend WithEvents uxCheckBoxTraspasadoDocente As System.Windows.Forms.CheckBox
    Friend WithEvents uxTextBoxConsulta As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelContratoFormacion As System.Windows.Forms.Label
    Friend WithEvents uxGroupBoxReconsulta As System.Windows.Forms.GroupBox
    Friend WithEvents uxDateTimePickerFechaFinLlamadaDocente As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxLabelFechaFinLlamadaDocente As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxRespuestaReconsulta As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelUltimaRespuesta As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxReconsulta As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelUltimaConsulta As System.Windows.Forms.Label
    Friend WithEvents uxLabelDatosAlumno As System.Windows.Forms.Label
End Class
