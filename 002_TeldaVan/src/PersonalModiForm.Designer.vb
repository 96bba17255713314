<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PersonalModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'Descartar替代以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ComboBoxI_CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ComboBoxI_CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PersonalModiForm))
        Dim GalvaraToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim GalvaraToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxtxtCodigoPostal = New System.Windows.Forms.TextBox
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxcmbConsultor = New Recursos.LabelCombo
        Me.uxcmbDepartamento = New Recursos.LabelCombo
        Me.uxcmbPersonalTelrivel = New Recursos.LabelCombo
        Me.uxlblTiposPersonal = New System.Windows.Forms.Label
        Me.uxlstTiposPersonal = New System.Windows.Forms.ListBox
        Me.uxlblPais = New System.Windows.Forms.Label
        Me.uxcmbPais = New System.Windows.Forms.ComboBox
        Me.uxlblProvincia = New System.Windows.Forms.Label
        Me.uxcmbProvincia = New System.Windows.Forms.ComboBox
        Me.uxlblObsoleto = New System.Windows.Forms.Label
        Me.uxcmbObsoleto = New Recursos.ComboBoxI
        Me.uxlblObservaciones = New System.Windows.Forms.Label
        Me.uxtxtObservaciones = New System.Windows.Forms.TextBox
        Me.uxlblPoblacion = New System.Windows.Forms.Label
        Me.uxtxtPoblacion = New System.Windows.Forms.TextBox
        Me.uxlblCodigoPostal = New System.Windows.Forms.Label
        Me.uxlblDireccion = New System.Windows.Forms.Label
        Me.uxtxtDireccion = New System.Windows.Forms.TextBox
        Me.uxlblEmail = New System.Windows.Forms.Label
        Me.uxtxtEmail = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoTrabajo = New System.Windows.Forms.Label
        Me.uxtxtTelefonoTrabajo = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoMovil = New System.Windows.Forms.Label
        Me.uxtxtTelefonoMovil = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoFijo = New System.Windows.Forms.Label
        Me.uxtxtTelefonoFijo = New System.Windows.Forms.TextBox
        Me.uxlblNuss = New System.Windows.Forms.Label
        Me.uxtxtNuss = New System.Windows.Forms.TextBox
        Me.uxlblDocumentoIdentificacion = New System.Windows.Forms.Label
        Me.uxtxtDocumentoIdentificacion = New System.Windows.Forms.TextBox
        Me.uxlblSegundoApellido = New System.Windows.Forms.Label
        Me.uxtxtSegundoApellido = New System.Windows.Forms.TextBox
        Me.uxlblPrimerApellido = New System.Windows.Forms.Label
        Me.uxtxtPrimerApellido = New System.Windows.Forms.TextBox
        Me.uxlblFechaNacimiento = New System.Windows.Forms.Label
        Me.uxpckFechaNacimiento = New System.Windows.Forms.DateTimePicker
        Me.uxlblNombre = New System.Windows.Forms.Label
        Me.uxcmbTipoDocumentoIdentificacion = New System.Windows.Forms.ComboBox
        Me.uxtxtNombre = New System.Windows.Forms.TextBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(755, 468)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxtxtCodigoPostal
        '
        Me.uxtxtCodigoPostal.Location = New System.Drawing.Point(154, 336)
        Me.uxtxtCodigoPostal.MaxLength = 10
        Me.uxtxtCodigoPostal.Name = "uxtxtCodigoPostal"
        Me.uxtxtCodigoPostal.Size = New System.Drawing.Size(88, 21)
        Me.uxtxtCodigoPostal.TabIndex = 24
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(689, 468)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxcmbConsultor)
        Me.uxGroupBox.Controls.Add(Me.uxcmbDepartamento)
        Me.uxGroupBox.Controls.Add(Me.uxcmbPersonalTelrivel)
        Me.uxGroupBox.Controls.Add(Me.uxlblTiposPersonal)
        Me.uxGroupBox.Controls.Add(Me.uxlstTiposPersonal)
        Me.uxGroupBox.Controls.Add(Me.uxlblPais)
        Me.uxGroupBox.Controls.Add(Me.uxcmbPais)
        Me.uxGroupBox.Controls.Add(Me.uxlblProvincia)
        Me.uxGroupBox.Controls.Add(Me.uxcmbProvincia)
        Me.uxGroupBox.Controls.Add(Me.uxlblObsoleto)
        Me.uxGroupBox.Controls.Add(Me.uxcmbObsoleto)
        Me.uxGroupBox.Controls.Add(Me.uxlblObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxtxtObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxlblPoblacion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtPoblacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblCodigoPostal)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCodigoPostal)
        Me.uxGroupBox.Controls.Add(Me.uxlblDireccion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtDireccion)
        Me.uxGroupBox.Controls.Add(Me.uxlblEmail)
        Me.uxGroupBox.Controls.Add(Me.uxtxtEmail)
        Me.uxGroupBox.Controls.Add(Me.uxlblTelefonoTrabajo)
        Me.uxGroupBox.Controls.Add(Me.uxtxtTelefonoTrabajo)
        Me.uxGroupBox.Controls.Add(Me.uxlblTelefonoMovil)
        Me.uxGroupBox.Controls.Add(Me.uxtxtTelefonoMovil)
        Me.uxGroupBox.Controls.Add(Me.uxlblTelefonoFijo)
        Me.uxGroupBox.Controls.Add(Me.uxtxtTelefonoFijo)
        Me.uxGroupBox.Controls.Add(Me.uxlblNuss)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNuss)
        Me.uxGroupBox.Controls.Add(Me.uxlblDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblSegundoApellido)
        Me.uxGroupBox.Controls.Add(Me.uxtxtSegundoApellido)
        Me.uxGroupBox.Controls.Add(Me.uxlblPrimerApellido)
        Me.uxGroupBox.Controls.Add(Me.uxtxtPrimerApellido)
        Me.uxGroupBox.Controls.Add(Me.uxlblFechaNacimiento)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaNacimiento)
        Me.uxGroupBox.Controls.Add(Me.uxlblNombre)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNombre)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(803, 450)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del personal"
        '
        'uxcmbConsultor
        '
        Me.uxcmbConsultor.AutoCubrir = False
        Me.uxcmbConsultor.AutoGuardar = False
        Me.uxcmbConsultor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.CargarConSiNo = True
        Me.uxcmbConsultor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConsultor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbConsultor.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbConsultor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxcmbConsultor.FormularioLink = Nothing
        Me.uxcmbConsultor.Label.AutoSize = True
        Me.uxcmbConsultor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbConsultor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConsultor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConsultor.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbConsultor.Label.TabIndex = 0
        Me.uxcmbConsultor.Label.Text = "Consultor"
        Me.uxcmbConsultor.Location = New System.Drawing.Point(411, 75)
        Me.uxcmbConsultor.MargenPanelControles = -15
        Me.uxcmbConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConsultor.MiembroMostrar = Nothing
        Me.uxcmbConsultor.MiembroValor = Nothing
        Me.uxcmbConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConsultor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbConsultor.Name = "uxcmbConsultor"
        Me.uxcmbConsultor.NombreCampo = "Consultor"
        Me.uxcmbConsultor.NombreParametro = "@Consultor"
        Me.uxcmbConsultor.ProcSelect = Nothing
        Me.uxcmbConsultor.Size = New System.Drawing.Size(138, 24)
        Me.uxcmbConsultor.TabIndex = 41
        Me.uxcmbConsultor.Visible = False
        '
        'uxcmbDepartamento
        '
        Me.uxcmbDepartamento.AutoCargarDatos = True
        Me.uxcmbDepartamento.AutoCubrir = False
        Me.uxcmbDepartamento.AutoGuardar = False
        Me.uxcmbDepartamento.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbDepartamento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbDepartamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbDepartamento.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbDepartamento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxcmbDepartamento.FormularioLink = Nothing
        Me.uxcmbDepartamento.Label.AutoSize = True
        Me.uxcmbDepartamento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbDepartamento.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbDepartamento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbDepartamento.Label.Name = "uxlblEtiqueta"
        Me.uxcmbDepartamento.Label.Size = New System.Drawing.Size(76, 13)
        Me.uxcmbDepartamento.Label.TabIndex = 0
        Me.uxcmbDepartamento.Label.Text = "Departamento"
        Me.uxcmbDepartamento.Location = New System.Drawing.Point(411, 51)
        Me.uxcmbDepartamento.MargenPanelControles = -15
        Me.uxcmbDepartamento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbDepartamento.MiembroMostrar = "nombredep"
        Me.uxcmbDepartamento.MiembroValor = "iddepartamentopersonal"
        Me.uxcmbDepartamento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbDepartamento.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbDepartamento.Name = "uxcmbDepartamento"
        Me.uxcmbDepartamento.NombreCampo = "iddepartamentopersonalper"
        Me.uxcmbDepartamento.NombreParametro = "@IdDepartamentoPersonalper"
        Me.uxcmbDepartamento.ProcSelect = "up_fx_departamentospersonal_Select"
        Me.uxcmbDepartamento.Size = New System.Drawing.Size(386, 24)
        Me.uxcmbDepartamento.TabIndex = 40
        Me.uxcmbDepartamento.UsarComboEscribe = True
        Me.uxcmbDepartamento.Visible = False
        '
        'uxcmbPersonalTelrivel
        '
        Me.uxcmbPersonalTelrivel.AnadirElementoSinAsignar = True
        Me.uxcmbPersonalTelrivel.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonalTelrivel.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPersonalTelrivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPersonalTelrivel.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbPersonalTelrivel.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxcmbPersonalTelrivel.FormularioLink = Nothing
        Me.uxcmbPersonalTelrivel.Label.AutoSize = True
        Me.uxcmbPersonalTelrivel.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonalTelrivel.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPersonalTelrivel.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPersonalTelrivel.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPersonalTelrivel.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbPersonalTelrivel.Label.TabIndex = 0
        Me.uxcmbPersonalTelrivel.Label.Text = "Personal telrivel"
        Me.uxcmbPersonalTelrivel.Location = New System.Drawing.Point(10, 21)
        Me.uxcmbPersonalTelrivel.MargenPanelControles = -25
        Me.uxcmbPersonalTelrivel.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPersonalTelrivel.MiembroMostrar = "Nombre"
        Me.uxcmbPersonalTelrivel.MiembroValor = "IdPersonal"
        Me.uxcmbPersonalTelrivel.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPersonalTelrivel.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbPersonalTelrivel.Name = "uxcmbPersonalTelrivel"
        Me.uxcmbPersonalTelrivel.NombreCampo = "IdPersonalTelrivel"
        Me.uxcmbPersonalTelrivel.NombreParametro = "@IdPersonalTelrivel"
        Me.uxcmbPersonalTelrivel.ProcSelect = "up_fx_PersonalActivo_Select"
        Me.uxcmbPersonalTelrivel.SeleccionarSiempre = True
        Me.uxcmbPersonalTelrivel.Size = New System.Drawing.Size(379, 24)
        Me.uxcmbPersonalTelrivel.TabIndex = 37
        Me.uxcmbPersonalTelrivel.UsarComboEscribe = True
        '
        'uxlblTiposPersonal
        '
        Me.uxlblTiposPersonal.AutoSize = True
        Me.uxlblTiposPersonal.Location = New System.Drawing.Point(411, 287)
        Me.uxlblTiposPersonal.Name = "uxlblTiposPersonal"
        Me.uxlblTiposPersonal.Size = New System.Drawing.Size(91, 13)
        Me.uxlblTiposPersonal.TabIndex = 35
        Me.uxlblTiposPersonal.Text = "Tipos de personal"
        '
        'uxlstTiposPersonal
        '
        Me.uxlstTiposPersonal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlstTiposPersonal.FormattingEnabled = True
        Me.uxlstTiposPersonal.Location = New System.Drawing.Point(508, 289)
        Me.uxlstTiposPersonal.Name = "uxlstTiposPersonal"
        Me.uxlstTiposPersonal.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxlstTiposPersonal.Size = New System.Drawing.Size(289, 134)
        Me.uxlstTiposPersonal.TabIndex = 36
        '
        'uxlblPais
        '
        Me.uxlblPais.AutoSize = True
        Me.uxlblPais.Location = New System.Drawing.Point(7, 417)
        Me.uxlblPais.Name = "uxlblPais"
        Me.uxlblPais.Size = New System.Drawing.Size(26, 13)
        Me.uxlblPais.TabIndex = 29
        Me.uxlblPais.Text = "País"
        '
        'uxcmbPais
        '
        Me.uxcmbPais.FormattingEnabled = True
        Me.uxcmbPais.Location = New System.Drawing.Point(154, 414)
        Me.uxcmbPais.Name = "uxcmbPais"
        Me.uxcmbPais.Size = New System.Drawing.Size(235, 21)
        Me.uxcmbPais.TabIndex = 30
        '
        'uxlblProvincia
        '
        Me.uxlblProvincia.AutoSize = True
        Me.uxlblProvincia.Location = New System.Drawing.Point(7, 391)
        Me.uxlblProvincia.Name = "uxlblProvincia"
        Me.uxlblProvincia.Size = New System.Drawing.Size(50, 13)
        Me.uxlblProvincia.TabIndex = 27
        Me.uxlblProvincia.Text = "Provincia"
        '
        'uxcmbProvincia
        '
        Me.uxcmbProvincia.FormattingEnabled = True
        Me.uxcmbProvincia.Location = New System.Drawing.Point(154, 388)
        Me.uxcmbProvincia.Name = "uxcmbProvincia"
        Me.uxcmbProvincia.Size = New System.Drawing.Size(235, 21)
        Me.uxcmbProvincia.TabIndex = 28
        '
        'uxlblObsoleto
        '
        Me.uxlblObsoleto.AutoSize = True
        Me.uxlblObsoleto.Location = New System.Drawing.Point(411, 105)
        Me.uxlblObsoleto.Name = "uxlblObsoleto"
        Me.uxlblObsoleto.Size = New System.Drawing.Size(50, 13)
        Me.uxlblObsoleto.TabIndex = 31
        Me.uxlblObsoleto.Text = "Obsoleto"
        '
        'uxcmbObsoleto
        '
        Me.uxcmbObsoleto.ColorFoco = System.Drawing.Color.LightCyan
        ComboBoxI_CustomTableRow1.Nombre = "No"
        ComboBoxI_CustomTableRow1.Valor = 0
        ComboBoxI_CustomTableRow2.Nombre = "Sí"
        ComboBoxI_CustomTableRow2.Valor = 1
        Me.uxcmbObsoleto.CustomTable.Add(ComboBoxI_CustomTableRow1)
        Me.uxcmbObsoleto.CustomTable.Add(ComboBoxI_CustomTableRow2)
        Me.uxcmbObsoleto.DisplayMember = "Nombre"
        Me.uxcmbObsoleto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbObsoleto.FormattingEnabled = True
        Me.uxcmbObsoleto.Location = New System.Drawing.Point(508, 101)
        Me.uxcmbObsoleto.MiembroMostrar = Nothing
        Me.uxcmbObsoleto.MiembroValor = Nothing
        Me.uxcmbObsoleto.Name = "uxcmbObsoleto"
        Me.uxcmbObsoleto.ProcSelect = Nothing
        Me.uxcmbObsoleto.Size = New System.Drawing.Size(41, 21)
        Me.uxcmbObsoleto.TabIndex = 32
        Me.uxcmbObsoleto.UsarCustomTable = True
        Me.uxcmbObsoleto.ValueMember = "Valor"
        '
        'uxlblObservaciones
        '
        Me.uxlblObservaciones.AutoSize = True
        Me.uxlblObservaciones.Location = New System.Drawing.Point(411, 128)
        Me.uxlblObservaciones.Name = "uxlblObservaciones"
        Me.uxlblObservaciones.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservaciones.TabIndex = 33
        Me.uxlblObservaciones.Text = "Observaciones"
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(508, 129)
        Me.uxtxtObservaciones.MaxLength = 250
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(289, 136)
        Me.uxtxtObservaciones.TabIndex = 34
        '
        'uxlblPoblacion
        '
        Me.uxlblPoblacion.AutoSize = True
        Me.uxlblPoblacion.Location = New System.Drawing.Point(7, 365)
        Me.uxlblPoblacion.Name = "uxlblPoblacion"
        Me.uxlblPoblacion.Size = New System.Drawing.Size(52, 13)
        Me.uxlblPoblacion.TabIndex = 25
        Me.uxlblPoblacion.Text = "Población"
        '
        'uxtxtPoblacion
        '
        Me.uxtxtPoblacion.Location = New System.Drawing.Point(154, 362)
        Me.uxtxtPoblacion.MaxLength = 100
        Me.uxtxtPoblacion.Name = "uxtxtPoblacion"
        Me.uxtxtPoblacion.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtPoblacion.TabIndex = 26
        '
        'uxlblCodigoPostal
        '
        Me.uxlblCodigoPostal.AutoSize = True
        Me.uxlblCodigoPostal.Location = New System.Drawing.Point(7, 339)
        Me.uxlblCodigoPostal.Name = "uxlblCodigoPostal"
        Me.uxlblCodigoPostal.Size = New System.Drawing.Size(72, 13)
        Me.uxlblCodigoPostal.TabIndex = 23
        Me.uxlblCodigoPostal.Text = "Código postal"
        '
        'uxlblDireccion
        '
        Me.uxlblDireccion.AutoSize = True
        Me.uxlblDireccion.Location = New System.Drawing.Point(7, 313)
        Me.uxlblDireccion.Name = "uxlblDireccion"
        Me.uxlblDireccion.Size = New System.Drawing.Size(50, 13)
        Me.uxlblDireccion.TabIndex = 21
        Me.uxlblDireccion.Text = "Dirección"
        '
        'uxtxtDireccion
        '
        Me.uxtxtDireccion.Location = New System.Drawing.Point(154, 310)
        Me.uxtxtDireccion.MaxLength = 150
        Me.uxtxtDireccion.Name = "uxtxtDireccion"
        Me.uxtxtDireccion.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtDireccion.TabIndex = 22
        '
        'uxlblEmail
        '
        Me.uxlblEmail.AutoSize = True
        Me.uxlblEmail.Location = New System.Drawing.Point(7, 287)
        Me.uxlblEmail.Name = "uxlblEmail"
        Me.uxlblEmail.Size = New System.Drawing.Size(31, 13)
        Me.uxlblEmail.TabIndex = 19
        Me.uxlblEmail.Text = "Email"
        '
        'uxtxtEmail
        '
        Me.uxtxtEmail.Location = New System.Drawing.Point(154, 284)
        Me.uxtxtEmail.MaxLength = 150
        Me.uxtxtEmail.Name = "uxtxtEmail"
        Me.uxtxtEmail.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtEmail.TabIndex = 20
        '
        'uxlblTelefonoTrabajo
        '
        Me.uxlblTelefonoTrabajo.AutoSize = True
        Me.uxlblTelefonoTrabajo.Location = New System.Drawing.Point(7, 261)
        Me.uxlblTelefonoTrabajo.Name = "uxlblTelefonoTrabajo"
        Me.uxlblTelefonoTrabajo.Size = New System.Drawing.Size(104, 13)
        Me.uxlblTelefonoTrabajo.TabIndex = 17
        Me.uxlblTelefonoTrabajo.Text = "Teléfono del trabajo"
        '
        'uxtxtTelefonoTrabajo
        '
        Me.uxtxtTelefonoTrabajo.Location = New System.Drawing.Point(154, 258)
        Me.uxtxtTelefonoTrabajo.MaxLength = 20
        Me.uxtxtTelefonoTrabajo.Name = "uxtxtTelefonoTrabajo"
        Me.uxtxtTelefonoTrabajo.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtTelefonoTrabajo.TabIndex = 18
        '
        'uxlblTelefonoMovil
        '
        Me.uxlblTelefonoMovil.AutoSize = True
        Me.uxlblTelefonoMovil.Location = New System.Drawing.Point(7, 235)
        Me.uxlblTelefonoMovil.Name = "uxlblTelefonoMovil"
        Me.uxlblTelefonoMovil.Size = New System.Drawing.Size(76, 13)
        Me.uxlblTelefonoMovil.TabIndex = 15
        Me.uxlblTelefonoMovil.Text = "Teléfono móvil"
        '
        'uxtxtTelefonoMovil
        '
        Me.uxtxtTelefonoMovil.Location = New System.Drawing.Point(154, 232)
        Me.uxtxtTelefonoMovil.MaxLength = 20
        Me.uxtxtTelefonoMovil.Name = "uxtxtTelefonoMovil"
        Me.uxtxtTelefonoMovil.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtTelefonoMovil.TabIndex = 16
        '
        'uxlblTelefonoFijo
        '
        Me.uxlblTelefonoFijo.AutoSize = True
        Me.uxlblTelefonoFijo.Location = New System.Drawing.Point(7, 209)
        Me.uxlblTelefonoFijo.Name = "uxlblTelefonoFijo"
        Me.uxlblTelefonoFijo.Size = New System.Drawing.Size(67, 13)
        Me.uxlblTelefonoFijo.TabIndex = 13
        Me.uxlblTelefonoFijo.Text = "Teléfono fijo"
        '
        'uxtxtTelefonoFijo
        '
        Me.uxtxtTelefonoFijo.Location = New System.Drawing.Point(154, 206)
        Me.uxtxtTelefonoFijo.MaxLength = 20
        Me.uxtxtTelefonoFijo.Name = "uxtxtTelefonoFijo"
        Me.uxtxtTelefonoFijo.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtTelefonoFijo.TabIndex = 14
        '
        'uxlblNuss
        '
        Me.uxlblNuss.AutoSize = True
        Me.uxlblNuss.Location = New System.Drawing.Point(7, 183)
        Me.uxlblNuss.Name = "uxlblNuss"
        Me.uxlblNuss.Size = New System.Drawing.Size(33, 13)
        Me.uxlblNuss.TabIndex = 11
        Me.uxlblNuss.Text = "NUSS"
        '
        'uxtxtNuss
        '
        Me.uxtxtNuss.Location = New System.Drawing.Point(154, 180)
        Me.uxtxtNuss.MaxLength = 20
        Me.uxtxtNuss.Name = "uxtxtNuss"
        Me.uxtxtNuss.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtNuss.TabIndex = 12
        '
        'uxlblDocumentoIdentificacion
        '
        Me.uxlblDocumentoIdentificacion.AutoSize = True
        Me.uxlblDocumentoIdentificacion.Location = New System.Drawing.Point(7, 157)
        Me.uxlblDocumentoIdentificacion.Name = "uxlblDocumentoIdentificacion"
        Me.uxlblDocumentoIdentificacion.Size = New System.Drawing.Size(141, 13)
        Me.uxlblDocumentoIdentificacion.TabIndex = 8
        Me.uxlblDocumentoIdentificacion.Text = "Documento de identificación"
        '
        'uxtxtDocumentoIdentificacion
        '
        Me.uxtxtDocumentoIdentificacion.Location = New System.Drawing.Point(256, 154)
        Me.uxtxtDocumentoIdentificacion.MaxLength = 20
        Me.uxtxtDocumentoIdentificacion.Name = "uxtxtDocumentoIdentificacion"
        Me.uxtxtDocumentoIdentificacion.Size = New System.Drawing.Size(133, 21)
        Me.uxtxtDocumentoIdentificacion.TabIndex = 10
        '
        'uxlblSegundoApellido
        '
        Me.uxlblSegundoApellido.AutoSize = True
        Me.uxlblSegundoApellido.Location = New System.Drawing.Point(7, 105)
        Me.uxlblSegundoApellido.Name = "uxlblSegundoApellido"
        Me.uxlblSegundoApellido.Size = New System.Drawing.Size(88, 13)
        Me.uxlblSegundoApellido.TabIndex = 4
        Me.uxlblSegundoApellido.Text = "Segundo apellido"
        '
        'uxtxtSegundoApellido
        '
        Me.uxtxtSegundoApellido.Location = New System.Drawing.Point(154, 102)
        Me.uxtxtSegundoApellido.MaxLength = 100
        Me.uxtxtSegundoApellido.Name = "uxtxtSegundoApellido"
        Me.uxtxtSegundoApellido.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtSegundoApellido.TabIndex = 5
        '
        'uxlblPrimerApellido
        '
        Me.uxlblPrimerApellido.AutoSize = True
        Me.uxlblPrimerApellido.Location = New System.Drawing.Point(7, 79)
        Me.uxlblPrimerApellido.Name = "uxlblPrimerApellido"
        Me.uxlblPrimerApellido.Size = New System.Drawing.Size(76, 13)
        Me.uxlblPrimerApellido.TabIndex = 2
        Me.uxlblPrimerApellido.Text = "Primer apellido"
        '
        'uxtxtPrimerApellido
        '
        Me.uxtxtPrimerApellido.Location = New System.Drawing.Point(154, 76)
        Me.uxtxtPrimerApellido.MaxLength = 100
        Me.uxtxtPrimerApellido.Name = "uxtxtPrimerApellido"
        Me.uxtxtPrimerApellido.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtPrimerApellido.TabIndex = 3
        '
        'uxlblFechaNacimiento
        '
        Me.uxlblFechaNacimiento.AutoSize = True
        Me.uxlblFechaNacimiento.Location = New System.Drawing.Point(7, 132)
        Me.uxlblFechaNacimiento.Name = "uxlblFechaNacimiento"
        Me.uxlblFechaNacimiento.Size = New System.Drawing.Size(108, 13)
        Me.uxlblFechaNacimiento.TabIndex = 6
        Me.uxlblFechaNacimiento.Text = "Fecha de nacimiento "
        '
        'uxpckFechaNacimiento
        '
        Me.uxpckFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaNacimiento.Location = New System.Drawing.Point(154, 128)
        Me.uxpckFechaNacimiento.Name = "uxpckFechaNacimiento"
        Me.uxpckFechaNacimiento.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaNacimiento.TabIndex = 7
        Me.uxpckFechaNacimiento.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblNombre
        '
        Me.uxlblNombre.AutoSize = True
        Me.uxlblNombre.Location = New System.Drawing.Point(7, 54)
        Me.uxlblNombre.Name = "uxlblNombre"
        Me.uxlblNombre.Size = New System.Drawing.Size(44, 13)
        Me.uxlblNombre.TabIndex = 0
        Me.uxlblNombre.Text = "Nombre"
        '
        'uxcmbTipoDocumentoIdentificacion
        '
        Me.uxcmbTipoDocumentoIdentificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTipoDocumentoIdentificacion.FormattingEnabled = True
        Me.uxcmbTipoDocumentoIdentificacion.Location = New System.Drawing.Point(154, 154)
        Me.uxcmbTipoDocumentoIdentificacion.Name = "uxcmbTipoDocumentoIdentificacion"
        Me.uxcmbTipoDocumentoIdentificacion.Size = New System.Drawing.Size(85, 21)
        Me.uxcmbTipoDocumentoIdentificacion.TabIndex = 9
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Location = New System.Drawing.Point(154, 51)
        Me.uxtxtNombre.MaxLength = 100
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(235, 21)
        Me.uxtxtNombre.TabIndex = 1
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'PersonalModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(827, 535)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(750, 562)
        Me.Name = "PersonalModiForm"
        Me.NombreId = "@IdPersonal"
        Me.NombreIdRegistro = "IdPersonal"
        Me.ProcDelete = "up_cf_Personal_Delete"
        Me.ProcInsert = "up_cf_Personal_Insert"
        Me.ProcSelect = "up_cf_Personal_Select"
        Me.ProcUpdate = "up_cf_Personal_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Persona16"
        Me.Text = "Añadir / modificar personal"
        GalvaraToolTipRow1.Control = Me.uxbtnSalir
        GalvaraToolTipRow1.Texto = "Salir"
        GalvaraToolTipRow2.Control = Me.uxtxtCodigoPostal
        GalvaraToolTipRow2.Texto = "Pulse [Intro] o salga de este control para verificar la existencia del código pos" & _
            "tal"
        Me.ToolTipColeccion.Add(GalvaraToolTipRow1)
        Me.ToolTipColeccion.Add(GalvaraToolTipRow2)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblFechaNacimiento As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaNacimiento As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblNombre As System.Windows.Forms.Label
    Friend WithEvents uxcmbTipoDocumentoIdentificacion As System.Windows.Forms.ComboBox
    Friend WithEvents uxtxtNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxlblSegundoApellido As System.Windows.Forms.Label
    Friend WithEvents uxtxtSegundoApellido As System.Windows.Forms.TextBox
    Friend WithEvents uxlblPrimerApellido As System.Windows.Forms.Label
    Friend WithEvents uxtxtPrimerApellido As System.Windows.Forms.TextBox
    Friend WithEvents uxlblDocumentoIdentificacion As System.Windows.Forms.Label
    Friend WithEvents uxtxtDocumentoIdentificacion As System.Windows.Forms.TextBox
    Friend WithEvents uxlblNuss As System.Windows.Forms.Label
    Friend WithEvents uxtxtNuss As System.Windows.Forms.TextBox
    Friend WithEvents uxlblTelefonoTrabajo As System.Windows.Forms.Label
    Friend WithEvents uxtxtTelefonoTrabajo As System.Windows.Forms.TextBox
    Friend WithEvents uxlblTelefonoMovil As System.Windows.Forms.Label
    Friend WithEvents uxtxtTelefonoMovil As System.Windows.Forms.TextBox
    Friend WithEvents uxlblTelefonoFijo As System.Windows.Forms.Label
    Friend WithEvents uxtxtTelefonoFijo As System.Windows.Forms.TextBox
    Friend WithEvents uxlblPoblacion As System.Windows.Forms.Label
    Friend WithEvents uxtxtPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents uxlblCodigoPostal As System.Windows.Forms.Label
    Friend WithEvents uxtxtCodigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents uxlblDireccion As System.Windows.Forms.Label
    Friend WithEvents uxtxtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents uxlblEmail As System.Windows.Forms.Label
    Friend WithEvents uxtxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents uxlblObservaciones As System.Windows.Forms.Label
    Friend WithEvents uxtxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents uxcmbObsoleto As Recursos.ComboBoxI
    Friend WithEvents uxlblObsoleto As System.Windows.Forms.Label
    Friend WithEvents uxlblPais As System.Windows.Forms.Label
    Friend WithEvents uxcmbPais As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblProvincia As System.Windows.Forms.Label
    Friend WithEvents uxcmbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblTiposPersonal As System.Windows.Forms.Label
    Friend WithEvents uxlstTiposPersonal As System.Windows.Forms.ListBox
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxcmbPersonalTelrivel As Recursos.LabelCombo
    Friend WithEvents uxcmbDepartamento As Recursos.LabelCombo
    Friend WithEvents uxcmbConsultor As Recursos.LabelCombo
End Class
