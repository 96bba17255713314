Imports Recursos.Comun.ControlUX

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactoBienvenidaAlumnosModiForm
    Inherits GalvaraFormModi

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
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.uxTextBoxObservacionesDirEnvioMateriales = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.uxTextBoxPoblacionDirEnvioMateriales = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.uxTextBoxCPDirEnvioMateriales = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.uxTextBoxDireccionDirEnvioMateriales = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.uxLabelAutor = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.uxComboBoxProvinciaDirEnvioMateriales = New System.Windows.Forms.ComboBox
        Me.uxTextBoxNombreDirEnvioMateriales = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.uxtxtTutor = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.uxtxtOcupacionProfesional = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.uxTextBoxTelefonoMovilTrabajador = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.uxTextBoxTipo = New System.Windows.Forms.TextBox
        Me.uxTextBoxTelefonoTrabajador = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.uxDateTimePickerFechaFin = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.uxDateTimePickerFechaInicio = New System.Windows.Forms.DateTimePicker
        Me.uxTextBoxTrabajador = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.uxTextBoxEmpresa = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.uxTextBoxAsesoria = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxDateTimePickerFechaContrato = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.uxTextBoxCodContrato = New System.Windows.Forms.TextBox
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxlblFechaEnvioContrasena = New System.Windows.Forms.Label
        Me.uxpckFechaEnvioContrasena = New System.Windows.Forms.DateTimePicker
        Me.uxchkUsuarioEnviado = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.uxTextBoxRespuesta = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.uxTextBoxConsulta = New System.Windows.Forms.TextBox
        Me.uxLabelFecha = New System.Windows.Forms.Label
        Me.uxDateTimePickerFechaLlamada = New System.Windows.Forms.DateTimePicker
        Me.uxButtonSalir = New System.Windows.Forms.Button
        Me.uxButtonGuardar = New System.Windows.Forms.Button
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.uxGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.uxTextBoxObservacionesDirEnvioMateriales)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.uxTextBoxPoblacionDirEnvioMateriales)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.uxTextBoxCPDirEnvioMateriales)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.uxTextBoxDireccionDirEnvioMateriales)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.uxLabelAutor)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.uxComboBoxProvinciaDirEnvioMateriales)
        Me.GroupBox2.Controls.Add(Me.uxTextBoxNombreDirEnvioMateriales)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 335)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(773, 190)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dirección de envío de materiales"
        '
        'uxTextBoxObservacionesDirEnvioMateriales
        '
        Me.uxTextBoxObservacionesDirEnvioMateriales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxObservacionesDirEnvioMateriales.Location = New System.Drawing.Point(85, 128)
        Me.uxTextBoxObservacionesDirEnvioMateriales.Multiline = True
        Me.uxTextBoxObservacionesDirEnvioMateriales.Name = "uxTextBoxObservacionesDirEnvioMateriales"
        Me.uxTextBoxObservacionesDirEnvioMateriales.Size = New System.Drawing.Size(674, 50)
        Me.uxTextBoxObservacionesDirEnvioMateriales.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(209, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Población"
        '
        'uxTextBoxPoblacionDirEnvioMateriales
        '
        Me.uxTextBoxPoblacionDirEnvioMateriales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxPoblacionDirEnvioMateriales.Location = New System.Drawing.Point(264, 95)
        Me.uxTextBoxPoblacionDirEnvioMateriales.Name = "uxTextBoxPoblacionDirEnvioMateriales"
        Me.uxTextBoxPoblacionDirEnvioMateriales.Size = New System.Drawing.Size(206, 21)
        Me.uxTextBoxPoblacionDirEnvioMateriales.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "CP"
        '
        'uxTextBoxCPDirEnvioMateriales
        '
        Me.uxTextBoxCPDirEnvioMateriales.Location = New System.Drawing.Point(85, 95)
        Me.uxTextBoxCPDirEnvioMateriales.Name = "uxTextBoxCPDirEnvioMateriales"
        Me.uxTextBoxCPDirEnvioMateriales.Size = New System.Drawing.Size(105, 21)
        Me.uxTextBoxCPDirEnvioMateriales.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Dirección"
        '
        'uxTextBoxDireccionDirEnvioMateriales
        '
        Me.uxTextBoxDireccionDirEnvioMateriales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxDireccionDirEnvioMateriales.Location = New System.Drawing.Point(85, 62)
        Me.uxTextBoxDireccionDirEnvioMateriales.Name = "uxTextBoxDireccionDirEnvioMateriales"
        Me.uxTextBoxDireccionDirEnvioMateriales.Size = New System.Drawing.Size(674, 21)
        Me.uxTextBoxDireccionDirEnvioMateriales.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Observaciones"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(491, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Provincia"
        '
        'uxLabelAutor
        '
        Me.uxLabelAutor.AutoSize = True
        Me.uxLabelAutor.Location = New System.Drawing.Point(7, 23)
        Me.uxLabelAutor.Name = "uxLabelAutor"
        Me.uxLabelAutor.Size = New System.Drawing.Size(0, 13)
        Me.uxLabelAutor.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Nombre"
        '
        'uxComboBoxProvinciaDirEnvioMateriales
        '
        Me.uxComboBoxProvinciaDirEnvioMateriales.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxProvinciaDirEnvioMateriales.FormattingEnabled = True
        Me.uxComboBoxProvinciaDirEnvioMateriales.Location = New System.Drawing.Point(543, 95)
        Me.uxComboBoxProvinciaDirEnvioMateriales.Name = "uxComboBoxProvinciaDirEnvioMateriales"
        Me.uxComboBoxProvinciaDirEnvioMateriales.Size = New System.Drawing.Size(216, 21)
        Me.uxComboBoxProvinciaDirEnvioMateriales.TabIndex = 10
        '
        'uxTextBoxNombreDirEnvioMateriales
        '
        Me.uxTextBoxNombreDirEnvioMateriales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxNombreDirEnvioMateriales.Location = New System.Drawing.Point(85, 29)
        Me.uxTextBoxNombreDirEnvioMateriales.Name = "uxTextBoxNombreDirEnvioMateriales"
        Me.uxTextBoxNombreDirEnvioMateriales.Size = New System.Drawing.Size(674, 21)
        Me.uxTextBoxNombreDirEnvioMateriales.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.uxtxtTutor)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.uxtxtOcupacionProfesional)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.uxTextBoxTelefonoMovilTrabajador)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.uxTextBoxTipo)
        Me.GroupBox1.Controls.Add(Me.uxTextBoxTelefonoTrabajador)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.uxDateTimePickerFechaFin)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.uxDateTimePickerFechaInicio)
        Me.GroupBox1.Controls.Add(Me.uxTextBoxTrabajador)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.uxTextBoxEmpresa)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.uxTextBoxAsesoria)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.uxDateTimePickerFechaContrato)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.uxTextBoxCodContrato)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(10, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(773, 146)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos del contrato"
        '
        'uxtxtTutor
        '
        Me.uxtxtTutor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTutor.Location = New System.Drawing.Point(444, 117)
        Me.uxtxtTutor.Name = "uxtxtTutor"
        Me.uxtxtTutor.Size = New System.Drawing.Size(315, 21)
        Me.uxtxtTutor.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(397, 121)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Tutor"
        '
        'uxtxtOcupacionProfesional
        '
        Me.uxtxtOcupacionProfesional.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtOcupacionProfesional.Location = New System.Drawing.Point(97, 117)
        Me.uxtxtOcupacionProfesional.Name = "uxtxtOcupacionProfesional"
        Me.uxtxtOcupacionProfesional.Size = New System.Drawing.Size(274, 21)
        Me.uxtxtOcupacionProfesional.TabIndex = 21
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Ocup. profesional"
        '
        'uxTextBoxTelefonoMovilTrabajador
        '
        Me.uxTextBoxTelefonoMovilTrabajador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxTelefonoMovilTrabajador.Location = New System.Drawing.Point(626, 84)
        Me.uxTextBoxTelefonoMovilTrabajador.Name = "uxTextBoxTelefonoMovilTrabajador"
        Me.uxTextBoxTelefonoMovilTrabajador.Size = New System.Drawing.Size(133, 21)
        Me.uxTextBoxTelefonoMovilTrabajador.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(524, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 13)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Tlf. móvil trabajador"
        '
        'uxTextBoxTipo
        '
        Me.uxTextBoxTipo.Location = New System.Drawing.Point(331, 21)
        Me.uxTextBoxTipo.Name = "uxTextBoxTipo"
        Me.uxTextBoxTipo.Size = New System.Drawing.Size(110, 21)
        Me.uxTextBoxTipo.TabIndex = 5
        '
        'uxTextBoxTelefonoTrabajador
        '
        Me.uxTextBoxTelefonoTrabajador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxTelefonoTrabajador.Location = New System.Drawing.Point(382, 84)
        Me.uxTextBoxTelefonoTrabajador.Name = "uxTextBoxTelefonoTrabajador"
        Me.uxTextBoxTelefonoTrabajador.Size = New System.Drawing.Size(133, 21)
        Me.uxTextBoxTelefonoTrabajador.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(306, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Tlf. trabajador"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(618, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Fecha fin"
        '
        'uxDateTimePickerFechaFin
        '
        Me.uxDateTimePickerFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaFin.Location = New System.Drawing.Point(674, 20)
        Me.uxDateTimePickerFechaFin.Name = "uxDateTimePickerFechaFin"
        Me.uxDateTimePickerFechaFin.ShowUpDown = True
        Me.uxDateTimePickerFechaFin.Size = New System.Drawing.Size(85, 21)
        Me.uxDateTimePickerFechaFin.TabIndex = 9
        Me.uxDateTimePickerFechaFin.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(451, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Fecha inicio"
        '
        'uxDateTimePickerFechaInicio
        '
        Me.uxDateTimePickerFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaInicio.Location = New System.Drawing.Point(521, 20)
        Me.uxDateTimePickerFechaInicio.Name = "uxDateTimePickerFechaInicio"
        Me.uxDateTimePickerFechaInicio.ShowUpDown = True
        Me.uxDateTimePickerFechaInicio.Size = New System.Drawing.Size(85, 21)
        Me.uxDateTimePickerFechaInicio.TabIndex = 7
        Me.uxDateTimePickerFechaInicio.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxTextBoxTrabajador
        '
        Me.uxTextBoxTrabajador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxTrabajador.Location = New System.Drawing.Point(97, 84)
        Me.uxTextBoxTrabajador.Name = "uxTextBoxTrabajador"
        Me.uxTextBoxTrabajador.Size = New System.Drawing.Size(200, 21)
        Me.uxTextBoxTrabajador.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Trabajador"
        '
        'uxTextBoxEmpresa
        '
        Me.uxTextBoxEmpresa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxEmpresa.Location = New System.Drawing.Point(444, 52)
        Me.uxTextBoxEmpresa.Name = "uxTextBoxEmpresa"
        Me.uxTextBoxEmpresa.Size = New System.Drawing.Size(315, 21)
        Me.uxTextBoxEmpresa.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(390, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Empresa"
        '
        'uxTextBoxAsesoria
        '
        Me.uxTextBoxAsesoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxAsesoria.Location = New System.Drawing.Point(97, 52)
        Me.uxTextBoxAsesoria.Name = "uxTextBoxAsesoria"
        Me.uxTextBoxAsesoria.Size = New System.Drawing.Size(274, 21)
        Me.uxTextBoxAsesoria.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(301, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Tipo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(163, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha"
        '
        'uxDateTimePickerFechaContrato
        '
        Me.uxDateTimePickerFechaContrato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaContrato.Location = New System.Drawing.Point(205, 20)
        Me.uxDateTimePickerFechaContrato.Name = "uxDateTimePickerFechaContrato"
        Me.uxDateTimePickerFechaContrato.ShowUpDown = True
        Me.uxDateTimePickerFechaContrato.Size = New System.Drawing.Size(85, 21)
        Me.uxDateTimePickerFechaContrato.TabIndex = 3
        Me.uxDateTimePickerFechaContrato.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Asesoría"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Cód. contrato"
        '
        'uxTextBoxCodContrato
        '
        Me.uxTextBoxCodContrato.Location = New System.Drawing.Point(97, 20)
        Me.uxTextBoxCodContrato.Name = "uxTextBoxCodContrato"
        Me.uxTextBoxCodContrato.Size = New System.Drawing.Size(57, 21)
        Me.uxTextBoxCodContrato.TabIndex = 1
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxlblFechaEnvioContrasena)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaEnvioContrasena)
        Me.uxGroupBox.Controls.Add(Me.uxchkUsuarioEnviado)
        Me.uxGroupBox.Controls.Add(Me.Label8)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxRespuesta)
        Me.uxGroupBox.Controls.Add(Me.Label7)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxConsulta)
        Me.uxGroupBox.Controls.Add(Me.uxLabelFecha)
        Me.uxGroupBox.Controls.Add(Me.uxDateTimePickerFechaLlamada)
        Me.uxGroupBox.Location = New System.Drawing.Point(10, 154)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(773, 179)
        Me.uxGroupBox.TabIndex = 1
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del contacto de bienvenida"
        '
        'uxlblFechaEnvioContrasena
        '
        Me.uxlblFechaEnvioContrasena.AutoSize = True
        Me.uxlblFechaEnvioContrasena.Location = New System.Drawing.Point(328, 23)
        Me.uxlblFechaEnvioContrasena.Name = "uxlblFechaEnvioContrasena"
        Me.uxlblFechaEnvioContrasena.Size = New System.Drawing.Size(65, 13)
        Me.uxlblFechaEnvioContrasena.TabIndex = 3
        Me.uxlblFechaEnvioContrasena.Text = "Fecha envío"
        Me.uxlblFechaEnvioContrasena.Visible = False
        '
        'uxpckFechaEnvioContrasena
        '
        Me.uxpckFechaEnvioContrasena.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaEnvioContrasena.Location = New System.Drawing.Point(398, 20)
        Me.uxpckFechaEnvioContrasena.Name = "uxpckFechaEnvioContrasena"
        Me.uxpckFechaEnvioContrasena.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaEnvioContrasena.TabIndex = 4
        Me.uxpckFechaEnvioContrasena.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        Me.uxpckFechaEnvioContrasena.Visible = False
        '
        'uxchkUsuarioEnviado
        '
        Me.uxchkUsuarioEnviado.AutoSize = True
        Me.uxchkUsuarioEnviado.Location = New System.Drawing.Point(214, 22)
        Me.uxchkUsuarioEnviado.Name = "uxchkUsuarioEnviado"
        Me.uxchkUsuarioEnviado.Size = New System.Drawing.Size(103, 17)
        Me.uxchkUsuarioEnviado.TabIndex = 2
        Me.uxchkUsuarioEnviado.Text = "Usuario enviado"
        Me.uxchkUsuarioEnviado.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Respuesta"
        '
        'uxTextBoxRespuesta
        '
        Me.uxTextBoxRespuesta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxRespuesta.Location = New System.Drawing.Point(85, 117)
        Me.uxTextBoxRespuesta.Multiline = True
        Me.uxTextBoxRespuesta.Name = "uxTextBoxRespuesta"
        Me.uxTextBoxRespuesta.Size = New System.Drawing.Size(674, 50)
        Me.uxTextBoxRespuesta.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Consulta"
        '
        'uxTextBoxConsulta
        '
        Me.uxTextBoxConsulta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxConsulta.Location = New System.Drawing.Point(85, 54)
        Me.uxTextBoxConsulta.Multiline = True
        Me.uxTextBoxConsulta.Name = "uxTextBoxConsulta"
        Me.uxTextBoxConsulta.Size = New System.Drawing.Size(674, 50)
        Me.uxTextBoxConsulta.TabIndex = 6
        '
        'uxLabelFecha
        '
        Me.uxLabelFecha.AutoSize = True
        Me.uxLabelFecha.Location = New System.Drawing.Point(7, 24)
        Me.uxLabelFecha.Name = "uxLabelFecha"
        Me.uxLabelFecha.Size = New System.Drawing.Size(75, 13)
        Me.uxLabelFecha.TabIndex = 0
        Me.uxLabelFecha.Text = "Fecha llamada"
        '
        'uxDateTimePickerFechaLlamada
        '
        Me.uxDateTimePickerFechaLlamada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaLlamada.Location = New System.Drawing.Point(85, 20)
        Me.uxDateTimePickerFechaLlamada.Name = "uxDateTimePickerFechaLlamada"
        Me.uxDateTimePickerFechaLlamada.ShowUpDown = True
        Me.uxDateTimePickerFechaLlamada.Size = New System.Drawing.Size(85, 21)
        Me.uxDateTimePickerFechaLlamada.TabIndex = 1
        Me.uxDateTimePickerFechaLlamada.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxButtonSalir.Location = New System.Drawing.Point(709, 531)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonSalir.TabIndex = 4
        Me.uxButtonSalir.Tag = "Salir"
        Me.uxButtonSalir.Text = "Salir"
        Me.uxButtonSalir.UseVisualStyleBackColor = True
        '
        'uxButtonGuardar
        '
        Me.uxButtonGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonGuardar.Location = New System.Drawing.Point(643, 531)
        Me.uxButtonGuardar.Name = "uxButtonGuardar"
        Me.uxButtonGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonGuardar.TabIndex = 3
        Me.uxButtonGuardar.Tag = "Guardar"
        Me.uxButtonGuardar.Text = "Guardar"
        Me.uxButtonGuardar.UseVisualStyleBackColor = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'ContactoBienvenidaAlumnosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(794, 592)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContactoBienvenidaAlumnosModiForm"
        Me.NombreId = ""
        Me.NombreIdRegistro = ""
        Me.ProcDelete = ""
        Me.ProcInsert = "up_cf_ContratosFormacion_ContactoBienvenida_Insert"
        Me.ProcSelect = "up_cf_ContratosFormacion_Select"
        Me.ProcUpdate = "up_cf_ContratosFormacion_ContactoBienvenida_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Llamada16"
        Me.Text = "Añadir / modificar contacto de bienvenida de alumnos"
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents uxTextBoxObservacionesDirEnvioMateriales As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxPoblacionDirEnvioMateriales As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxCPDirEnvioMateriales As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxDireccionDirEnvioMateriales As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents uxLabelAutor As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxProvinciaDirEnvioMateriales As System.Windows.Forms.ComboBox
    Friend WithEvents uxTextBoxNombreDirEnvioMateriales As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxTextBoxTelefonoTrabajador As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents uxDateTimePickerFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents uxDateTimePickerFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxTextBoxTrabajador As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxAsesoria As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxDateTimePickerFechaContrato As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxCodContrato As System.Windows.Forms.TextBox
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxRespuesta As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxConsulta As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelFecha As System.Windows.Forms.Label
    Friend WithEvents uxDateTimePickerFechaLlamada As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxTextBoxTipo As System.Windows.Forms.TextBox
    Friend WithEvents uxTextBoxTelefonoMovilTrabajador As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents uxlblFechaEnvioContrasena As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaEnvioContrasena As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxchkUsuarioEnviado As System.Windows.Forms.CheckBox
    Friend WithEvents uxtxtTutor As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents uxtxtOcupacionProfesional As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
