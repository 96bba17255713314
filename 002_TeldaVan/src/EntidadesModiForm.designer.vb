Partial Class EntidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim uxColumnPersonaContactoValorIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPersonaContactoIdTipoDatoContactoIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPersonaContactoIdPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPersonaContactoIdTipoPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPersonaContactoIdiomaIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPersonaContactoPrioridadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPersonaContactoIdIdentidadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPaginaWebValorIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPaginaWebIdTipoDatoContactoIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPaginaWebIdPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPaginaWebIdTipoPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPaginaWebIdiomaIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPaginaWebPrioridadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnPaginaWebIdIdentidadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnEmailValorIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnEmailIdTipoDatoContactoIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnEmailIdPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnEmailIdTipoPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnEmailIdiomaIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnEmailPrioridadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnEmailIdIdentidadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnFaxValorIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnFaxIdTipoDatoContactoIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnFaxIdPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnFaxIdTipoPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnFaxIdiomaIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnFaxPrioridadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnFaxIdIdentidadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoMovilValorIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoMovilIdTipoDatoContactoIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoMovilIdPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoMovilIdTipoPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoMovilIdiomaIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoMovilPrioridadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoMovilIdIdentidadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoFijoValorIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoFijoIdTipoDatoContactoIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoFijoIdPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoFijoIdTipoPropietarioIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoFijoIdiomaIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoFijoPrioridadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim uxColumnTelefonoFijoIdIdentidadIdioma As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim tmpToolTipRowIdioma As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxcmbConsultorClienteTelrivel = New Recursos.LabelCombo
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnBuscarLogoEntidad = New System.Windows.Forms.Button
        Me.uxbtnQuitarLogoEntidad = New System.Windows.Forms.Button
        Me.uxtxtCodigoPostal = New System.Windows.Forms.TextBox
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxchkConsultorCliente = New System.Windows.Forms.CheckBox
        Me.uxlblConsultorCliente = New System.Windows.Forms.Label
        Me.uxcmbPagadorAsesoria = New Recursos.LabelCombo
        Me.uxcmbPrescriptor = New Recursos.LabelCombo
        Me.uxcmbConsultor = New Recursos.LabelCombo
        Me.uxfndCliente = New Recursos.LabelBuscar
        Me.uxtxtRepresentante = New System.Windows.Forms.TextBox
        Me.uxtxtDocumentoIdentificacionRepresentante = New System.Windows.Forms.TextBox
        Me.uxPanelIban = New Recursos.PanelIban
        Me.uxcmbExportable = New Recursos.LabelCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxtxtCccNumeroCuenta = New System.Windows.Forms.TextBox
        Me.uxlblCccNumeroCuenta = New System.Windows.Forms.Label
        Me.uxtxtCccDigitosControl = New System.Windows.Forms.TextBox
        Me.uxlblCccDigitosControl = New System.Windows.Forms.Label
        Me.uxtxtCccOficina = New System.Windows.Forms.TextBox
        Me.uxlblCccOficina = New System.Windows.Forms.Label
        Me.uxtxtCccEntidad = New System.Windows.Forms.TextBox
        Me.uxlblCccEntidad = New System.Windows.Forms.Label
        Me.uxlblCargoRepresentante = New System.Windows.Forms.Label
        Me.uxtxtCargoRepresentante = New System.Windows.Forms.TextBox
        Me.uxlblDocumentoIdentificacionRepresentante = New System.Windows.Forms.Label
        Me.uxchkEnvioAcuerdoMarcoFirmado = New System.Windows.Forms.CheckBox
        Me.uxchkComunicarAcuerdoMarcoRecibido = New System.Windows.Forms.CheckBox
        Me.uxGroupBoxAmbitoTerritorial = New System.Windows.Forms.GroupBox
        Me.uxlstProvinciasDisponibles = New System.Windows.Forms.ListBox
        Me.uxbtnDesasignar = New System.Windows.Forms.Button
        Me.uxbtnAsignar = New System.Windows.Forms.Button
        Me.uxlstProvinciasAsignadas = New System.Windows.Forms.ListBox
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma = New System.Windows.Forms.Label
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma = New System.Windows.Forms.ComboBox
        Me.uxpckFechaEnvioUsuario = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaEnvioUsuario = New System.Windows.Forms.Label
        Me.uxlblClienteBasicPyme = New System.Windows.Forms.Label
        Me.uxcmbClienteBasicPyme = New System.Windows.Forms.ComboBox
        Me.uxlblProveedorBasicPyme = New System.Windows.Forms.Label
        Me.uxcmbProveedorBasicPyme = New System.Windows.Forms.ComboBox
        Me.uxgrdPersonaContacto = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnPersonaContactoIdDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContactoValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContactoDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContactoPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContactoIdTipoDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContactoIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContactoIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrdPaginaWeb = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnPaginaWebIdDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPaginaWebValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPaginaWebDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPaginaWebPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPaginaWebIdTipoDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPaginaWebIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPaginaWebIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrdEmail = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnEmailIdDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmailValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmailDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmailPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmailIdTipoDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmailIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmailIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrdFax = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnFaxIdDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFaxValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFaxDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFaxPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFaxIdTipoDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFaxIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFaxIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrdTelefonoMovil = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnTelefonoMovilIdDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoMovilValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoMovilDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoMovilPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoMovilIdTipoDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoMovilIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoMovilIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrdTelefonoFijo = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnIdDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoFijoValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPrioridad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoDatoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxtxtNumeroIdentificadorCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblIdentificadorCentroFormacion = New System.Windows.Forms.Label
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblIdEntidadEmpresaColaboradora = New System.Windows.Forms.Label
        Me.uxcmbIdEntidadEmpresaColaboradora = New System.Windows.Forms.ComboBox
        Me.uxchkMarcoColaboracion = New System.Windows.Forms.CheckBox
        Me.uxlblLogoEntidad = New System.Windows.Forms.Label
        Me.uxPictureBoxLogotipo = New System.Windows.Forms.PictureBox
        Me.uxlblTipoEntidad = New System.Windows.Forms.Label
        Me.uxcmbTipoEntidad = New System.Windows.Forms.ComboBox
        Me.uxlblRepresentante = New System.Windows.Forms.Label
        Me.uxlblPersonaContacto = New System.Windows.Forms.Label
        Me.uxlblPaginaWeb = New System.Windows.Forms.Label
        Me.uxlblPais = New System.Windows.Forms.Label
        Me.uxcmbPais = New System.Windows.Forms.ComboBox
        Me.uxlblProvincia = New System.Windows.Forms.Label
        Me.uxcmbProvincia = New System.Windows.Forms.ComboBox
        Me.uxlblObservaciones = New System.Windows.Forms.Label
        Me.uxtxtObservaciones = New System.Windows.Forms.TextBox
        Me.uxlblPoblacion = New System.Windows.Forms.Label
        Me.uxtxtPoblacion = New System.Windows.Forms.TextBox
        Me.uxlblCodigoPostal = New System.Windows.Forms.Label
        Me.uxlblDireccion = New System.Windows.Forms.Label
        Me.uxtxtDireccion = New System.Windows.Forms.TextBox
        Me.uxlblEmail = New System.Windows.Forms.Label
        Me.uxlblFax = New System.Windows.Forms.Label
        Me.uxlblTelefonoMovil = New System.Windows.Forms.Label
        Me.uxlblTelefonoFijo = New System.Windows.Forms.Label
        Me.uxlblDocumentoIdentificacion = New System.Windows.Forms.Label
        Me.uxtxtDocumentoIdentificacion = New System.Windows.Forms.TextBox
        Me.uxlblRazonSocial = New System.Windows.Forms.Label
        Me.uxtxtRazonSocial = New System.Windows.Forms.TextBox
        Me.uxlblNombreComercial = New System.Windows.Forms.Label
        Me.uxcmbTipoDocumentoIdentificacion = New System.Windows.Forms.ComboBox
        Me.uxtxtNombreComercial = New System.Windows.Forms.TextBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxErrorProviderLogoEntidad = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxGroupBox.SuspendLayout()
        Me.uxGroupBoxAmbitoTerritorial.SuspendLayout()
        CType(Me.uxgrdPersonaContacto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdPaginaWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdTelefonoMovil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdTelefonoFijo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxLogotipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderLogoEntidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxcmbConsultorClienteTelrivel
        '
        Me.uxcmbConsultorClienteTelrivel.AnadirElementoSinAsignar = True
        Me.uxcmbConsultorClienteTelrivel.AutoCargarDatos = True
        Me.uxcmbConsultorClienteTelrivel.AutoCubrir = False
        Me.uxcmbConsultorClienteTelrivel.AutoGuardar = False
        Me.uxcmbConsultorClienteTelrivel.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultorClienteTelrivel.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConsultorClienteTelrivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConsultorClienteTelrivel.Enabled = False
        Me.uxcmbConsultorClienteTelrivel.Estilo = Recursos.LabelBase.EstiloControl.Detalle
        Me.uxcmbConsultorClienteTelrivel.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
        Me.uxcmbConsultorClienteTelrivel.FormularioLink = Nothing
        Me.uxcmbConsultorClienteTelrivel.Label.AutoSize = True
        Me.uxcmbConsultorClienteTelrivel.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultorClienteTelrivel.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbConsultorClienteTelrivel.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConsultorClienteTelrivel.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConsultorClienteTelrivel.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbConsultorClienteTelrivel.Label.TabIndex = 0
        Me.uxcmbConsultorClienteTelrivel.Label.Text = "Consultor"
        Me.uxcmbConsultorClienteTelrivel.Location = New System.Drawing.Point(7, 40)
        Me.uxcmbConsultorClienteTelrivel.MargenPanelControles = -50
        Me.uxcmbConsultorClienteTelrivel.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConsultorClienteTelrivel.MiembroMostrar = "NombreCompleto"
        Me.uxcmbConsultorClienteTelrivel.MiembroValor = "idpersonal"
        Me.uxcmbConsultorClienteTelrivel.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConsultorClienteTelrivel.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Fila
        Me.uxcmbConsultorClienteTelrivel.Name = "uxcmbConsultorClienteTelrivel"
        Me.uxcmbConsultorClienteTelrivel.NombreCampo = Nothing
        Me.uxcmbConsultorClienteTelrivel.NombreParametro = Nothing
        Me.uxcmbConsultorClienteTelrivel.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", "1"))
        Me.uxcmbConsultorClienteTelrivel.ProcSelect = "up_fx_Personal_Select_Formulario"
        Me.uxcmbConsultorClienteTelrivel.Size = New System.Drawing.Size(480, 24)
        Me.uxcmbConsultorClienteTelrivel.TabIndex = 76
        Me.uxcmbConsultorClienteTelrivel.UsarComboEscribe = True
        Me.uxcmbConsultorClienteTelrivel.Visible = False
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(876, 676)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(942, 676)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnBuscarLogoEntidad
        '
        Me.uxbtnBuscarLogoEntidad.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.uxbtnBuscarLogoEntidad.Location = New System.Drawing.Point(926, 515)
        Me.uxbtnBuscarLogoEntidad.Name = "uxbtnBuscarLogoEntidad"
        Me.uxbtnBuscarLogoEntidad.Size = New System.Drawing.Size(41, 41)
        Me.uxbtnBuscarLogoEntidad.TabIndex = 67
        Me.uxbtnBuscarLogoEntidad.Tag = "BuscarImagen"
        Me.uxbtnBuscarLogoEntidad.UseVisualStyleBackColor = True
        '
        'uxbtnQuitarLogoEntidad
        '
        Me.uxbtnQuitarLogoEntidad.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.uxbtnQuitarLogoEntidad.Location = New System.Drawing.Point(926, 562)
        Me.uxbtnQuitarLogoEntidad.Name = "uxbtnQuitarLogoEntidad"
        Me.uxbtnQuitarLogoEntidad.Size = New System.Drawing.Size(41, 41)
        Me.uxbtnQuitarLogoEntidad.TabIndex = 68
        Me.uxbtnQuitarLogoEntidad.Tag = "CheckNo"
        Me.uxbtnQuitarLogoEntidad.UseVisualStyleBackColor = True
        '
        'uxtxtCodigoPostal
        '
        Me.uxtxtCodigoPostal.Location = New System.Drawing.Point(166, 182)
        Me.uxtxtCodigoPostal.MaxLength = 10
        Me.uxtxtCodigoPostal.Name = "uxtxtCodigoPostal"
        Me.uxtxtCodigoPostal.Size = New System.Drawing.Size(65, 21)
        Me.uxtxtCodigoPostal.TabIndex = 12
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxcmbConsultorClienteTelrivel)
        Me.uxGroupBox.Controls.Add(Me.uxchkConsultorCliente)
        Me.uxGroupBox.Controls.Add(Me.uxlblConsultorCliente)
        Me.uxGroupBox.Controls.Add(Me.uxcmbPagadorAsesoria)
        Me.uxGroupBox.Controls.Add(Me.uxcmbPrescriptor)
        Me.uxGroupBox.Controls.Add(Me.uxcmbConsultor)
        Me.uxGroupBox.Controls.Add(Me.uxfndCliente)
        Me.uxGroupBox.Controls.Add(Me.uxtxtRepresentante)
        Me.uxGroupBox.Controls.Add(Me.uxtxtDocumentoIdentificacionRepresentante)
        Me.uxGroupBox.Controls.Add(Me.uxPanelIban)
        Me.uxGroupBox.Controls.Add(Me.uxcmbExportable)
        Me.uxGroupBox.Controls.Add(Me.Label1)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCccNumeroCuenta)
        Me.uxGroupBox.Controls.Add(Me.uxlblCccNumeroCuenta)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCccDigitosControl)
        Me.uxGroupBox.Controls.Add(Me.uxlblCccDigitosControl)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCccOficina)
        Me.uxGroupBox.Controls.Add(Me.uxlblCccOficina)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCccEntidad)
        Me.uxGroupBox.Controls.Add(Me.uxlblCccEntidad)
        Me.uxGroupBox.Controls.Add(Me.uxlblCargoRepresentante)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCargoRepresentante)
        Me.uxGroupBox.Controls.Add(Me.uxlblDocumentoIdentificacionRepresentante)
        Me.uxGroupBox.Controls.Add(Me.uxchkEnvioAcuerdoMarcoFirmado)
        Me.uxGroupBox.Controls.Add(Me.uxchkComunicarAcuerdoMarcoRecibido)
        Me.uxGroupBox.Controls.Add(Me.uxGroupBoxAmbitoTerritorial)
        Me.uxGroupBox.Controls.Add(Me.uxlblIdEntidadEmpresaColaboradoraPrograma)
        Me.uxGroupBox.Controls.Add(Me.uxcmbIdEntidadEmpresaColaboradoraPrograma)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaEnvioUsuario)
        Me.uxGroupBox.Controls.Add(Me.uxlblFechaEnvioUsuario)
        Me.uxGroupBox.Controls.Add(Me.uxlblClienteBasicPyme)
        Me.uxGroupBox.Controls.Add(Me.uxcmbClienteBasicPyme)
        Me.uxGroupBox.Controls.Add(Me.uxlblProveedorBasicPyme)
        Me.uxGroupBox.Controls.Add(Me.uxcmbProveedorBasicPyme)
        Me.uxGroupBox.Controls.Add(Me.uxgrdPersonaContacto)
        Me.uxGroupBox.Controls.Add(Me.uxgrdPaginaWeb)
        Me.uxGroupBox.Controls.Add(Me.uxgrdEmail)
        Me.uxGroupBox.Controls.Add(Me.uxgrdFax)
        Me.uxGroupBox.Controls.Add(Me.uxgrdTelefonoMovil)
        Me.uxGroupBox.Controls.Add(Me.uxgrdTelefonoFijo)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNumeroIdentificadorCentroFormacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblIdentificadorCentroFormacion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblIdEntidadEmpresaColaboradora)
        Me.uxGroupBox.Controls.Add(Me.uxcmbIdEntidadEmpresaColaboradora)
        Me.uxGroupBox.Controls.Add(Me.uxchkMarcoColaboracion)
        Me.uxGroupBox.Controls.Add(Me.uxbtnQuitarLogoEntidad)
        Me.uxGroupBox.Controls.Add(Me.uxbtnBuscarLogoEntidad)
        Me.uxGroupBox.Controls.Add(Me.uxlblLogoEntidad)
        Me.uxGroupBox.Controls.Add(Me.uxPictureBoxLogotipo)
        Me.uxGroupBox.Controls.Add(Me.uxlblTipoEntidad)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoEntidad)
        Me.uxGroupBox.Controls.Add(Me.uxlblRepresentante)
        Me.uxGroupBox.Controls.Add(Me.uxlblPersonaContacto)
        Me.uxGroupBox.Controls.Add(Me.uxlblPaginaWeb)
        Me.uxGroupBox.Controls.Add(Me.uxlblPais)
        Me.uxGroupBox.Controls.Add(Me.uxcmbPais)
        Me.uxGroupBox.Controls.Add(Me.uxlblProvincia)
        Me.uxGroupBox.Controls.Add(Me.uxcmbProvincia)
        Me.uxGroupBox.Controls.Add(Me.uxlblObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxtxtObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxlblPoblacion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtPoblacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblCodigoPostal)
        Me.uxGroupBox.Controls.Add(Me.uxtxtCodigoPostal)
        Me.uxGroupBox.Controls.Add(Me.uxlblDireccion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtDireccion)
        Me.uxGroupBox.Controls.Add(Me.uxlblEmail)
        Me.uxGroupBox.Controls.Add(Me.uxlblFax)
        Me.uxGroupBox.Controls.Add(Me.uxlblTelefonoMovil)
        Me.uxGroupBox.Controls.Add(Me.uxlblTelefonoFijo)
        Me.uxGroupBox.Controls.Add(Me.uxlblDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblRazonSocial)
        Me.uxGroupBox.Controls.Add(Me.uxtxtRazonSocial)
        Me.uxGroupBox.Controls.Add(Me.uxlblNombreComercial)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNombreComercial)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(990, 658)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de la entidad"
        '
        'uxchkConsultorCliente
        '
        Me.uxchkConsultorCliente.AutoSize = True
        Me.uxchkConsultorCliente.Location = New System.Drawing.Point(632, 468)
        Me.uxchkConsultorCliente.Name = "uxchkConsultorCliente"
        Me.uxchkConsultorCliente.Size = New System.Drawing.Size(15, 14)
        Me.uxchkConsultorCliente.TabIndex = 75
        Me.uxchkConsultorCliente.UseVisualStyleBackColor = True
        '
        'uxlblConsultorCliente
        '
        Me.uxlblConsultorCliente.AutoSize = True
        Me.uxlblConsultorCliente.Location = New System.Drawing.Point(511, 468)
        Me.uxlblConsultorCliente.Name = "uxlblConsultorCliente"
        Me.uxlblConsultorCliente.Size = New System.Drawing.Size(104, 13)
        Me.uxlblConsultorCliente.TabIndex = 74
        Me.uxlblConsultorCliente.Text = "Consultor del cliente"
        '
        'uxcmbPagadorAsesoria
        '
        Me.uxcmbPagadorAsesoria.AutoCargarDatos = True
        Me.uxcmbPagadorAsesoria.AutoCubrir = False
        Me.uxcmbPagadorAsesoria.AutoGuardar = False
        Me.uxcmbPagadorAsesoria.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPagadorAsesoria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPagadorAsesoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPagadorAsesoria.Estilo = Recursos.LabelBase.EstiloControl.Detalle
        Me.uxcmbPagadorAsesoria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
        Me.uxcmbPagadorAsesoria.FormularioLink = Nothing
        Me.uxcmbPagadorAsesoria.Label.AutoSize = True
        Me.uxcmbPagadorAsesoria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPagadorAsesoria.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPagadorAsesoria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPagadorAsesoria.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPagadorAsesoria.Label.Size = New System.Drawing.Size(214, 13)
        Me.uxcmbPagadorAsesoria.Label.TabIndex = 0
        Me.uxcmbPagadorAsesoria.Label.Text = "Cen. Form. pagador de comisión a asesoría"
        Me.uxcmbPagadorAsesoria.Location = New System.Drawing.Point(6, 414)
        Me.uxcmbPagadorAsesoria.MargenPanelControles = 150
        Me.uxcmbPagadorAsesoria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPagadorAsesoria.MiembroMostrar = "RazonSocial"
        Me.uxcmbPagadorAsesoria.MiembroValor = "IdEntidad"
        Me.uxcmbPagadorAsesoria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPagadorAsesoria.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Fila
        Me.uxcmbPagadorAsesoria.Name = "uxcmbPagadorAsesoria"
        Me.uxcmbPagadorAsesoria.NombreCampo = "IdCentroFormacionPagadorComisionAsesoria"
        Me.uxcmbPagadorAsesoria.NombreParametro = "@IdCentroFormacionPagadorComisionAsesoria"
        Me.uxcmbPagadorAsesoria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicionEntidad", "21"))
        Me.uxcmbPagadorAsesoria.ProcSelect = "up_cf_Entidades_Select"
        Me.uxcmbPagadorAsesoria.Size = New System.Drawing.Size(481, 24)
        Me.uxcmbPagadorAsesoria.TabIndex = 77
        Me.uxcmbPagadorAsesoria.Visible = False
        '
        'uxcmbPrescriptor
        '
        Me.uxcmbPrescriptor.AnadirElementoSinAsignar = True
        Me.uxcmbPrescriptor.AutoCargarDatos = True
        Me.uxcmbPrescriptor.AutoCubrir = False
        Me.uxcmbPrescriptor.AutoGuardar = False
        Me.uxcmbPrescriptor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPrescriptor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPrescriptor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPrescriptor.Estilo = Recursos.LabelBase.EstiloControl.Detalle
        Me.uxcmbPrescriptor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
        Me.uxcmbPrescriptor.FormularioLink = Nothing
        Me.uxcmbPrescriptor.Label.AutoSize = True
        Me.uxcmbPrescriptor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPrescriptor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPrescriptor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPrescriptor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPrescriptor.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxcmbPrescriptor.Label.TabIndex = 0
        Me.uxcmbPrescriptor.Label.Text = "Prescriptor"
        Me.uxcmbPrescriptor.Location = New System.Drawing.Point(511, 440)
        Me.uxcmbPrescriptor.MargenPanelControles = 10
        Me.uxcmbPrescriptor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPrescriptor.MiembroMostrar = "NombreComercial"
        Me.uxcmbPrescriptor.MiembroValor = "IdEntidad"
        Me.uxcmbPrescriptor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPrescriptor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Fila
        Me.uxcmbPrescriptor.Name = "uxcmbPrescriptor"
        Me.uxcmbPrescriptor.NombreCampo = Nothing
        Me.uxcmbPrescriptor.NombreParametro = Nothing
        Me.uxcmbPrescriptor.ProcSelect = "up_cf_Entidades_Select_ExceptoID"
        Me.uxcmbPrescriptor.Size = New System.Drawing.Size(456, 24)
        Me.uxcmbPrescriptor.TabIndex = 72
        Me.uxcmbPrescriptor.UsarComboEscribe = True
        '
        'uxcmbConsultor
        '
        Me.uxcmbConsultor.AnadirElementoSinAsignar = True
        Me.uxcmbConsultor.AutoCargarDatos = True
        Me.uxcmbConsultor.AutoCubrir = False
        Me.uxcmbConsultor.AutoGuardar = False
        Me.uxcmbConsultor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConsultor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConsultor.Estilo = Recursos.LabelBase.EstiloControl.Detalle
        Me.uxcmbConsultor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
        Me.uxcmbConsultor.FormularioLink = Nothing
        Me.uxcmbConsultor.Label.AutoSize = True
        Me.uxcmbConsultor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbConsultor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConsultor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConsultor.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbConsultor.Label.TabIndex = 0
        Me.uxcmbConsultor.Label.Text = "Consultor"
        Me.uxcmbConsultor.Location = New System.Drawing.Point(511, 416)
        Me.uxcmbConsultor.MargenPanelControles = 10
        Me.uxcmbConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConsultor.MiembroMostrar = "NombreCompleto"
        Me.uxcmbConsultor.MiembroValor = "idpersonal"
        Me.uxcmbConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConsultor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Fila
        Me.uxcmbConsultor.Name = "uxcmbConsultor"
        Me.uxcmbConsultor.NombreCampo = Nothing
        Me.uxcmbConsultor.NombreParametro = Nothing
        Me.uxcmbConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", "1"))
        Me.uxcmbConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Obsoleto", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbConsultor.ProcSelect = "up_fx_Personal_Select_Formulario"
        Me.uxcmbConsultor.Size = New System.Drawing.Size(456, 24)
        Me.uxcmbConsultor.TabIndex = 71
        Me.uxcmbConsultor.UsarComboEscribe = True
        '
        'uxfndCliente
        '
        Me.uxfndCliente.AnchoListBox = 0
        Me.uxfndCliente.AutoCargarDatos = True
        Me.uxfndCliente.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCliente.Buscador = True
        Me.uxfndCliente.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Automatico
        Me.uxfndCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCliente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCliente.ControlEnlazado = Nothing
        Me.uxfndCliente.DataTable = Nothing
        Me.uxfndCliente.Estilo = Recursos.LabelBase.EstiloControl.Detalle
        Me.uxfndCliente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
        Me.uxfndCliente.Habilitado = True
        Me.uxfndCliente.IgnorarAcentos = False
        Me.uxfndCliente.Label.AutoSize = True
        Me.uxfndCliente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCliente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCliente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCliente.Label.Name = "uxlblEtiqueta"
        Me.uxfndCliente.Label.Size = New System.Drawing.Size(39, 13)
        Me.uxfndCliente.Label.TabIndex = 0
        Me.uxfndCliente.Label.Text = "Cliente"
        Me.uxfndCliente.Location = New System.Drawing.Point(7, 18)
        Me.uxfndCliente.MargenPanelControles = -50
        Me.uxfndCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCliente.MiembroFiltrar = Nothing
        Me.uxfndCliente.MiembroMostrar = "Nombre"
        Me.uxfndCliente.MiembroValor = "IdCliente"
        Me.uxfndCliente.MiembroValorSecundario = Nothing
        Me.uxfndCliente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCliente.Name = "uxfndCliente"
        Me.uxfndCliente.NombreCampo = "IdCliente"
        Me.uxfndCliente.NombreCampoMostrar = "Cliente"
        Me.uxfndCliente.NombreParametro = "@IdCliente"
        Me.uxfndCliente.NombreParametroFiltrado = "@Nombre"
        Me.uxfndCliente.ProcSelect = "up_fx_Clientes_Select_Corto"
        Me.uxfndCliente.Size = New System.Drawing.Size(480, 24)
        Me.uxfndCliente.TabIndex = 70
        Me.uxfndCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCliente.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxfndCliente.Visible = False
        '
        'uxtxtRepresentante
        '
        Me.uxtxtRepresentante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRepresentante.Location = New System.Drawing.Point(632, 340)
        Me.uxtxtRepresentante.MaxLength = 150
        Me.uxtxtRepresentante.Name = "uxtxtRepresentante"
        Me.uxtxtRepresentante.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtRepresentante.TabIndex = 61
        '
        'uxtxtDocumentoIdentificacionRepresentante
        '
        Me.uxtxtDocumentoIdentificacionRepresentante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDocumentoIdentificacionRepresentante.Location = New System.Drawing.Point(632, 315)
        Me.uxtxtDocumentoIdentificacionRepresentante.MaxLength = 150
        Me.uxtxtDocumentoIdentificacionRepresentante.Name = "uxtxtDocumentoIdentificacionRepresentante"
        Me.uxtxtDocumentoIdentificacionRepresentante.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtDocumentoIdentificacionRepresentante.TabIndex = 59
        '
        'uxPanelIban
        '
        Me.uxPanelIban.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxPanelIban.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelIban.Location = New System.Drawing.Point(9, 540)
        Me.uxPanelIban.Name = "uxPanelIban"
        Me.uxPanelIban.Size = New System.Drawing.Size(478, 22)
        Me.uxPanelIban.TabIndex = 44
        Me.uxPanelIban.Valor = ""
        '
        'uxcmbExportable
        '
        Me.uxcmbExportable.AutoCubrir = False
        Me.uxcmbExportable.AutoGuardar = False
        Me.uxcmbExportable.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExportable.CargarConSiNo = True
        Me.uxcmbExportable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbExportable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbExportable.Estilo = Recursos.LabelBase.EstiloControl.Detalle
        Me.uxcmbExportable.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
        Me.uxcmbExportable.FormularioLink = Nothing
        Me.uxcmbExportable.Label.AutoSize = True
        Me.uxcmbExportable.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExportable.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbExportable.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbExportable.Label.Name = "uxlblEtiqueta"
        Me.uxcmbExportable.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxcmbExportable.Label.TabIndex = 0
        Me.uxcmbExportable.Label.Text = "Exportable"
        Me.uxcmbExportable.Location = New System.Drawing.Point(511, 522)
        Me.uxcmbExportable.MargenPanelControles = -50
        Me.uxcmbExportable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbExportable.MiembroMostrar = Nothing
        Me.uxcmbExportable.MiembroValor = Nothing
        Me.uxcmbExportable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbExportable.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Fila
        Me.uxcmbExportable.Name = "uxcmbExportable"
        Me.uxcmbExportable.NombreCampo = "@Exportable"
        Me.uxcmbExportable.NombreParametro = "Exportable"
        Me.uxcmbExportable.ProcSelect = Nothing
        Me.uxcmbExportable.Size = New System.Drawing.Size(103, 24)
        Me.uxcmbExportable.TabIndex = 69
        Me.uxcmbExportable.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 485)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Cuenta bancaria"
        '
        'uxtxtCccNumeroCuenta
        '
        Me.uxtxtCccNumeroCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCccNumeroCuenta.Location = New System.Drawing.Point(215, 517)
        Me.uxtxtCccNumeroCuenta.MaxLength = 10
        Me.uxtxtCccNumeroCuenta.Name = "uxtxtCccNumeroCuenta"
        Me.uxtxtCccNumeroCuenta.Size = New System.Drawing.Size(272, 21)
        Me.uxtxtCccNumeroCuenta.TabIndex = 43
        '
        'uxlblCccNumeroCuenta
        '
        Me.uxlblCccNumeroCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblCccNumeroCuenta.AutoSize = True
        Me.uxlblCccNumeroCuenta.Location = New System.Drawing.Point(213, 502)
        Me.uxlblCccNumeroCuenta.Name = "uxlblCccNumeroCuenta"
        Me.uxlblCccNumeroCuenta.Size = New System.Drawing.Size(95, 13)
        Me.uxlblCccNumeroCuenta.TabIndex = 42
        Me.uxlblCccNumeroCuenta.Text = "Número de cuenta"
        '
        'uxtxtCccDigitosControl
        '
        Me.uxtxtCccDigitosControl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCccDigitosControl.Location = New System.Drawing.Point(164, 517)
        Me.uxtxtCccDigitosControl.MaxLength = 2
        Me.uxtxtCccDigitosControl.Name = "uxtxtCccDigitosControl"
        Me.uxtxtCccDigitosControl.Size = New System.Drawing.Size(32, 21)
        Me.uxtxtCccDigitosControl.TabIndex = 41
        '
        'uxlblCccDigitosControl
        '
        Me.uxlblCccDigitosControl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblCccDigitosControl.AutoSize = True
        Me.uxlblCccDigitosControl.Location = New System.Drawing.Point(162, 502)
        Me.uxlblCccDigitosControl.Name = "uxlblCccDigitosControl"
        Me.uxlblCccDigitosControl.Size = New System.Drawing.Size(32, 13)
        Me.uxlblCccDigitosControl.TabIndex = 40
        Me.uxlblCccDigitosControl.Text = "D. C."
        '
        'uxtxtCccOficina
        '
        Me.uxtxtCccOficina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCccOficina.Location = New System.Drawing.Point(106, 517)
        Me.uxtxtCccOficina.MaxLength = 4
        Me.uxtxtCccOficina.Name = "uxtxtCccOficina"
        Me.uxtxtCccOficina.Size = New System.Drawing.Size(40, 21)
        Me.uxtxtCccOficina.TabIndex = 39
        '
        'uxlblCccOficina
        '
        Me.uxlblCccOficina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblCccOficina.AutoSize = True
        Me.uxlblCccOficina.Location = New System.Drawing.Point(104, 502)
        Me.uxlblCccOficina.Name = "uxlblCccOficina"
        Me.uxlblCccOficina.Size = New System.Drawing.Size(40, 13)
        Me.uxlblCccOficina.TabIndex = 38
        Me.uxlblCccOficina.Text = "Oficina"
        '
        'uxtxtCccEntidad
        '
        Me.uxtxtCccEntidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCccEntidad.Location = New System.Drawing.Point(51, 517)
        Me.uxtxtCccEntidad.MaxLength = 4
        Me.uxtxtCccEntidad.Name = "uxtxtCccEntidad"
        Me.uxtxtCccEntidad.Size = New System.Drawing.Size(40, 21)
        Me.uxtxtCccEntidad.TabIndex = 37
        '
        'uxlblCccEntidad
        '
        Me.uxlblCccEntidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblCccEntidad.AutoSize = True
        Me.uxlblCccEntidad.Location = New System.Drawing.Point(49, 502)
        Me.uxlblCccEntidad.Name = "uxlblCccEntidad"
        Me.uxlblCccEntidad.Size = New System.Drawing.Size(43, 13)
        Me.uxlblCccEntidad.TabIndex = 36
        Me.uxlblCccEntidad.Text = "Entidad"
        '
        'uxlblCargoRepresentante
        '
        Me.uxlblCargoRepresentante.AutoSize = True
        Me.uxlblCargoRepresentante.Location = New System.Drawing.Point(511, 368)
        Me.uxlblCargoRepresentante.Name = "uxlblCargoRepresentante"
        Me.uxlblCargoRepresentante.Size = New System.Drawing.Size(63, 13)
        Me.uxlblCargoRepresentante.TabIndex = 62
        Me.uxlblCargoRepresentante.Text = "Cargo repr."
        '
        'uxtxtCargoRepresentante
        '
        Me.uxtxtCargoRepresentante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCargoRepresentante.Location = New System.Drawing.Point(632, 365)
        Me.uxtxtCargoRepresentante.MaxLength = 150
        Me.uxtxtCargoRepresentante.Name = "uxtxtCargoRepresentante"
        Me.uxtxtCargoRepresentante.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtCargoRepresentante.TabIndex = 63
        '
        'uxlblDocumentoIdentificacionRepresentante
        '
        Me.uxlblDocumentoIdentificacionRepresentante.AutoSize = True
        Me.uxlblDocumentoIdentificacionRepresentante.Location = New System.Drawing.Point(511, 318)
        Me.uxlblDocumentoIdentificacionRepresentante.Name = "uxlblDocumentoIdentificacionRepresentante"
        Me.uxlblDocumentoIdentificacionRepresentante.Size = New System.Drawing.Size(121, 13)
        Me.uxlblDocumentoIdentificacionRepresentante.TabIndex = 58
        Me.uxlblDocumentoIdentificacionRepresentante.Text = "Doc. identificación repr."
        '
        'uxchkEnvioAcuerdoMarcoFirmado
        '
        Me.uxchkEnvioAcuerdoMarcoFirmado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkEnvioAcuerdoMarcoFirmado.AutoSize = True
        Me.uxchkEnvioAcuerdoMarcoFirmado.Location = New System.Drawing.Point(167, 395)
        Me.uxchkEnvioAcuerdoMarcoFirmado.Name = "uxchkEnvioAcuerdoMarcoFirmado"
        Me.uxchkEnvioAcuerdoMarcoFirmado.Size = New System.Drawing.Size(280, 17)
        Me.uxchkEnvioAcuerdoMarcoFirmado.TabIndex = 28
        Me.uxchkEnvioAcuerdoMarcoFirmado.Text = "Envío del acuerdo marco firmado a la asesoría laboral"
        Me.uxchkEnvioAcuerdoMarcoFirmado.UseVisualStyleBackColor = True
        Me.uxchkEnvioAcuerdoMarcoFirmado.Visible = False
        '
        'uxchkComunicarAcuerdoMarcoRecibido
        '
        Me.uxchkComunicarAcuerdoMarcoRecibido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkComunicarAcuerdoMarcoRecibido.AutoSize = True
        Me.uxchkComunicarAcuerdoMarcoRecibido.Location = New System.Drawing.Point(167, 377)
        Me.uxchkComunicarAcuerdoMarcoRecibido.Name = "uxchkComunicarAcuerdoMarcoRecibido"
        Me.uxchkComunicarAcuerdoMarcoRecibido.Size = New System.Drawing.Size(306, 17)
        Me.uxchkComunicarAcuerdoMarcoRecibido.TabIndex = 27
        Me.uxchkComunicarAcuerdoMarcoRecibido.Text = "Comunicar la recepción del acuerdo marco a la emp. colab."
        Me.uxchkComunicarAcuerdoMarcoRecibido.UseVisualStyleBackColor = True
        Me.uxchkComunicarAcuerdoMarcoRecibido.Visible = False
        '
        'uxGroupBoxAmbitoTerritorial
        '
        Me.uxGroupBoxAmbitoTerritorial.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxAmbitoTerritorial.Controls.Add(Me.uxlstProvinciasDisponibles)
        Me.uxGroupBoxAmbitoTerritorial.Controls.Add(Me.uxbtnDesasignar)
        Me.uxGroupBoxAmbitoTerritorial.Controls.Add(Me.uxbtnAsignar)
        Me.uxGroupBoxAmbitoTerritorial.Controls.Add(Me.uxlstProvinciasAsignadas)
        Me.uxGroupBoxAmbitoTerritorial.Location = New System.Drawing.Point(6, 569)
        Me.uxGroupBoxAmbitoTerritorial.Name = "uxGroupBoxAmbitoTerritorial"
        Me.uxGroupBoxAmbitoTerritorial.Size = New System.Drawing.Size(466, 80)
        Me.uxGroupBoxAmbitoTerritorial.TabIndex = 45
        Me.uxGroupBoxAmbitoTerritorial.TabStop = False
        Me.uxGroupBoxAmbitoTerritorial.Text = "Provincias disponibles                                                  Provincias asignadas"
        Me.uxGroupBoxAmbitoTerritorial.Visible = False
        '
        'uxlstProvinciasDisponibles
        '
        Me.uxlstProvinciasDisponibles.FormattingEnabled = True
        Me.uxlstProvinciasDisponibles.Location = New System.Drawing.Point(6, 17)
        Me.uxlstProvinciasDisponibles.Name = "uxlstProvinciasDisponibles"
        Me.uxlstProvinciasDisponibles.Size = New System.Drawing.Size(202, 56)
        Me.uxlstProvinciasDisponibles.TabIndex = 0
        '
        'uxbtnDesasignar
        '
        Me.uxbtnDesasignar.Location = New System.Drawing.Point(214, 47)
        Me.uxbtnDesasignar.Name = "uxbtnDesasignar"
        Me.uxbtnDesasignar.Size = New System.Drawing.Size(27, 27)
        Me.uxbtnDesasignar.TabIndex = 2
        Me.uxbtnDesasignar.Tag = "Anterior16"
        Me.uxbtnDesasignar.UseVisualStyleBackColor = True
        '
        'uxbtnAsignar
        '
        Me.uxbtnAsignar.Location = New System.Drawing.Point(214, 17)
        Me.uxbtnAsignar.Name = "uxbtnAsignar"
        Me.uxbtnAsignar.Size = New System.Drawing.Size(27, 27)
        Me.uxbtnAsignar.TabIndex = 1
        Me.uxbtnAsignar.Tag = "Siguiente16"
        Me.uxbtnAsignar.UseVisualStyleBackColor = True
        '
        'uxlstProvinciasAsignadas
        '
        Me.uxlstProvinciasAsignadas.FormattingEnabled = True
        Me.uxlstProvinciasAsignadas.Location = New System.Drawing.Point(249, 17)
        Me.uxlstProvinciasAsignadas.Name = "uxlstProvinciasAsignadas"
        Me.uxlstProvinciasAsignadas.Size = New System.Drawing.Size(211, 56)
        Me.uxlstProvinciasAsignadas.TabIndex = 3
        '
        'uxlblIdEntidadEmpresaColaboradoraPrograma
        '
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.AutoSize = True
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.Location = New System.Drawing.Point(6, 291)
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.Name = "uxlblIdEntidadEmpresaColaboradoraPrograma"
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.Size = New System.Drawing.Size(154, 13)
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.TabIndex = 19
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.Text = "Emp. colaboradora (programa)"
        Me.uxlblIdEntidadEmpresaColaboradoraPrograma.Visible = False
        '
        'uxcmbIdEntidadEmpresaColaboradoraPrograma
        '
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.FormattingEnabled = True
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.Location = New System.Drawing.Point(166, 288)
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.Name = "uxcmbIdEntidadEmpresaColaboradoraPrograma"
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.Size = New System.Drawing.Size(321, 21)
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.TabIndex = 20
        Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.Visible = False
        '
        'uxpckFechaEnvioUsuario
        '
        Me.uxpckFechaEnvioUsuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaEnvioUsuario.Checked = False
        Me.uxpckFechaEnvioUsuario.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaEnvioUsuario.Location = New System.Drawing.Point(166, 460)
        Me.uxpckFechaEnvioUsuario.Name = "uxpckFechaEnvioUsuario"
        Me.uxpckFechaEnvioUsuario.ShowCheckBox = True
        Me.uxpckFechaEnvioUsuario.Size = New System.Drawing.Size(94, 21)
        Me.uxpckFechaEnvioUsuario.TabIndex = 34
        '
        'uxlblFechaEnvioUsuario
        '
        Me.uxlblFechaEnvioUsuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblFechaEnvioUsuario.AutoSize = True
        Me.uxlblFechaEnvioUsuario.Location = New System.Drawing.Point(6, 463)
        Me.uxlblFechaEnvioUsuario.Name = "uxlblFechaEnvioUsuario"
        Me.uxlblFechaEnvioUsuario.Size = New System.Drawing.Size(84, 13)
        Me.uxlblFechaEnvioUsuario.TabIndex = 33
        Me.uxlblFechaEnvioUsuario.Text = "Usuario enviado"
        '
        'uxlblClienteBasicPyme
        '
        Me.uxlblClienteBasicPyme.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblClienteBasicPyme.AutoSize = True
        Me.uxlblClienteBasicPyme.Location = New System.Drawing.Point(6, 440)
        Me.uxlblClienteBasicPyme.Name = "uxlblClienteBasicPyme"
        Me.uxlblClienteBasicPyme.Size = New System.Drawing.Size(93, 13)
        Me.uxlblClienteBasicPyme.TabIndex = 31
        Me.uxlblClienteBasicPyme.Text = "Cliente BasicPyme"
        Me.uxlblClienteBasicPyme.Visible = False
        '
        'uxcmbClienteBasicPyme
        '
        Me.uxcmbClienteBasicPyme.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbClienteBasicPyme.FormattingEnabled = True
        Me.uxcmbClienteBasicPyme.Location = New System.Drawing.Point(166, 437)
        Me.uxcmbClienteBasicPyme.Name = "uxcmbClienteBasicPyme"
        Me.uxcmbClienteBasicPyme.Size = New System.Drawing.Size(321, 21)
        Me.uxcmbClienteBasicPyme.TabIndex = 32
        Me.uxcmbClienteBasicPyme.Visible = False
        '
        'uxlblProveedorBasicPyme
        '
        Me.uxlblProveedorBasicPyme.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblProveedorBasicPyme.AutoSize = True
        Me.uxlblProveedorBasicPyme.Location = New System.Drawing.Point(6, 417)
        Me.uxlblProveedorBasicPyme.Name = "uxlblProveedorBasicPyme"
        Me.uxlblProveedorBasicPyme.Size = New System.Drawing.Size(110, 13)
        Me.uxlblProveedorBasicPyme.TabIndex = 29
        Me.uxlblProveedorBasicPyme.Text = "Proveedor BasicPyme"
        Me.uxlblProveedorBasicPyme.Visible = False
        '
        'uxcmbProveedorBasicPyme
        '
        Me.uxcmbProveedorBasicPyme.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbProveedorBasicPyme.FormattingEnabled = True
        Me.uxcmbProveedorBasicPyme.Location = New System.Drawing.Point(166, 414)
        Me.uxcmbProveedorBasicPyme.Name = "uxcmbProveedorBasicPyme"
        Me.uxcmbProveedorBasicPyme.Size = New System.Drawing.Size(321, 21)
        Me.uxcmbProveedorBasicPyme.TabIndex = 30
        Me.uxcmbProveedorBasicPyme.Visible = False
        '
        'uxgrdPersonaContacto
        '
        Me.uxgrdPersonaContacto.AllowUserToAddRows = False
        Me.uxgrdPersonaContacto.AllowUserToDeleteRows = False
        Me.uxgrdPersonaContacto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPersonaContacto.CampoId = "IdDatoContacto"
        Me.uxgrdPersonaContacto.CampoOrdenacion = "Prioridad"
        Me.uxgrdPersonaContacto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPersonaContacto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnPersonaContactoIdDatoContacto, Me.uxColumnPersonaContactoValor, Me.uxColumnPersonaContactoDescripcion, Me.uxColumnPersonaContactoPrioridad, Me.uxColumnPersonaContactoIdTipoDatoContacto, Me.uxColumnPersonaContactoIdPropietario, Me.uxColumnPersonaContactoIdTipoPropietario})
        Me.uxgrdPersonaContacto.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxgrdPersonaContacto, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdPersonaContacto, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProviderLogoEntidad.SetIconAlignment(Me.uxgrdPersonaContacto, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdPersonaContacto.Location = New System.Drawing.Point(632, 265)
        Me.uxgrdPersonaContacto.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdPersonaContacto.MultiplicadorAltura = 500
        Me.uxgrdPersonaContacto.Name = "uxgrdPersonaContacto"
        Me.uxgrdPersonaContacto.ParametroId = "@IdDatoContacto"
        uxColumnPersonaContactoValorIdioma.NombreColumna = "IdTipoDatoContacto"
        uxColumnPersonaContactoValorIdioma.NombreParametro = "@IdTipoDatoContacto"
        uxColumnPersonaContactoValorIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPersonaContactoValorIdioma.ValorPorDefecto = "68"
        uxColumnPersonaContactoIdTipoDatoContactoIdioma.NombreColumna = "IdTipoPropietario"
        uxColumnPersonaContactoIdTipoDatoContactoIdioma.NombreParametro = "@IdTipoPropietario"
        uxColumnPersonaContactoIdTipoDatoContactoIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPersonaContactoIdTipoDatoContactoIdioma.ValorPorDefecto = ""
        uxColumnPersonaContactoIdPropietarioIdioma.NombreColumna = "IdPropietario"
        uxColumnPersonaContactoIdPropietarioIdioma.NombreParametro = "@IdPropietario"
        uxColumnPersonaContactoIdPropietarioIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPersonaContactoIdPropietarioIdioma.ValorPorDefecto = ""
        uxColumnPersonaContactoIdTipoPropietarioIdioma.NombreColumna = "Valor"
        uxColumnPersonaContactoIdTipoPropietarioIdioma.NombreParametro = "@Valor"
        uxColumnPersonaContactoIdTipoPropietarioIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnPersonaContactoIdTipoPropietarioIdioma.ValorPorDefecto = Nothing
        uxColumnPersonaContactoIdiomaIdioma.NombreColumna = "Descripcion"
        uxColumnPersonaContactoIdiomaIdioma.NombreParametro = "@Descripcion"
        uxColumnPersonaContactoIdiomaIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnPersonaContactoIdiomaIdioma.ValorPorDefecto = Nothing
        uxColumnPersonaContactoPrioridadIdioma.NombreColumna = "Prioridad"
        uxColumnPersonaContactoPrioridadIdioma.NombreParametro = "@Prioridad"
        uxColumnPersonaContactoPrioridadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPersonaContactoPrioridadIdioma.ValorPorDefecto = Nothing
        uxColumnPersonaContactoIdIdentidadIdioma.NombreColumna = "IdIdentidad"
        uxColumnPersonaContactoIdIdentidadIdioma.NombreParametro = "@IdIdentidad"
        uxColumnPersonaContactoIdIdentidadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPersonaContactoIdIdentidadIdioma.ValorPorDefecto = Nothing
        Me.uxgrdPersonaContacto.ParametrosGuardar.Add(uxColumnPersonaContactoValorIdioma)
        Me.uxgrdPersonaContacto.ParametrosGuardar.Add(uxColumnPersonaContactoIdTipoDatoContactoIdioma)
        Me.uxgrdPersonaContacto.ParametrosGuardar.Add(uxColumnPersonaContactoIdPropietarioIdioma)
        Me.uxgrdPersonaContacto.ParametrosGuardar.Add(uxColumnPersonaContactoIdTipoPropietarioIdioma)
        Me.uxgrdPersonaContacto.ParametrosGuardar.Add(uxColumnPersonaContactoIdiomaIdioma)
        Me.uxgrdPersonaContacto.ParametrosGuardar.Add(uxColumnPersonaContactoPrioridadIdioma)
        Me.uxgrdPersonaContacto.ParametrosGuardar.Add(uxColumnPersonaContactoIdIdentidadIdioma)
        Me.uxgrdPersonaContacto.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDatoContacto", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDatoContacto", System.Data.DataRowVersion.Current, "68"))
        Me.uxgrdPersonaContacto.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdPersonaContacto.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdPersonaContacto.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdPersonaContacto.ProcDelete = "up_cf_DatosContacto_Delete"
        Me.uxgrdPersonaContacto.ProcInsert = "up_cf_DatosContacto_Insert"
        Me.uxgrdPersonaContacto.ProcSelect = "up_cf_DatosContacto_Select"
        Me.uxgrdPersonaContacto.ProcUpdate = "up_cf_DatosContacto_Update"
        Me.uxgrdPersonaContacto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdPersonaContacto.Size = New System.Drawing.Size(335, 46)
        Me.uxgrdPersonaContacto.TabIndex = 57
        '
        'uxColumnPersonaContactoIdDatoContacto
        '
        Me.uxColumnPersonaContactoIdDatoContacto.DataPropertyName = "IdDatoContacto"
        Me.uxColumnPersonaContactoIdDatoContacto.HeaderText = "IdDatoContacto"
        Me.uxColumnPersonaContactoIdDatoContacto.Name = "uxColumnPersonaContactoIdDatoContacto"
        Me.uxColumnPersonaContactoIdDatoContacto.Visible = False
        '
        'uxColumnPersonaContactoValor
        '
        Me.uxColumnPersonaContactoValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPersonaContactoValor.DataPropertyName = "Valor"
        Me.uxColumnPersonaContactoValor.HeaderText = "Nombre"
        Me.uxColumnPersonaContactoValor.MinimumWidth = 80
        Me.uxColumnPersonaContactoValor.Name = "uxColumnPersonaContactoValor"
        '
        'uxColumnPersonaContactoDescripcion
        '
        Me.uxColumnPersonaContactoDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPersonaContactoDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnPersonaContactoDescripcion.HeaderText = "Descripción"
        Me.uxColumnPersonaContactoDescripcion.MinimumWidth = 50
        Me.uxColumnPersonaContactoDescripcion.Name = "uxColumnPersonaContactoDescripcion"
        '
        'uxColumnPersonaContactoPrioridad
        '
        Me.uxColumnPersonaContactoPrioridad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPersonaContactoPrioridad.DataPropertyName = "Prioridad"
        Me.uxColumnPersonaContactoPrioridad.HeaderText = "Prioridad"
        Me.uxColumnPersonaContactoPrioridad.Name = "uxColumnPersonaContactoPrioridad"
        Me.uxColumnPersonaContactoPrioridad.Visible = False
        Me.uxColumnPersonaContactoPrioridad.Width = 60
        '
        'uxColumnPersonaContactoIdTipoDatoContacto
        '
        Me.uxColumnPersonaContactoIdTipoDatoContacto.DataPropertyName = "IdTipoDatoContacto"
        Me.uxColumnPersonaContactoIdTipoDatoContacto.HeaderText = "IdTipoDatoContacto"
        Me.uxColumnPersonaContactoIdTipoDatoContacto.Name = "uxColumnPersonaContactoIdTipoDatoContacto"
        Me.uxColumnPersonaContactoIdTipoDatoContacto.Visible = False
        '
        'uxColumnPersonaContactoIdPropietario
        '
        Me.uxColumnPersonaContactoIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnPersonaContactoIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnPersonaContactoIdPropietario.Name = "uxColumnPersonaContactoIdPropietario"
        Me.uxColumnPersonaContactoIdPropietario.Visible = False
        '
        'uxColumnPersonaContactoIdTipoPropietario
        '
        Me.uxColumnPersonaContactoIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnPersonaContactoIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnPersonaContactoIdTipoPropietario.Name = "uxColumnPersonaContactoIdTipoPropietario"
        Me.uxColumnPersonaContactoIdTipoPropietario.Visible = False
        '
        'uxgrdPaginaWeb
        '
        Me.uxgrdPaginaWeb.AllowUserToAddRows = False
        Me.uxgrdPaginaWeb.AllowUserToDeleteRows = False
        Me.uxgrdPaginaWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPaginaWeb.CampoId = "IdDatoContacto"
        Me.uxgrdPaginaWeb.CampoOrdenacion = "Prioridad"
        Me.uxgrdPaginaWeb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPaginaWeb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnPaginaWebIdDatoContacto, Me.uxColumnPaginaWebValor, Me.uxColumnPaginaWebDescripcion, Me.uxColumnPaginaWebPrioridad, Me.uxColumnPaginaWebIdTipoDatoContacto, Me.uxColumnPaginaWebIdPropietario, Me.uxColumnPaginaWebIdTipoPropietario})
        Me.uxgrdPaginaWeb.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxgrdPaginaWeb, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdPaginaWeb, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProviderLogoEntidad.SetIconAlignment(Me.uxgrdPaginaWeb, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdPaginaWeb.Location = New System.Drawing.Point(632, 216)
        Me.uxgrdPaginaWeb.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdPaginaWeb.MultiplicadorAltura = 500
        Me.uxgrdPaginaWeb.Name = "uxgrdPaginaWeb"
        Me.uxgrdPaginaWeb.ParametroId = "@IdDatoContacto"
        uxColumnPaginaWebValorIdioma.NombreColumna = "IdTipoDatoContacto"
        uxColumnPaginaWebValorIdioma.NombreParametro = "@IdTipoDatoContacto"
        uxColumnPaginaWebValorIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPaginaWebValorIdioma.ValorPorDefecto = "67"
        uxColumnPaginaWebIdTipoDatoContactoIdioma.NombreColumna = "IdTipoPropietario"
        uxColumnPaginaWebIdTipoDatoContactoIdioma.NombreParametro = "@IdTipoPropietario"
        uxColumnPaginaWebIdTipoDatoContactoIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPaginaWebIdTipoDatoContactoIdioma.ValorPorDefecto = ""
        uxColumnPaginaWebIdPropietarioIdioma.NombreColumna = "IdPropietario"
        uxColumnPaginaWebIdPropietarioIdioma.NombreParametro = "@IdPropietario"
        uxColumnPaginaWebIdPropietarioIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPaginaWebIdPropietarioIdioma.ValorPorDefecto = ""
        uxColumnPaginaWebIdTipoPropietarioIdioma.NombreColumna = "Valor"
        uxColumnPaginaWebIdTipoPropietarioIdioma.NombreParametro = "@Valor"
        uxColumnPaginaWebIdTipoPropietarioIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnPaginaWebIdTipoPropietarioIdioma.ValorPorDefecto = Nothing
        uxColumnPaginaWebIdiomaIdioma.NombreColumna = "Descripcion"
        uxColumnPaginaWebIdiomaIdioma.NombreParametro = "@Descripcion"
        uxColumnPaginaWebIdiomaIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnPaginaWebIdiomaIdioma.ValorPorDefecto = Nothing
        uxColumnPaginaWebPrioridadIdioma.NombreColumna = "Prioridad"
        uxColumnPaginaWebPrioridadIdioma.NombreParametro = "@Prioridad"
        uxColumnPaginaWebPrioridadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPaginaWebPrioridadIdioma.ValorPorDefecto = Nothing
        uxColumnPaginaWebIdIdentidadIdioma.NombreColumna = "IdIdentidad"
        uxColumnPaginaWebIdIdentidadIdioma.NombreParametro = "@IdIdentidad"
        uxColumnPaginaWebIdIdentidadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnPaginaWebIdIdentidadIdioma.ValorPorDefecto = Nothing
        Me.uxgrdPaginaWeb.ParametrosGuardar.Add(uxColumnPaginaWebValorIdioma)
        Me.uxgrdPaginaWeb.ParametrosGuardar.Add(uxColumnPaginaWebIdTipoDatoContactoIdioma)
        Me.uxgrdPaginaWeb.ParametrosGuardar.Add(uxColumnPaginaWebIdPropietarioIdioma)
        Me.uxgrdPaginaWeb.ParametrosGuardar.Add(uxColumnPaginaWebIdTipoPropietarioIdioma)
        Me.uxgrdPaginaWeb.ParametrosGuardar.Add(uxColumnPaginaWebIdiomaIdioma)
        Me.uxgrdPaginaWeb.ParametrosGuardar.Add(uxColumnPaginaWebPrioridadIdioma)
        Me.uxgrdPaginaWeb.ParametrosGuardar.Add(uxColumnPaginaWebIdIdentidadIdioma)
        Me.uxgrdPaginaWeb.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDatoContacto", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDatoContacto", System.Data.DataRowVersion.Current, "67"))
        Me.uxgrdPaginaWeb.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdPaginaWeb.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdPaginaWeb.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdPaginaWeb.ProcDelete = "up_cf_DatosContacto_Delete"
        Me.uxgrdPaginaWeb.ProcInsert = "up_cf_DatosContacto_Insert"
        Me.uxgrdPaginaWeb.ProcSelect = "up_cf_DatosContacto_Select"
        Me.uxgrdPaginaWeb.ProcUpdate = "up_cf_DatosContacto_Update"
        Me.uxgrdPaginaWeb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdPaginaWeb.Size = New System.Drawing.Size(335, 46)
        Me.uxgrdPaginaWeb.TabIndex = 55
        '
        'uxColumnPaginaWebIdDatoContacto
        '
        Me.uxColumnPaginaWebIdDatoContacto.DataPropertyName = "IdDatoContacto"
        Me.uxColumnPaginaWebIdDatoContacto.HeaderText = "IdDatoContacto"
        Me.uxColumnPaginaWebIdDatoContacto.Name = "uxColumnPaginaWebIdDatoContacto"
        Me.uxColumnPaginaWebIdDatoContacto.Visible = False
        '
        'uxColumnPaginaWebValor
        '
        Me.uxColumnPaginaWebValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPaginaWebValor.DataPropertyName = "Valor"
        Me.uxColumnPaginaWebValor.HeaderText = "Url"
        Me.uxColumnPaginaWebValor.MinimumWidth = 80
        Me.uxColumnPaginaWebValor.Name = "uxColumnPaginaWebValor"
        '
        'uxColumnPaginaWebDescripcion
        '
        Me.uxColumnPaginaWebDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPaginaWebDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnPaginaWebDescripcion.HeaderText = "Descripción"
        Me.uxColumnPaginaWebDescripcion.MinimumWidth = 50
        Me.uxColumnPaginaWebDescripcion.Name = "uxColumnPaginaWebDescripcion"
        '
        'uxColumnPaginaWebPrioridad
        '
        Me.uxColumnPaginaWebPrioridad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPaginaWebPrioridad.DataPropertyName = "Prioridad"
        Me.uxColumnPaginaWebPrioridad.HeaderText = "Prioridad"
        Me.uxColumnPaginaWebPrioridad.Name = "uxColumnPaginaWebPrioridad"
        Me.uxColumnPaginaWebPrioridad.Visible = False
        Me.uxColumnPaginaWebPrioridad.Width = 60
        '
        'uxColumnPaginaWebIdTipoDatoContacto
        '
        Me.uxColumnPaginaWebIdTipoDatoContacto.DataPropertyName = "IdTipoDatoContacto"
        Me.uxColumnPaginaWebIdTipoDatoContacto.HeaderText = "IdTipoDatoContacto"
        Me.uxColumnPaginaWebIdTipoDatoContacto.Name = "uxColumnPaginaWebIdTipoDatoContacto"
        Me.uxColumnPaginaWebIdTipoDatoContacto.Visible = False
        '
        'uxColumnPaginaWebIdPropietario
        '
        Me.uxColumnPaginaWebIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnPaginaWebIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnPaginaWebIdPropietario.Name = "uxColumnPaginaWebIdPropietario"
        Me.uxColumnPaginaWebIdPropietario.Visible = False
        '
        'uxColumnPaginaWebIdTipoPropietario
        '
        Me.uxColumnPaginaWebIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnPaginaWebIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnPaginaWebIdTipoPropietario.Name = "uxColumnPaginaWebIdTipoPropietario"
        Me.uxColumnPaginaWebIdTipoPropietario.Visible = False
        '
        'uxgrdEmail
        '
        Me.uxgrdEmail.AllowUserToAddRows = False
        Me.uxgrdEmail.AllowUserToDeleteRows = False
        Me.uxgrdEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdEmail.CampoId = "IdDatoContacto"
        Me.uxgrdEmail.CampoOrdenacion = "Prioridad"
        Me.uxgrdEmail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdEmail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnEmailIdDatoContacto, Me.uxColumnEmailValor, Me.uxColumnEmailDescripcion, Me.uxColumnEmailPrioridad, Me.uxColumnEmailIdTipoDatoContacto, Me.uxColumnEmailIdPropietario, Me.uxColumnEmailIdTipoPropietario})
        Me.uxgrdEmail.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxgrdEmail, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdEmail, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProviderLogoEntidad.SetIconAlignment(Me.uxgrdEmail, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdEmail.Location = New System.Drawing.Point(632, 167)
        Me.uxgrdEmail.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdEmail.MultiplicadorAltura = 500
        Me.uxgrdEmail.Name = "uxgrdEmail"
        Me.uxgrdEmail.ParametroId = "@IdDatoContacto"
        uxColumnEmailValorIdioma.NombreColumna = "IdTipoDatoContacto"
        uxColumnEmailValorIdioma.NombreParametro = "@IdTipoDatoContacto"
        uxColumnEmailValorIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnEmailValorIdioma.ValorPorDefecto = "66"
        uxColumnEmailIdTipoDatoContactoIdioma.NombreColumna = "IdTipoPropietario"
        uxColumnEmailIdTipoDatoContactoIdioma.NombreParametro = "@IdTipoPropietario"
        uxColumnEmailIdTipoDatoContactoIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnEmailIdTipoDatoContactoIdioma.ValorPorDefecto = ""
        uxColumnEmailIdPropietarioIdioma.NombreColumna = "IdPropietario"
        uxColumnEmailIdPropietarioIdioma.NombreParametro = "@IdPropietario"
        uxColumnEmailIdPropietarioIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnEmailIdPropietarioIdioma.ValorPorDefecto = ""
        uxColumnEmailIdTipoPropietarioIdioma.NombreColumna = "Valor"
        uxColumnEmailIdTipoPropietarioIdioma.NombreParametro = "@Valor"
        uxColumnEmailIdTipoPropietarioIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnEmailIdTipoPropietarioIdioma.ValorPorDefecto = Nothing
        uxColumnEmailIdiomaIdioma.NombreColumna = "Descripcion"
        uxColumnEmailIdiomaIdioma.NombreParametro = "@Descripcion"
        uxColumnEmailIdiomaIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnEmailIdiomaIdioma.ValorPorDefecto = Nothing
        uxColumnEmailPrioridadIdioma.NombreColumna = "Prioridad"
        uxColumnEmailPrioridadIdioma.NombreParametro = "@Prioridad"
        uxColumnEmailPrioridadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnEmailPrioridadIdioma.ValorPorDefecto = Nothing
        uxColumnEmailIdIdentidadIdioma.NombreColumna = "IdIdentidad"
        uxColumnEmailIdIdentidadIdioma.NombreParametro = "@IdIdentidad"
        uxColumnEmailIdIdentidadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnEmailIdIdentidadIdioma.ValorPorDefecto = Nothing
        Me.uxgrdEmail.ParametrosGuardar.Add(uxColumnEmailValorIdioma)
        Me.uxgrdEmail.ParametrosGuardar.Add(uxColumnEmailIdTipoDatoContactoIdioma)
        Me.uxgrdEmail.ParametrosGuardar.Add(uxColumnEmailIdPropietarioIdioma)
        Me.uxgrdEmail.ParametrosGuardar.Add(uxColumnEmailIdTipoPropietarioIdioma)
        Me.uxgrdEmail.ParametrosGuardar.Add(uxColumnEmailIdiomaIdioma)
        Me.uxgrdEmail.ParametrosGuardar.Add(uxColumnEmailPrioridadIdioma)
        Me.uxgrdEmail.ParametrosGuardar.Add(uxColumnEmailIdIdentidadIdioma)
        Me.uxgrdEmail.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDatoContacto", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDatoContacto", System.Data.DataRowVersion.Current, "66"))
        Me.uxgrdEmail.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdEmail.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdEmail.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdEmail.ProcDelete = "up_cf_DatosContacto_Delete"
        Me.uxgrdEmail.ProcInsert = "up_cf_DatosContacto_Insert"
        Me.uxgrdEmail.ProcSelect = "up_cf_DatosContacto_Select"
        Me.uxgrdEmail.ProcUpdate = "up_cf_DatosContacto_Update"
        Me.uxgrdEmail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdEmail.Size = New System.Drawing.Size(335, 46)
        Me.uxgrdEmail.TabIndex = 53
        '
        'uxColumnEmailIdDatoContacto
        '
        Me.uxColumnEmailIdDatoContacto.DataPropertyName = "IdDatoContacto"
        Me.uxColumnEmailIdDatoContacto.HeaderText = "IdDatoContacto"
        Me.uxColumnEmailIdDatoContacto.Name = "uxColumnEmailIdDatoContacto"
        Me.uxColumnEmailIdDatoContacto.Visible = False
        '
        'uxColumnEmailValor
        '
        Me.uxColumnEmailValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEmailValor.DataPropertyName = "Valor"
        Me.uxColumnEmailValor.HeaderText = "Email"
        Me.uxColumnEmailValor.MinimumWidth = 80
        Me.uxColumnEmailValor.Name = "uxColumnEmailValor"
        '
        'uxColumnEmailDescripcion
        '
        Me.uxColumnEmailDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnEmailDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnEmailDescripcion.HeaderText = "Descripción"
        Me.uxColumnEmailDescripcion.MinimumWidth = 50
        Me.uxColumnEmailDescripcion.Name = "uxColumnEmailDescripcion"
        '
        'uxColumnEmailPrioridad
        '
        Me.uxColumnEmailPrioridad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEmailPrioridad.DataPropertyName = "Prioridad"
        Me.uxColumnEmailPrioridad.HeaderText = "Prioridad"
        Me.uxColumnEmailPrioridad.Name = "uxColumnEmailPrioridad"
        Me.uxColumnEmailPrioridad.Visible = False
        Me.uxColumnEmailPrioridad.Width = 60
        '
        'uxColumnEmailIdTipoDatoContacto
        '
        Me.uxColumnEmailIdTipoDatoContacto.DataPropertyName = "IdTipoDatoContacto"
        Me.uxColumnEmailIdTipoDatoContacto.HeaderText = "IdTipoDatoContacto"
        Me.uxColumnEmailIdTipoDatoContacto.Name = "uxColumnEmailIdTipoDatoContacto"
        Me.uxColumnEmailIdTipoDatoContacto.Visible = False
        '
        'uxColumnEmailIdPropietario
        '
        Me.uxColumnEmailIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnEmailIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnEmailIdPropietario.Name = "uxColumnEmailIdPropietario"
        Me.uxColumnEmailIdPropietario.Visible = False
        '
        'uxColumnEmailIdTipoPropietario
        '
        Me.uxColumnEmailIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnEmailIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnEmailIdTipoPropietario.Name = "uxColumnEmailIdTipoPropietario"
        Me.uxColumnEmailIdTipoPropietario.Visible = False
        '
        'uxgrdFax
        '
        Me.uxgrdFax.AllowUserToAddRows = False
        Me.uxgrdFax.AllowUserToDeleteRows = False
        Me.uxgrdFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdFax.CampoId = "IdDatoContacto"
        Me.uxgrdFax.CampoOrdenacion = "Prioridad"
        Me.uxgrdFax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdFax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnFaxIdDatoContacto, Me.uxColumnFaxValor, Me.uxColumnFaxDescripcion, Me.uxColumnFaxPrioridad, Me.uxColumnFaxIdTipoDatoContacto, Me.uxColumnFaxIdPropietario, Me.uxColumnFaxIdTipoPropietario})
        Me.uxgrdFax.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxgrdFax, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdFax, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProviderLogoEntidad.SetIconAlignment(Me.uxgrdFax, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdFax.Location = New System.Drawing.Point(632, 118)
        Me.uxgrdFax.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdFax.MultiplicadorAltura = 500
        Me.uxgrdFax.Name = "uxgrdFax"
        Me.uxgrdFax.ParametroId = "@IdDatoContacto"
        uxColumnFaxValorIdioma.NombreColumna = "IdTipoDatoContacto"
        uxColumnFaxValorIdioma.NombreParametro = "@IdTipoDatoContacto"
        uxColumnFaxValorIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnFaxValorIdioma.ValorPorDefecto = "65"
        uxColumnFaxIdTipoDatoContactoIdioma.NombreColumna = "IdTipoPropietario"
        uxColumnFaxIdTipoDatoContactoIdioma.NombreParametro = "@IdTipoPropietario"
        uxColumnFaxIdTipoDatoContactoIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnFaxIdTipoDatoContactoIdioma.ValorPorDefecto = ""
        uxColumnFaxIdPropietarioIdioma.NombreColumna = "IdPropietario"
        uxColumnFaxIdPropietarioIdioma.NombreParametro = "@IdPropietario"
        uxColumnFaxIdPropietarioIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnFaxIdPropietarioIdioma.ValorPorDefecto = ""
        uxColumnFaxIdTipoPropietarioIdioma.NombreColumna = "Valor"
        uxColumnFaxIdTipoPropietarioIdioma.NombreParametro = "@Valor"
        uxColumnFaxIdTipoPropietarioIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnFaxIdTipoPropietarioIdioma.ValorPorDefecto = Nothing
        uxColumnFaxIdiomaIdioma.NombreColumna = "Descripcion"
        uxColumnFaxIdiomaIdioma.NombreParametro = "@Descripcion"
        uxColumnFaxIdiomaIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnFaxIdiomaIdioma.ValorPorDefecto = Nothing
        uxColumnFaxPrioridadIdioma.NombreColumna = "Prioridad"
        uxColumnFaxPrioridadIdioma.NombreParametro = "@Prioridad"
        uxColumnFaxPrioridadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnFaxPrioridadIdioma.ValorPorDefecto = Nothing
        uxColumnFaxIdIdentidadIdioma.NombreColumna = "IdIdentidad"
        uxColumnFaxIdIdentidadIdioma.NombreParametro = "@IdIdentidad"
        uxColumnFaxIdIdentidadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnFaxIdIdentidadIdioma.ValorPorDefecto = Nothing
        Me.uxgrdFax.ParametrosGuardar.Add(uxColumnFaxValorIdioma)
        Me.uxgrdFax.ParametrosGuardar.Add(uxColumnFaxIdTipoDatoContactoIdioma)
        Me.uxgrdFax.ParametrosGuardar.Add(uxColumnFaxIdPropietarioIdioma)
        Me.uxgrdFax.ParametrosGuardar.Add(uxColumnFaxIdTipoPropietarioIdioma)
        Me.uxgrdFax.ParametrosGuardar.Add(uxColumnFaxIdiomaIdioma)
        Me.uxgrdFax.ParametrosGuardar.Add(uxColumnFaxPrioridadIdioma)
        Me.uxgrdFax.ParametrosGuardar.Add(uxColumnFaxIdIdentidadIdioma)
        Me.uxgrdFax.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDatoContacto", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDatoContacto", System.Data.DataRowVersion.Current, "65"))
        Me.uxgrdFax.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdFax.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdFax.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdFax.ProcDelete = "up_cf_DatosContacto_Delete"
        Me.uxgrdFax.ProcInsert = "up_cf_DatosContacto_Insert"
        Me.uxgrdFax.ProcSelect = "up_cf_DatosContacto_Select"
        Me.uxgrdFax.ProcUpdate = "up_cf_DatosContacto_Update"
        Me.uxgrdFax.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdFax.Size = New System.Drawing.Size(335, 46)
        Me.uxgrdFax.TabIndex = 51
        '
        'uxColumnFaxIdDatoContacto
        '
        Me.uxColumnFaxIdDatoContacto.DataPropertyName = "IdDatoContacto"
        Me.uxColumnFaxIdDatoContacto.HeaderText = "IdDatoContacto"
        Me.uxColumnFaxIdDatoContacto.Name = "uxColumnFaxIdDatoContacto"
        Me.uxColumnFaxIdDatoContacto.Visible = False
        '
        'uxColumnFaxValor
        '
        Me.uxColumnFaxValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFaxValor.DataPropertyName = "Valor"
        Me.uxColumnFaxValor.HeaderText = "Fax"
        Me.uxColumnFaxValor.MinimumWidth = 80
        Me.uxColumnFaxValor.Name = "uxColumnFaxValor"
        '
        'uxColumnFaxDescripcion
        '
        Me.uxColumnFaxDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnFaxDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnFaxDescripcion.HeaderText = "Descripción"
        Me.uxColumnFaxDescripcion.MinimumWidth = 50
        Me.uxColumnFaxDescripcion.Name = "uxColumnFaxDescripcion"
        '
        'uxColumnFaxPrioridad
        '
        Me.uxColumnFaxPrioridad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFaxPrioridad.DataPropertyName = "Prioridad"
        Me.uxColumnFaxPrioridad.HeaderText = "Prioridad"
        Me.uxColumnFaxPrioridad.Name = "uxColumnFaxPrioridad"
        Me.uxColumnFaxPrioridad.Visible = False
        Me.uxColumnFaxPrioridad.Width = 60
        '
        'uxColumnFaxIdTipoDatoContacto
        '
        Me.uxColumnFaxIdTipoDatoContacto.DataPropertyName = "IdTipoDatoContacto"
        Me.uxColumnFaxIdTipoDatoContacto.HeaderText = "IdTipoDatoContacto"
        Me.uxColumnFaxIdTipoDatoContacto.Name = "uxColumnFaxIdTipoDatoContacto"
        Me.uxColumnFaxIdTipoDatoContacto.Visible = False
        '
        'uxColumnFaxIdPropietario
        '
        Me.uxColumnFaxIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnFaxIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnFaxIdPropietario.Name = "uxColumnFaxIdPropietario"
        Me.uxColumnFaxIdPropietario.Visible = False
        '
        'uxColumnFaxIdTipoPropietario
        '
        Me.uxColumnFaxIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnFaxIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnFaxIdTipoPropietario.Name = "uxColumnFaxIdTipoPropietario"
        Me.uxColumnFaxIdTipoPropietario.Visible = False
        '
        'uxgrdTelefonoMovil
        '
        Me.uxgrdTelefonoMovil.AllowUserToAddRows = False
        Me.uxgrdTelefonoMovil.AllowUserToDeleteRows = False
        Me.uxgrdTelefonoMovil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTelefonoMovil.CampoId = "IdDatoContacto"
        Me.uxgrdTelefonoMovil.CampoOrdenacion = "Prioridad"
        Me.uxgrdTelefonoMovil.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTelefonoMovil.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnTelefonoMovilIdDatoContacto, Me.uxColumnTelefonoMovilValor, Me.uxColumnTelefonoMovilDescripcion, Me.uxColumnTelefonoMovilPrioridad, Me.uxColumnTelefonoMovilIdTipoDatoContacto, Me.uxColumnTelefonoMovilIdPropietario, Me.uxColumnTelefonoMovilIdTipoPropietario})
        Me.uxgrdTelefonoMovil.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxgrdTelefonoMovil, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdTelefonoMovil, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProviderLogoEntidad.SetIconAlignment(Me.uxgrdTelefonoMovil, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdTelefonoMovil.Location = New System.Drawing.Point(632, 69)
        Me.uxgrdTelefonoMovil.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdTelefonoMovil.MultiplicadorAltura = 500
        Me.uxgrdTelefonoMovil.Name = "uxgrdTelefonoMovil"
        Me.uxgrdTelefonoMovil.ParametroId = "@IdDatoContacto"
        uxColumnTelefonoMovilValorIdioma.NombreColumna = "IdTipoDatoContacto"
        uxColumnTelefonoMovilValorIdioma.NombreParametro = "@IdTipoDatoContacto"
        uxColumnTelefonoMovilValorIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoMovilValorIdioma.ValorPorDefecto = "63"
        uxColumnTelefonoMovilIdTipoDatoContactoIdioma.NombreColumna = "IdTipoPropietario"
        uxColumnTelefonoMovilIdTipoDatoContactoIdioma.NombreParametro = "@IdTipoPropietario"
        uxColumnTelefonoMovilIdTipoDatoContactoIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoMovilIdTipoDatoContactoIdioma.ValorPorDefecto = ""
        uxColumnTelefonoMovilIdPropietarioIdioma.NombreColumna = "IdPropietario"
        uxColumnTelefonoMovilIdPropietarioIdioma.NombreParametro = "@IdPropietario"
        uxColumnTelefonoMovilIdPropietarioIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoMovilIdPropietarioIdioma.ValorPorDefecto = ""
        uxColumnTelefonoMovilIdTipoPropietarioIdioma.NombreColumna = "Valor"
        uxColumnTelefonoMovilIdTipoPropietarioIdioma.NombreParametro = "@Valor"
        uxColumnTelefonoMovilIdTipoPropietarioIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnTelefonoMovilIdTipoPropietarioIdioma.ValorPorDefecto = Nothing
        uxColumnTelefonoMovilIdiomaIdioma.NombreColumna = "Descripcion"
        uxColumnTelefonoMovilIdiomaIdioma.NombreParametro = "@Descripcion"
        uxColumnTelefonoMovilIdiomaIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnTelefonoMovilIdiomaIdioma.ValorPorDefecto = Nothing
        uxColumnTelefonoMovilPrioridadIdioma.NombreColumna = "Prioridad"
        uxColumnTelefonoMovilPrioridadIdioma.NombreParametro = "@Prioridad"
        uxColumnTelefonoMovilPrioridadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoMovilPrioridadIdioma.ValorPorDefecto = Nothing
        uxColumnTelefonoMovilIdIdentidadIdioma.NombreColumna = "IdIdentidad"
        uxColumnTelefonoMovilIdIdentidadIdioma.NombreParametro = "@IdIdentidad"
        uxColumnTelefonoMovilIdIdentidadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoMovilIdIdentidadIdioma.ValorPorDefecto = Nothing
        Me.uxgrdTelefonoMovil.ParametrosGuardar.Add(uxColumnTelefonoMovilValorIdioma)
        Me.uxgrdTelefonoMovil.ParametrosGuardar.Add(uxColumnTelefonoMovilIdTipoDatoContactoIdioma)
        Me.uxgrdTelefonoMovil.ParametrosGuardar.Add(uxColumnTelefonoMovilIdPropietarioIdioma)
        Me.uxgrdTelefonoMovil.ParametrosGuardar.Add(uxColumnTelefonoMovilIdTipoPropietarioIdioma)
        Me.uxgrdTelefonoMovil.ParametrosGuardar.Add(uxColumnTelefonoMovilIdiomaIdioma)
        Me.uxgrdTelefonoMovil.ParametrosGuardar.Add(uxColumnTelefonoMovilPrioridadIdioma)
        Me.uxgrdTelefonoMovil.ParametrosGuardar.Add(uxColumnTelefonoMovilIdIdentidadIdioma)
        Me.uxgrdTelefonoMovil.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDatoContacto", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDatoContacto", System.Data.DataRowVersion.Current, "63"))
        Me.uxgrdTelefonoMovil.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdTelefonoMovil.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdTelefonoMovil.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdTelefonoMovil.ProcDelete = "up_cf_DatosContacto_Delete"
        Me.uxgrdTelefonoMovil.ProcInsert = "up_cf_DatosContacto_Insert"
        Me.uxgrdTelefonoMovil.ProcSelect = "up_cf_DatosContacto_Select"
        Me.uxgrdTelefonoMovil.ProcUpdate = "up_cf_DatosContacto_Update"
        Me.uxgrdTelefonoMovil.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdTelefonoMovil.Size = New System.Drawing.Size(335, 46)
        Me.uxgrdTelefonoMovil.TabIndex = 49
        '
        'uxColumnTelefonoMovilIdDatoContacto
        '
        Me.uxColumnTelefonoMovilIdDatoContacto.DataPropertyName = "IdDatoContacto"
        Me.uxColumnTelefonoMovilIdDatoContacto.HeaderText = "IdDatoContacto"
        Me.uxColumnTelefonoMovilIdDatoContacto.Name = "uxColumnTelefonoMovilIdDatoContacto"
        Me.uxColumnTelefonoMovilIdDatoContacto.Visible = False
        '
        'uxColumnTelefonoMovilValor
        '
        Me.uxColumnTelefonoMovilValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTelefonoMovilValor.DataPropertyName = "Valor"
        Me.uxColumnTelefonoMovilValor.HeaderText = "Móvil"
        Me.uxColumnTelefonoMovilValor.MinimumWidth = 80
        Me.uxColumnTelefonoMovilValor.Name = "uxColumnTelefonoMovilValor"
        '
        'uxColumnTelefonoMovilDescripcion
        '
        Me.uxColumnTelefonoMovilDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnTelefonoMovilDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnTelefonoMovilDescripcion.HeaderText = "Descripción"
        Me.uxColumnTelefonoMovilDescripcion.MinimumWidth = 50
        Me.uxColumnTelefonoMovilDescripcion.Name = "uxColumnTelefonoMovilDescripcion"
        '
        'uxColumnTelefonoMovilPrioridad
        '
        Me.uxColumnTelefonoMovilPrioridad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTelefonoMovilPrioridad.DataPropertyName = "Prioridad"
        Me.uxColumnTelefonoMovilPrioridad.HeaderText = "Prioridad"
        Me.uxColumnTelefonoMovilPrioridad.Name = "uxColumnTelefonoMovilPrioridad"
        Me.uxColumnTelefonoMovilPrioridad.Visible = False
        Me.uxColumnTelefonoMovilPrioridad.Width = 60
        '
        'uxColumnTelefonoMovilIdTipoDatoContacto
        '
        Me.uxColumnTelefonoMovilIdTipoDatoContacto.DataPropertyName = "IdTipoDatoContacto"
        Me.uxColumnTelefonoMovilIdTipoDatoContacto.HeaderText = "IdTipoDatoContacto"
        Me.uxColumnTelefonoMovilIdTipoDatoContacto.Name = "uxColumnTelefonoMovilIdTipoDatoContacto"
        Me.uxColumnTelefonoMovilIdTipoDatoContacto.Visible = False
        '
        'uxColumnTelefonoMovilIdPropietario
        '
        Me.uxColumnTelefonoMovilIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnTelefonoMovilIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnTelefonoMovilIdPropietario.Name = "uxColumnTelefonoMovilIdPropietario"
        Me.uxColumnTelefonoMovilIdPropietario.Visible = False
        '
        'uxColumnTelefonoMovilIdTipoPropietario
        '
        Me.uxColumnTelefonoMovilIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnTelefonoMovilIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnTelefonoMovilIdTipoPropietario.Name = "uxColumnTelefonoMovilIdTipoPropietario"
        Me.uxColumnTelefonoMovilIdTipoPropietario.Visible = False
        '
        'uxgrdTelefonoFijo
        '
        Me.uxgrdTelefonoFijo.AllowUserToAddRows = False
        Me.uxgrdTelefonoFijo.AllowUserToDeleteRows = False
        Me.uxgrdTelefonoFijo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTelefonoFijo.CampoId = "IdDatoContacto"
        Me.uxgrdTelefonoFijo.CampoOrdenacion = "Prioridad"
        Me.uxgrdTelefonoFijo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTelefonoFijo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdDatoContacto, Me.uxColumnTelefonoFijoValor, Me.uxColumnDescripcion, Me.uxColumnPrioridad, Me.uxColumnIdTipoDatoContacto, Me.uxColumnIdPropietario, Me.uxColumnIdTipoPropietario})
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxgrdTelefonoFijo, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdTelefonoFijo, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxErrorProviderLogoEntidad.SetIconAlignment(Me.uxgrdTelefonoFijo, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdTelefonoFijo.Location = New System.Drawing.Point(632, 20)
        Me.uxgrdTelefonoFijo.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdTelefonoFijo.MultiplicadorAltura = 500
        Me.uxgrdTelefonoFijo.Name = "uxgrdTelefonoFijo"
        Me.uxgrdTelefonoFijo.ParametroId = "@IdDatoContacto"
        uxColumnTelefonoFijoValorIdioma.NombreColumna = "IdTipoDatoContacto"
        uxColumnTelefonoFijoValorIdioma.NombreParametro = "@IdTipoDatoContacto"
        uxColumnTelefonoFijoValorIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoFijoValorIdioma.ValorPorDefecto = "62"
        uxColumnTelefonoFijoIdTipoDatoContactoIdioma.NombreColumna = "IdTipoPropietario"
        uxColumnTelefonoFijoIdTipoDatoContactoIdioma.NombreParametro = "@IdTipoPropietario"
        uxColumnTelefonoFijoIdTipoDatoContactoIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoFijoIdTipoDatoContactoIdioma.ValorPorDefecto = ""
        uxColumnTelefonoFijoIdPropietarioIdioma.NombreColumna = "IdPropietario"
        uxColumnTelefonoFijoIdPropietarioIdioma.NombreParametro = "@IdPropietario"
        uxColumnTelefonoFijoIdPropietarioIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoFijoIdPropietarioIdioma.ValorPorDefecto = ""
        uxColumnTelefonoFijoIdTipoPropietarioIdioma.NombreColumna = "Valor"
        uxColumnTelefonoFijoIdTipoPropietarioIdioma.NombreParametro = "@Valor"
        uxColumnTelefonoFijoIdTipoPropietarioIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnTelefonoFijoIdTipoPropietarioIdioma.ValorPorDefecto = Nothing
        uxColumnTelefonoFijoIdiomaIdioma.NombreColumna = "Descripcion"
        uxColumnTelefonoFijoIdiomaIdioma.NombreParametro = "@Descripcion"
        uxColumnTelefonoFijoIdiomaIdioma.TipoDato = System.Data.SqlDbType.VarChar
        uxColumnTelefonoFijoIdiomaIdioma.ValorPorDefecto = Nothing
        uxColumnTelefonoFijoPrioridadIdioma.NombreColumna = "Prioridad"
        uxColumnTelefonoFijoPrioridadIdioma.NombreParametro = "@Prioridad"
        uxColumnTelefonoFijoPrioridadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoFijoPrioridadIdioma.ValorPorDefecto = Nothing
        uxColumnTelefonoFijoIdIdentidadIdioma.NombreColumna = "IdIdentidad"
        uxColumnTelefonoFijoIdIdentidadIdioma.NombreParametro = "@IdIdentidad"
        uxColumnTelefonoFijoIdIdentidadIdioma.TipoDato = System.Data.SqlDbType.Int
        uxColumnTelefonoFijoIdIdentidadIdioma.ValorPorDefecto = Nothing
        Me.uxgrdTelefonoFijo.ParametrosGuardar.Add(uxColumnTelefonoFijoValorIdioma)
        Me.uxgrdTelefonoFijo.ParametrosGuardar.Add(uxColumnTelefonoFijoIdTipoDatoContactoIdioma)
        Me.uxgrdTelefonoFijo.ParametrosGuardar.Add(uxColumnTelefonoFijoIdPropietarioIdioma)
        Me.uxgrdTelefonoFijo.ParametrosGuardar.Add(uxColumnTelefonoFijoIdTipoPropietarioIdioma)
        Me.uxgrdTelefonoFijo.ParametrosGuardar.Add(uxColumnTelefonoFijoIdiomaIdioma)
        Me.uxgrdTelefonoFijo.ParametrosGuardar.Add(uxColumnTelefonoFijoPrioridadIdioma)
        Me.uxgrdTelefonoFijo.ParametrosGuardar.Add(uxColumnTelefonoFijoIdIdentidadIdioma)
        Me.uxgrdTelefonoFijo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDatoContacto", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDatoContacto", System.Data.DataRowVersion.Current, "62"))
        Me.uxgrdTelefonoFijo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdTelefonoFijo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdTelefonoFijo.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdTelefonoFijo.ProcDelete = "up_cf_DatosContacto_Delete"
        Me.uxgrdTelefonoFijo.ProcInsert = "up_cf_DatosContacto_Insert"
        Me.uxgrdTelefonoFijo.ProcSelect = "up_cf_DatosContacto_Select"
        Me.uxgrdTelefonoFijo.ProcUpdate = "up_cf_DatosContacto_Update"
        Me.uxgrdTelefonoFijo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdTelefonoFijo.Size = New System.Drawing.Size(335, 46)
        Me.uxgrdTelefonoFijo.TabIndex = 47
        '
        'uxColumnIdDatoContacto
        '
        Me.uxColumnIdDatoContacto.DataPropertyName = "IdDatoContacto"
        Me.uxColumnIdDatoContacto.HeaderText = "IdDatoContacto"
        Me.uxColumnIdDatoContacto.Name = "uxColumnIdDatoContacto"
        Me.uxColumnIdDatoContacto.Visible = False
        '
        'uxColumnTelefonoFijoValor
        '
        Me.uxColumnTelefonoFijoValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTelefonoFijoValor.DataPropertyName = "Valor"
        Me.uxColumnTelefonoFijoValor.HeaderText = "Teléfono"
        Me.uxColumnTelefonoFijoValor.MinimumWidth = 80
        Me.uxColumnTelefonoFijoValor.Name = "uxColumnTelefonoFijoValor"
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.MinimumWidth = 50
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        '
        'uxColumnPrioridad
        '
        Me.uxColumnPrioridad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPrioridad.DataPropertyName = "Prioridad"
        Me.uxColumnPrioridad.HeaderText = "Prioridad"
        Me.uxColumnPrioridad.Name = "uxColumnPrioridad"
        Me.uxColumnPrioridad.Visible = False
        Me.uxColumnPrioridad.Width = 60
        '
        'uxColumnIdTipoDatoContacto
        '
        Me.uxColumnIdTipoDatoContacto.DataPropertyName = "IdTipoDatoContacto"
        Me.uxColumnIdTipoDatoContacto.HeaderText = "IdTipoDatoContacto"
        Me.uxColumnIdTipoDatoContacto.Name = "uxColumnIdTipoDatoContacto"
        Me.uxColumnIdTipoDatoContacto.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxtxtNumeroIdentificadorCentroFormacion
        '
        Me.uxtxtNumeroIdentificadorCentroFormacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNumeroIdentificadorCentroFormacion.Location = New System.Drawing.Point(209, 334)
        Me.uxtxtNumeroIdentificadorCentroFormacion.MaxLength = 8
        Me.uxtxtNumeroIdentificadorCentroFormacion.Name = "uxtxtNumeroIdentificadorCentroFormacion"
        Me.uxtxtNumeroIdentificadorCentroFormacion.Size = New System.Drawing.Size(64, 21)
        Me.uxtxtNumeroIdentificadorCentroFormacion.TabIndex = 25
        Me.uxtxtNumeroIdentificadorCentroFormacion.Visible = False
        '
        'uxlblIdentificadorCentroFormacion
        '
        Me.uxlblIdentificadorCentroFormacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblIdentificadorCentroFormacion.AutoSize = True
        Me.uxlblIdentificadorCentroFormacion.Location = New System.Drawing.Point(6, 337)
        Me.uxlblIdentificadorCentroFormacion.Name = "uxlblIdentificadorCentroFormacion"
        Me.uxlblIdentificadorCentroFormacion.Size = New System.Drawing.Size(127, 13)
        Me.uxlblIdentificadorCentroFormacion.TabIndex = 23
        Me.uxlblIdentificadorCentroFormacion.Text = "Identif. centro formación"
        Me.uxlblIdentificadorCentroFormacion.Visible = False
        '
        'uxtxtCodigoProvinciaIdentificadorCentroFormacion
        '
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Location = New System.Drawing.Point(166, 334)
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.MaxLength = 2
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Name = "uxtxtCodigoProvinciaIdentificadorCentroFormacion"
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Size = New System.Drawing.Size(37, 21)
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.TabIndex = 24
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Visible = False
        '
        'uxlblIdEntidadEmpresaColaboradora
        '
        Me.uxlblIdEntidadEmpresaColaboradora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblIdEntidadEmpresaColaboradora.AutoSize = True
        Me.uxlblIdEntidadEmpresaColaboradora.Location = New System.Drawing.Point(6, 314)
        Me.uxlblIdEntidadEmpresaColaboradora.Name = "uxlblIdEntidadEmpresaColaboradora"
        Me.uxlblIdEntidadEmpresaColaboradora.Size = New System.Drawing.Size(148, 13)
        Me.uxlblIdEntidadEmpresaColaboradora.TabIndex = 21
        Me.uxlblIdEntidadEmpresaColaboradora.Text = "Emp. colaboradora (comisión)"
        Me.uxlblIdEntidadEmpresaColaboradora.Visible = False
        '
        'uxcmbIdEntidadEmpresaColaboradora
        '
        Me.uxcmbIdEntidadEmpresaColaboradora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdEntidadEmpresaColaboradora.FormattingEnabled = True
        Me.uxcmbIdEntidadEmpresaColaboradora.Location = New System.Drawing.Point(166, 311)
        Me.uxcmbIdEntidadEmpresaColaboradora.Name = "uxcmbIdEntidadEmpresaColaboradora"
        Me.uxcmbIdEntidadEmpresaColaboradora.Size = New System.Drawing.Size(321, 21)
        Me.uxcmbIdEntidadEmpresaColaboradora.TabIndex = 22
        Me.uxcmbIdEntidadEmpresaColaboradora.Visible = False
        '
        'uxchkMarcoColaboracion
        '
        Me.uxchkMarcoColaboracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkMarcoColaboracion.AutoSize = True
        Me.uxchkMarcoColaboracion.Location = New System.Drawing.Point(167, 359)
        Me.uxchkMarcoColaboracion.Name = "uxchkMarcoColaboracion"
        Me.uxchkMarcoColaboracion.Size = New System.Drawing.Size(176, 17)
        Me.uxchkMarcoColaboracion.TabIndex = 26
        Me.uxchkMarcoColaboracion.Text = "Acuerdo marco de colaboración"
        Me.uxchkMarcoColaboracion.UseVisualStyleBackColor = True
        Me.uxchkMarcoColaboracion.Visible = False
        '
        'uxlblLogoEntidad
        '
        Me.uxlblLogoEntidad.AutoSize = True
        Me.uxlblLogoEntidad.Location = New System.Drawing.Point(511, 495)
        Me.uxlblLogoEntidad.Name = "uxlblLogoEntidad"
        Me.uxlblLogoEntidad.Size = New System.Drawing.Size(48, 13)
        Me.uxlblLogoEntidad.TabIndex = 66
        Me.uxlblLogoEntidad.Text = "Logotipo"
        '
        'uxPictureBoxLogotipo
        '
        Me.uxPictureBoxLogotipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxPictureBoxLogotipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxErrorProvider.SetIconAlignment(Me.uxPictureBoxLogotipo, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxErrorProviderLogoEntidad.SetIconAlignment(Me.uxPictureBoxLogotipo, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxErrorProvider.SetIconPadding(Me.uxPictureBoxLogotipo, 2)
        Me.uxPictureBoxLogotipo.Location = New System.Drawing.Point(632, 495)
        Me.uxPictureBoxLogotipo.Name = "uxPictureBoxLogotipo"
        Me.uxPictureBoxLogotipo.Size = New System.Drawing.Size(288, 155)
        Me.uxPictureBoxLogotipo.TabIndex = 38
        Me.uxPictureBoxLogotipo.TabStop = False
        '
        'uxlblTipoEntidad
        '
        Me.uxlblTipoEntidad.AutoSize = True
        Me.uxlblTipoEntidad.Location = New System.Drawing.Point(511, 395)
        Me.uxlblTipoEntidad.Name = "uxlblTipoEntidad"
        Me.uxlblTipoEntidad.Size = New System.Drawing.Size(27, 13)
        Me.uxlblTipoEntidad.TabIndex = 64
        Me.uxlblTipoEntidad.Text = "Tipo"
        '
        'uxcmbTipoEntidad
        '
        Me.uxcmbTipoEntidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoEntidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTipoEntidad.FormattingEnabled = True
        Me.uxcmbTipoEntidad.Location = New System.Drawing.Point(632, 392)
        Me.uxcmbTipoEntidad.Name = "uxcmbTipoEntidad"
        Me.uxcmbTipoEntidad.Size = New System.Drawing.Size(335, 21)
        Me.uxcmbTipoEntidad.TabIndex = 65
        '
        'uxlblRepresentante
        '
        Me.uxlblRepresentante.AutoSize = True
        Me.uxlblRepresentante.Location = New System.Drawing.Point(511, 343)
        Me.uxlblRepresentante.Name = "uxlblRepresentante"
        Me.uxlblRepresentante.Size = New System.Drawing.Size(117, 13)
        Me.uxlblRepresentante.TabIndex = 60
        Me.uxlblRepresentante.Text = "Nombre completo repr."
        '
        'uxlblPersonaContacto
        '
        Me.uxlblPersonaContacto.AutoSize = True
        Me.uxlblPersonaContacto.Location = New System.Drawing.Point(511, 273)
        Me.uxlblPersonaContacto.Name = "uxlblPersonaContacto"
        Me.uxlblPersonaContacto.Size = New System.Drawing.Size(106, 13)
        Me.uxlblPersonaContacto.TabIndex = 56
        Me.uxlblPersonaContacto.Text = "Persona de contacto"
        '
        'uxlblPaginaWeb
        '
        Me.uxlblPaginaWeb.AutoSize = True
        Me.uxlblPaginaWeb.Location = New System.Drawing.Point(511, 228)
        Me.uxlblPaginaWeb.Name = "uxlblPaginaWeb"
        Me.uxlblPaginaWeb.Size = New System.Drawing.Size(62, 13)
        Me.uxlblPaginaWeb.TabIndex = 54
        Me.uxlblPaginaWeb.Text = "Página web"
        '
        'uxlblPais
        '
        Me.uxlblPais.AutoSize = True
        Me.uxlblPais.Location = New System.Drawing.Point(6, 208)
        Me.uxlblPais.Name = "uxlblPais"
        Me.uxlblPais.Size = New System.Drawing.Size(26, 13)
        Me.uxlblPais.TabIndex = 15
        Me.uxlblPais.Text = "País"
        '
        'uxcmbPais
        '
        Me.uxcmbPais.FormattingEnabled = True
        Me.uxcmbPais.Location = New System.Drawing.Point(166, 205)
        Me.uxcmbPais.Name = "uxcmbPais"
        Me.uxcmbPais.Size = New System.Drawing.Size(321, 21)
        Me.uxcmbPais.TabIndex = 16
        '
        'uxlblProvincia
        '
        Me.uxlblProvincia.AutoSize = True
        Me.uxlblProvincia.Location = New System.Drawing.Point(237, 185)
        Me.uxlblProvincia.Name = "uxlblProvincia"
        Me.uxlblProvincia.Size = New System.Drawing.Size(50, 13)
        Me.uxlblProvincia.TabIndex = 13
        Me.uxlblProvincia.Text = "Provincia"
        '
        'uxcmbProvincia
        '
        Me.uxcmbProvincia.FormattingEnabled = True
        Me.uxcmbProvincia.Location = New System.Drawing.Point(293, 182)
        Me.uxcmbProvincia.Name = "uxcmbProvincia"
        Me.uxcmbProvincia.Size = New System.Drawing.Size(194, 21)
        Me.uxcmbProvincia.TabIndex = 14
        '
        'uxlblObservaciones
        '
        Me.uxlblObservaciones.AutoSize = True
        Me.uxlblObservaciones.Location = New System.Drawing.Point(6, 231)
        Me.uxlblObservaciones.Name = "uxlblObservaciones"
        Me.uxlblObservaciones.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservaciones.TabIndex = 17
        Me.uxlblObservaciones.Text = "Observaciones"
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(166, 228)
        Me.uxtxtObservaciones.MaxLength = 250
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(321, 58)
        Me.uxtxtObservaciones.TabIndex = 18
        '
        'uxlblPoblacion
        '
        Me.uxlblPoblacion.AutoSize = True
        Me.uxlblPoblacion.Location = New System.Drawing.Point(6, 162)
        Me.uxlblPoblacion.Name = "uxlblPoblacion"
        Me.uxlblPoblacion.Size = New System.Drawing.Size(52, 13)
        Me.uxlblPoblacion.TabIndex = 9
        Me.uxlblPoblacion.Text = "Población"
        '
        'uxtxtPoblacion
        '
        Me.uxtxtPoblacion.Location = New System.Drawing.Point(166, 159)
        Me.uxtxtPoblacion.MaxLength = 100
        Me.uxtxtPoblacion.Name = "uxtxtPoblacion"
        Me.uxtxtPoblacion.Size = New System.Drawing.Size(321, 21)
        Me.uxtxtPoblacion.TabIndex = 10
        '
        'uxlblCodigoPostal
        '
        Me.uxlblCodigoPostal.AutoSize = True
        Me.uxlblCodigoPostal.Location = New System.Drawing.Point(6, 185)
        Me.uxlblCodigoPostal.Name = "uxlblCodigoPostal"
        Me.uxlblCodigoPostal.Size = New System.Drawing.Size(72, 13)
        Me.uxlblCodigoPostal.TabIndex = 11
        Me.uxlblCodigoPostal.Text = "Código postal"
        '
        'uxlblDireccion
        '
        Me.uxlblDireccion.AutoSize = True
        Me.uxlblDireccion.Location = New System.Drawing.Point(6, 139)
        Me.uxlblDireccion.Name = "uxlblDireccion"
        Me.uxlblDireccion.Size = New System.Drawing.Size(50, 13)
        Me.uxlblDireccion.TabIndex = 7
        Me.uxlblDireccion.Text = "Dirección"
        '
        'uxtxtDireccion
        '
        Me.uxtxtDireccion.Location = New System.Drawing.Point(166, 136)
        Me.uxtxtDireccion.MaxLength = 150
        Me.uxtxtDireccion.Name = "uxtxtDireccion"
        Me.uxtxtDireccion.Size = New System.Drawing.Size(321, 21)
        Me.uxtxtDireccion.TabIndex = 8
        '
        'uxlblEmail
        '
        Me.uxlblEmail.AutoSize = True
        Me.uxlblEmail.Location = New System.Drawing.Point(511, 177)
        Me.uxlblEmail.Name = "uxlblEmail"
        Me.uxlblEmail.Size = New System.Drawing.Size(31, 13)
        Me.uxlblEmail.TabIndex = 52
        Me.uxlblEmail.Text = "Email"
        '
        'uxlblFax
        '
        Me.uxlblFax.AutoSize = True
        Me.uxlblFax.Location = New System.Drawing.Point(511, 126)
        Me.uxlblFax.Name = "uxlblFax"
        Me.uxlblFax.Size = New System.Drawing.Size(25, 13)
        Me.uxlblFax.TabIndex = 50
        Me.uxlblFax.Text = "Fax"
        '
        'uxlblTelefonoMovil
        '
        Me.uxlblTelefonoMovil.AutoSize = True
        Me.uxlblTelefonoMovil.Location = New System.Drawing.Point(511, 75)
        Me.uxlblTelefonoMovil.Name = "uxlblTelefonoMovil"
        Me.uxlblTelefonoMovil.Size = New System.Drawing.Size(76, 13)
        Me.uxlblTelefonoMovil.TabIndex = 48
        Me.uxlblTelefonoMovil.Text = "Teléfono móvil"
        '
        'uxlblTelefonoFijo
        '
        Me.uxlblTelefonoFijo.AutoSize = True
        Me.uxlblTelefonoFijo.Location = New System.Drawing.Point(511, 24)
        Me.uxlblTelefonoFijo.Name = "uxlblTelefonoFijo"
        Me.uxlblTelefonoFijo.Size = New System.Drawing.Size(67, 13)
        Me.uxlblTelefonoFijo.TabIndex = 46
        Me.uxlblTelefonoFijo.Text = "Teléfono fijo"
        '
        'uxlblDocumentoIdentificacion
        '
        Me.uxlblDocumentoIdentificacion.AutoSize = True
        Me.uxlblDocumentoIdentificacion.Location = New System.Drawing.Point(6, 116)
        Me.uxlblDocumentoIdentificacion.Name = "uxlblDocumentoIdentificacion"
        Me.uxlblDocumentoIdentificacion.Size = New System.Drawing.Size(141, 13)
        Me.uxlblDocumentoIdentificacion.TabIndex = 4
        Me.uxlblDocumentoIdentificacion.Text = "Documento de identificación"
        '
        'uxtxtDocumentoIdentificacion
        '
        Me.uxtxtDocumentoIdentificacion.Location = New System.Drawing.Point(266, 113)
        Me.uxtxtDocumentoIdentificacion.MaxLength = 20
        Me.uxtxtDocumentoIdentificacion.Name = "uxtxtDocumentoIdentificacion"
        Me.uxtxtDocumentoIdentificacion.Size = New System.Drawing.Size(221, 21)
        Me.uxtxtDocumentoIdentificacion.TabIndex = 6
        '
        'uxlblRazonSocial
        '
        Me.uxlblRazonSocial.AutoSize = True
        Me.uxlblRazonSocial.Location = New System.Drawing.Point(6, 93)
        Me.uxlblRazonSocial.Name = "uxlblRazonSocial"
        Me.uxlblRazonSocial.Size = New System.Drawing.Size(66, 13)
        Me.uxlblRazonSocial.TabIndex = 2
        Me.uxlblRazonSocial.Text = "Razón social"
        '
        'uxtxtRazonSocial
        '
        Me.uxtxtRazonSocial.Location = New System.Drawing.Point(166, 90)
        Me.uxtxtRazonSocial.MaxLength = 150
        Me.uxtxtRazonSocial.Name = "uxtxtRazonSocial"
        Me.uxtxtRazonSocial.Size = New System.Drawing.Size(321, 21)
        Me.uxtxtRazonSocial.TabIndex = 3
        '
        'uxlblNombreComercial
        '
        Me.uxlblNombreComercial.AutoSize = True
        Me.uxlblNombreComercial.Location = New System.Drawing.Point(6, 70)
        Me.uxlblNombreComercial.Name = "uxlblNombreComercial"
        Me.uxlblNombreComercial.Size = New System.Drawing.Size(91, 13)
        Me.uxlblNombreComercial.TabIndex = 0
        Me.uxlblNombreComercial.Text = "Nombre comercial"
        '
        'uxcmbTipoDocumentoIdentificacion
        '
        Me.uxcmbTipoDocumentoIdentificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTipoDocumentoIdentificacion.FormattingEnabled = True
        Me.uxcmbTipoDocumentoIdentificacion.Location = New System.Drawing.Point(166, 113)
        Me.uxcmbTipoDocumentoIdentificacion.Name = "uxcmbTipoDocumentoIdentificacion"
        Me.uxcmbTipoDocumentoIdentificacion.Size = New System.Drawing.Size(94, 21)
        Me.uxcmbTipoDocumentoIdentificacion.TabIndex = 5
        '
        'uxtxtNombreComercial
        '
        Me.uxtxtNombreComercial.Location = New System.Drawing.Point(166, 67)
        Me.uxtxtNombreComercial.MaxLength = 150
        Me.uxtxtNombreComercial.Name = "uxtxtNombreComercial"
        Me.uxtxtNombreComercial.Size = New System.Drawing.Size(321, 21)
        Me.uxtxtNombreComercial.TabIndex = 1
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxErrorProviderLogoEntidad
        '
        Me.uxErrorProviderLogoEntidad.BlinkRate = 200
        Me.uxErrorProviderLogoEntidad.ContainerControl = Me
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'EntidadesModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(850, 720)
        Me.Name = "EntidadesModiForm"
        Me.NombreId = "@IdEntidad"
        Me.NombreIdRegistro = "IdEntidad"
        Me.ProcDelete = "up_cf_Entidades_Delete"
        Me.ProcInsert = "up_cf_Entidades_Insert"
        Me.ProcSelect = "up_cf_Entidades_Select"
        Me.ProcUpdate = "up_cf_Entidades_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir / modificar entidades"
        tmpToolTipRowIdioma.Control = Me.uxcmbConsultorClienteTelrivel
        tmpToolTipRowIdioma.Texto = "Consultor asociado al cliente telrivel"
        Me.ToolTipColeccion.Add(tmpToolTipRowIdioma)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        Me.uxGroupBoxAmbitoTerritorial.ResumeLayout(False)
        CType(Me.uxgrdPersonaContacto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdPaginaWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdTelefonoMovil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdTelefonoFijo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxLogotipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderLogoEntidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
