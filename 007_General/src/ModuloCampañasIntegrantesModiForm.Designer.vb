<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModuloCampañasIntegrantesModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbCampaña = New Recursos.LabelCombo()
        Me.uxpnlDatos = New System.Windows.Forms.Panel()
        Me.uxpnlDocumento = New Recursos.PanelDocumento()
        Me.uxtxtRazonSocial = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxPanelDireccion = New Recursos.PanelDireccion()
        Me.uxtxtTelefono = New Recursos.LabelText()
        Me.uxtxtFax = New Recursos.LabelText()
        Me.uxtxtMail = New Recursos.LabelText()
        Me.uxtxtWeb = New Recursos.LabelText()
        Me.uxcmbEstadoIntegrante = New Recursos.LabelCombo()
        Me.uxcmbPersonal = New Recursos.LabelCombo()
        Me.uxcmbAñadidoPor = New Recursos.LabelCombo()
        Me.uxgbxImportacion = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipo = New Recursos.LabelCombo()
        Me.uxtxtObservaciones = New Recursos.LabelText()
        Me.uxgbxBusqueda = New System.Windows.Forms.GroupBox()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxpnlDatos.SuspendLayout()
        Me.uxgbxImportacion.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 674)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbCampaña)
        Me.uxgbx.Controls.Add(Me.uxpnlDatos)
        Me.uxgbx.Controls.Add(Me.uxcmbEstadoIntegrante)
        Me.uxgbx.Controls.Add(Me.uxcmbPersonal)
        Me.uxgbx.Controls.Add(Me.uxcmbAñadidoPor)
        Me.uxgbx.Controls.Add(Me.uxgbxImportacion)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxgbxBusqueda)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 702)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del integrante"
        '
        'uxcmbCampaña
        '
        Me.uxcmbCampaña.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCampaña.AutoCargarDatos = True
        Me.uxcmbCampaña.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCampaña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCampaña.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCampaña.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxcmbCampaña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxcmbCampaña.FormularioLink = Nothing
        Me.uxcmbCampaña.Label.AutoSize = True
        Me.uxcmbCampaña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCampaña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbCampaña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCampaña.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCampaña.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbCampaña.Label.TabIndex = 0
        Me.uxcmbCampaña.Label.Text = "Campaña"
        Me.uxcmbCampaña.Location = New System.Drawing.Point(22, 27)
        Me.uxcmbCampaña.MargenPanelControles = -50
        Me.uxcmbCampaña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCampaña.MiembroMostrar = "Nombre"
        Me.uxcmbCampaña.MiembroValor = "IdCampaña"
        Me.uxcmbCampaña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCampaña.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SelectedValue
        Me.uxcmbCampaña.Name = "uxcmbCampaña"
        Me.uxcmbCampaña.NombreCampo = "IdCampaña"
        Me.uxcmbCampaña.NombreParametro = "@IdCampaña"
        Me.uxcmbCampaña.ProcSelect = "up_cp_Campañas_Select"
        Me.uxcmbCampaña.SeleccionarSiempre = True
        Me.uxcmbCampaña.Size = New System.Drawing.Size(949, 24)
        Me.uxcmbCampaña.TabIndex = 0
        Me.uxcmbCampaña.UsarComboEscribe = True
        '
        'uxpnlDatos
        '
        Me.uxpnlDatos.Controls.Add(Me.uxpnlDocumento)
        Me.uxpnlDatos.Controls.Add(Me.uxtxtRazonSocial)
        Me.uxpnlDatos.Controls.Add(Me.uxtxtNombre)
        Me.uxpnlDatos.Controls.Add(Me.uxPanelDireccion)
        Me.uxpnlDatos.Controls.Add(Me.uxtxtTelefono)
        Me.uxpnlDatos.Controls.Add(Me.uxtxtFax)
        Me.uxpnlDatos.Controls.Add(Me.uxtxtMail)
        Me.uxpnlDatos.Controls.Add(Me.uxtxtWeb)
        Me.uxpnlDatos.Location = New System.Drawing.Point(6, 49)
        Me.uxpnlDatos.Name = "uxpnlDatos"
        Me.uxpnlDatos.Size = New System.Drawing.Size(993, 146)
        Me.uxpnlDatos.TabIndex = 1
        '
        'uxpnlDocumento
        '
        Me.uxpnlDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxpnlDocumento.IdPaisActual = -1
        Me.uxpnlDocumento.IdPaisEspana = 0
        Me.uxpnlDocumento.IdTipoCif = 29
        Me.uxpnlDocumento.IdTipoDni = 28
        Me.uxpnlDocumento.IdTipoNie = 31
        Me.uxpnlDocumento.IdTipoOtros = 58
        Me.uxpnlDocumento.IdTipoPasaporte = 30
        Me.uxpnlDocumento.IdTipoSinAsignar = 59
        Me.uxpnlDocumento.Location = New System.Drawing.Point(15, 3)
        Me.uxpnlDocumento.MostrarOtros = True
        Me.uxpnlDocumento.MostrarSinAsignar = True
        Me.uxpnlDocumento.Name = "uxpnlDocumento"
        Me.uxpnlDocumento.Size = New System.Drawing.Size(265, 22)
        Me.uxpnlDocumento.TabIndex = 0
        Me.uxpnlDocumento.TipoPersona = Recursos.PanelDocumento.TipoPersonaDocumento.PersonaJuridica
        '
        'uxtxtRazonSocial
        '
        Me.uxtxtRazonSocial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRazonSocial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRazonSocial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRazonSocial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRazonSocial.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxtxtRazonSocial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxtxtRazonSocial.Formato = Nothing
        Me.uxtxtRazonSocial.Label.AutoSize = True
        Me.uxtxtRazonSocial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRazonSocial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRazonSocial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRazonSocial.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRazonSocial.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxtxtRazonSocial.Label.TabIndex = 0
        Me.uxtxtRazonSocial.Label.Text = "R.Social"
        Me.uxtxtRazonSocial.Location = New System.Drawing.Point(294, 3)
        Me.uxtxtRazonSocial.MargenPanelControles = -60
        Me.uxtxtRazonSocial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRazonSocial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRazonSocial.Name = "uxtxtRazonSocial"
        Me.uxtxtRazonSocial.NombreCampo = "RazonSocial"
        Me.uxtxtRazonSocial.NombreParametro = "@RazonSocial"
        Me.uxtxtRazonSocial.Size = New System.Drawing.Size(670, 24)
        Me.uxtxtRazonSocial.TabIndex = 1
        Me.uxtxtRazonSocial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRazonSocial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 27)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(949, 24)
        Me.uxtxtNombre.TabIndex = 2
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 60
        Me.uxPanelDireccion.Location = New System.Drawing.Point(14, 51)
        Me.uxPanelDireccion.MargenPanelControles = -49
        Me.uxPanelDireccion.MiembroMostrarPaises = "Nombre"
        Me.uxPanelDireccion.MiembroMostrarProvincias = "Nombre"
        Me.uxPanelDireccion.MiembroValorPaises = "IdPais"
        Me.uxPanelDireccion.MiembroValorProvincias = "IdProvincia"
        Me.uxPanelDireccion.MostrarLongitudLatitud = False
        Me.uxPanelDireccion.Name = "uxPanelDireccion"
        Me.uxPanelDireccion.ProcedimientoPaises = "up_Paises_Select"
        Me.uxPanelDireccion.ProcedimientoProvincias = "up_Provincias_Select"
        Me.uxPanelDireccion.Size = New System.Drawing.Size(620, 92)
        Me.uxPanelDireccion.TabIndex = 3
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxtxtTelefono.Formato = Nothing
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(22, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Tlf."
        Me.uxtxtTelefono.Location = New System.Drawing.Point(650, 51)
        Me.uxtxtTelefono.MargenPanelControles = -80
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "Telefono"
        Me.uxtxtTelefono.NombreParametro = "@Telefono"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(314, 24)
        Me.uxtxtTelefono.TabIndex = 4
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtFax
        '
        Me.uxtxtFax.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFax.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxtxtFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxtxtFax.Formato = Nothing
        Me.uxtxtFax.Label.AutoSize = True
        Me.uxtxtFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFax.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFax.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFax.Label.TabIndex = 0
        Me.uxtxtFax.Label.Text = "Fax"
        Me.uxtxtFax.Location = New System.Drawing.Point(650, 75)
        Me.uxtxtFax.MargenPanelControles = -80
        Me.uxtxtFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFax.Name = "uxtxtFax"
        Me.uxtxtFax.NombreCampo = "Fax"
        Me.uxtxtFax.NombreParametro = "@Fax"
        Me.uxtxtFax.Size = New System.Drawing.Size(314, 24)
        Me.uxtxtFax.TabIndex = 5
        Me.uxtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtMail
        '
        Me.uxtxtMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtMail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtMail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtMail.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxtxtMail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxtxtMail.Formato = Nothing
        Me.uxtxtMail.Label.AutoSize = True
        Me.uxtxtMail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtMail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtMail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtMail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtMail.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxtxtMail.Label.TabIndex = 0
        Me.uxtxtMail.Label.Text = "Mail"
        Me.uxtxtMail.Location = New System.Drawing.Point(650, 99)
        Me.uxtxtMail.MargenPanelControles = -80
        Me.uxtxtMail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtMail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtMail.Name = "uxtxtMail"
        Me.uxtxtMail.NombreCampo = "Mail"
        Me.uxtxtMail.NombreParametro = "@Mail"
        Me.uxtxtMail.Size = New System.Drawing.Size(314, 24)
        Me.uxtxtMail.TabIndex = 6
        Me.uxtxtMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtMail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtWeb
        '
        Me.uxtxtWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtWeb.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxtxtWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxtxtWeb.Formato = Nothing
        Me.uxtxtWeb.Label.AutoSize = True
        Me.uxtxtWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtWeb.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtWeb.Label.Name = "uxlblEtiqueta"
        Me.uxtxtWeb.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxtxtWeb.Label.TabIndex = 0
        Me.uxtxtWeb.Label.Text = "Web"
        Me.uxtxtWeb.Location = New System.Drawing.Point(650, 122)
        Me.uxtxtWeb.MargenPanelControles = -80
        Me.uxtxtWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtWeb.Name = "uxtxtWeb"
        Me.uxtxtWeb.NombreCampo = "Web"
        Me.uxtxtWeb.NombreParametro = "@Web"
        Me.uxtxtWeb.Size = New System.Drawing.Size(314, 24)
        Me.uxtxtWeb.TabIndex = 7
        Me.uxtxtWeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtWeb.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxcmbEstadoIntegrante
        '
        Me.uxcmbEstadoIntegrante.AnadirElementoSinAsignar = True
        Me.uxcmbEstadoIntegrante.AutoCargarDatos = True
        Me.uxcmbEstadoIntegrante.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEstadoIntegrante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEstadoIntegrante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEstadoIntegrante.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxcmbEstadoIntegrante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxcmbEstadoIntegrante.FormularioLink = Nothing
        Me.uxcmbEstadoIntegrante.Label.AutoSize = True
        Me.uxcmbEstadoIntegrante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEstadoIntegrante.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEstadoIntegrante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEstadoIntegrante.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEstadoIntegrante.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxcmbEstadoIntegrante.Label.TabIndex = 0
        Me.uxcmbEstadoIntegrante.Label.Text = "Estado"
        Me.uxcmbEstadoIntegrante.Location = New System.Drawing.Point(21, 196)
        Me.uxcmbEstadoIntegrante.MargenPanelControles = -50
        Me.uxcmbEstadoIntegrante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEstadoIntegrante.MiembroMostrar = "TipoEstadoIntegrante"
        Me.uxcmbEstadoIntegrante.MiembroValor = "IdCampañaEstadoIntegrante"
        Me.uxcmbEstadoIntegrante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEstadoIntegrante.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SelectedValue
        Me.uxcmbEstadoIntegrante.Name = "uxcmbEstadoIntegrante"
        Me.uxcmbEstadoIntegrante.NombreCampo = "IdCampañaEstadoIntegrante"
        Me.uxcmbEstadoIntegrante.NombreParametro = "@IdCampañaEstadoIntegrante"
        Me.uxcmbEstadoIntegrante.ProcSelect = "up_cp_Campañas_EstadosIntegrantes_Select"
        Me.uxcmbEstadoIntegrante.SeleccionarSiempre = True
        Me.uxcmbEstadoIntegrante.Size = New System.Drawing.Size(499, 24)
        Me.uxcmbEstadoIntegrante.TabIndex = 2
        Me.uxcmbEstadoIntegrante.UsarComboEscribe = True
        '
        'uxcmbPersonal
        '
        Me.uxcmbPersonal.AnadirElementoSinAsignar = True
        Me.uxcmbPersonal.AutoCargarDatos = True
        Me.uxcmbPersonal.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPersonal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPersonal.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxcmbPersonal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxcmbPersonal.FormularioLink = Nothing
        Me.uxcmbPersonal.Label.AutoSize = True
        Me.uxcmbPersonal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonal.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPersonal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPersonal.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPersonal.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbPersonal.Label.TabIndex = 0
        Me.uxcmbPersonal.Label.Text = "Asignado a"
        Me.uxcmbPersonal.Location = New System.Drawing.Point(21, 221)
        Me.uxcmbPersonal.MargenPanelControles = -50
        Me.uxcmbPersonal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPersonal.MiembroMostrar = "Personal"
        Me.uxcmbPersonal.MiembroValor = "IdCampañaPersonal"
        Me.uxcmbPersonal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPersonal.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SelectedValue
        Me.uxcmbPersonal.Name = "uxcmbPersonal"
        Me.uxcmbPersonal.NombreCampo = "IdCampañaPersonal"
        Me.uxcmbPersonal.NombreParametro = "@IdCampañaPersonal"
        Me.uxcmbPersonal.ProcSelect = "up_cp_Campañas_Personal_Select"
        Me.uxcmbPersonal.SeleccionarSiempre = True
        Me.uxcmbPersonal.Size = New System.Drawing.Size(499, 24)
        Me.uxcmbPersonal.TabIndex = 3
        Me.uxcmbPersonal.UsarComboEscribe = True
        '
        'uxcmbAñadidoPor
        '
        Me.uxcmbAñadidoPor.AnadirElementoSinAsignar = True
        Me.uxcmbAñadidoPor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAñadidoPor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAñadidoPor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbAñadidoPor.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxcmbAñadidoPor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxcmbAñadidoPor.FormularioLink = Nothing
        Me.uxcmbAñadidoPor.Label.AutoSize = True
        Me.uxcmbAñadidoPor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAñadidoPor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAñadidoPor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAñadidoPor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAñadidoPor.Label.Size = New System.Drawing.Size(65, 13)
        Me.uxcmbAñadidoPor.Label.TabIndex = 0
        Me.uxcmbAñadidoPor.Label.Text = "Añadido por"
        Me.uxcmbAñadidoPor.Location = New System.Drawing.Point(21, 246)
        Me.uxcmbAñadidoPor.MargenPanelControles = -50
        Me.uxcmbAñadidoPor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAñadidoPor.MiembroMostrar = ""
        Me.uxcmbAñadidoPor.MiembroValor = ""
        Me.uxcmbAñadidoPor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAñadidoPor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SelectedValue
        Me.uxcmbAñadidoPor.Name = "uxcmbAñadidoPor"
        Me.uxcmbAñadidoPor.NombreCampo = "IdPersonal_AñadidoPor"
        Me.uxcmbAñadidoPor.NombreParametro = "@IdPersonal_AñadidoPor"
        Me.uxcmbAñadidoPor.ProcSelect = ""
        Me.uxcmbAñadidoPor.SeleccionarSiempre = True
        Me.uxcmbAñadidoPor.Size = New System.Drawing.Size(499, 24)
        Me.uxcmbAñadidoPor.TabIndex = 4
        Me.uxcmbAñadidoPor.UsarComboEscribe = True
        '
        'uxgbxImportacion
        '
        Me.uxgbxImportacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxImportacion.Controls.Add(Me.uxcmbTipo)
        Me.uxgbxImportacion.Enabled = False
        Me.uxgbxImportacion.Location = New System.Drawing.Point(535, 196)
        Me.uxgbxImportacion.Name = "uxgbxImportacion"
        Me.uxgbxImportacion.Size = New System.Drawing.Size(435, 73)
        Me.uxgbxImportacion.TabIndex = 5
        Me.uxgbxImportacion.TabStop = False
        Me.uxgbxImportacion.Text = "Datos importación"
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.AnadirElementoSinAsignar = True
        Me.uxcmbTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipo.AutoCargarDatos = True
        Me.uxcmbTipo.AutoGuardar = False
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxcmbTipo.FormularioLink = Nothing
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(18, 29)
        Me.uxcmbTipo.MargenPanelControles = -80
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = "Nombre"
        Me.uxcmbTipo.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SelectedValue
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipo.NombreParametro = Nothing
        Me.uxcmbTipo.ProcSelect = "up_cp_TiposPropietarios_Select"
        Me.uxcmbTipo.Size = New System.Drawing.Size(394, 24)
        Me.uxcmbTipo.TabIndex = 0
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.AcceptsReturn = True
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Original
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Original
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observac."
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(22, 272)
        Me.uxtxtObservaciones.MargenPanelControles = -50
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(949, 80)
        Me.uxtxtObservaciones.TabIndex = 6
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxgbxBusqueda
        '
        Me.uxgbxBusqueda.Location = New System.Drawing.Point(6, 348)
        Me.uxgbxBusqueda.Name = "uxgbxBusqueda"
        Me.uxgbxBusqueda.Size = New System.Drawing.Size(992, 348)
        Me.uxgbxBusqueda.TabIndex = 7
        Me.uxgbxBusqueda.TabStop = False
        Me.uxgbxBusqueda.Text = "Tipo integrante"
        Me.uxgbxBusqueda.Visible = False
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
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'ModuloCampañasIntegrantesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.MostrarImportarDatos = True
        Me.Name = "ModuloCampañasIntegrantesModiForm"
        Me.NombreId = "@IdCampañaIntegrante"
        Me.NombreIdRegistro = "IdCampañaIntegrante"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_cp_CampañasIntegrantes_Insert"
        Me.ProcSelect = "up_cp_CampañasIntegrantes_Select"
        Me.ProcUpdate = "up_cp_CampañasIntegrantes_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Grupos16"
        Me.Text = "Añadir / modificar integrantes"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxpnlDatos.ResumeLayout(False)
        Me.uxgbxImportacion.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbCampaña As Recursos.LabelCombo
    Friend WithEvents uxgbxImportacion As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxcmbEstadoIntegrante As Recursos.LabelCombo
    Friend WithEvents uxcmbPersonal As Recursos.LabelCombo
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxgbxBusqueda As System.Windows.Forms.GroupBox
    Friend WithEvents uxpnlDatos As System.Windows.Forms.Panel
    Friend WithEvents uxpnlDocumento As Recursos.PanelDocumento
    Friend WithEvents uxtxtRazonSocial As Recursos.LabelText
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxPanelDireccion As Recursos.PanelDireccion
    Friend WithEvents uxtxtTelefono As Recursos.LabelText
    Friend WithEvents uxtxtFax As Recursos.LabelText
    Friend WithEvents uxtxtMail As Recursos.LabelText
    Friend WithEvents uxtxtWeb As Recursos.LabelText
    Friend WithEvents uxcmbAñadidoPor As Recursos.LabelCombo
End Class
