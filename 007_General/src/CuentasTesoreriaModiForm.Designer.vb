<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class CuentasTesoreriaModiForm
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
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxchkDireccion = New System.Windows.Forms.CheckBox()
        Me.uxgbxDireccion = New System.Windows.Forms.GroupBox()
        Me.uxtxtFax = New Recursos.LabelText()
        Me.uxtxtPersonaContacto = New Recursos.LabelText()
        Me.uxtxtEmail = New Recursos.LabelText()
        Me.uxtxtTelefono = New Recursos.LabelText()
        Me.uxPanelDireccion = New Recursos.PanelDireccion()
        Me.uxgbxDatosGenerales = New System.Windows.Forms.GroupBox()
        Me.uxcmbTarjeta = New Recursos.LabelCombo()
        Me.uxnudLimiteCredito = New Recursos.LabelNumeric()
        Me.uxcmbPolizaCredito = New Recursos.LabelCombo()
        Me.uxcmbSociedad = New LabelComboSociedad()
        Me.uxtxtObservaciones = New Recursos.LabelText()
        Me.uxcmbPredeterminado = New Recursos.LabelCombo()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxchkDatosBancarios = New System.Windows.Forms.CheckBox()
        Me.uxgbxDatosBancarios = New System.Windows.Forms.GroupBox()
        Me.uxtxtCuenta = New Recursos.TextBoxI()
        Me.uxtxtIban1 = New Recursos.TextBoxI()
        Me.uxtxtIban2 = New Recursos.TextBoxI()
        Me.uxtxtIban3 = New Recursos.TextBoxI()
        Me.uxtxtIban4 = New Recursos.TextBoxI()
        Me.uxtxtIban6 = New Recursos.TextBoxI()
        Me.uxtxtIban5 = New Recursos.TextBoxI()
        Me.uxtxtEntidad = New Recursos.TextBoxI()
        Me.uxtxtOficina = New Recursos.TextBoxI()
        Me.uxtxtDC = New Recursos.TextBoxI()
        Me.uxtxtSufijoOrdenante = New Recursos.LabelText()
        Me.uxlblIBAN = New System.Windows.Forms.Label()
        Me.uxlblCodigoCuentaCorriente = New System.Windows.Forms.Label()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDireccion.SuspendLayout()
        Me.uxgbxDatosGenerales.SuspendLayout()
        Me.uxgbxDatosBancarios.SuspendLayout()
        Me.uxgbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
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
        'uxchkDireccion
        '
        Me.uxchkDireccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkDireccion.AutoSize = True
        Me.uxchkDireccion.Location = New System.Drawing.Point(14, 341)
        Me.uxchkDireccion.Name = "uxchkDireccion"
        Me.uxchkDireccion.Size = New System.Drawing.Size(110, 17)
        Me.uxchkDireccion.TabIndex = 1
        Me.uxchkDireccion.Text = "Habilitar dirección"
        Me.uxchkDireccion.UseVisualStyleBackColor = True
        '
        'uxgbxDireccion
        '
        Me.uxgbxDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDireccion.Controls.Add(Me.uxtxtFax)
        Me.uxgbxDireccion.Controls.Add(Me.uxtxtPersonaContacto)
        Me.uxgbxDireccion.Controls.Add(Me.uxtxtEmail)
        Me.uxgbxDireccion.Controls.Add(Me.uxtxtTelefono)
        Me.uxgbxDireccion.Controls.Add(Me.uxPanelDireccion)
        Me.uxgbxDireccion.Location = New System.Drawing.Point(14, 362)
        Me.uxgbxDireccion.Name = "uxgbxDireccion"
        Me.uxgbxDireccion.Size = New System.Drawing.Size(984, 198)
        Me.uxgbxDireccion.TabIndex = 2
        Me.uxgbxDireccion.TabStop = False
        Me.uxgbxDireccion.Text = "Dirección"
        Me.uxgbxDireccion.Visible = False
        '
        'uxtxtFax
        '
        Me.uxtxtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFax.AutoCubrir = False
        Me.uxtxtFax.AutoGuardar = False
        Me.uxtxtFax.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFax.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxtxtFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtFax.Formato = Nothing
        '
        'uxtxtFax.Label
        '
        Me.uxtxtFax.Label.AutoSize = True
        Me.uxtxtFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFax.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFax.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFax.Label.TabIndex = 0
        Me.uxtxtFax.Label.Text = "Fax"
        Me.uxtxtFax.Location = New System.Drawing.Point(236, 115)
        Me.uxtxtFax.MargenPanelControles = -49
        Me.uxtxtFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFax.Name = "uxtxtFax"
        Me.uxtxtFax.NombreCampo = "Fax"
        Me.uxtxtFax.NombreParametro = "@Fax"
        Me.uxtxtFax.Size = New System.Drawing.Size(721, 24)
        Me.uxtxtFax.TabIndex = 2
        Me.uxtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtPersonaContacto
        '
        Me.uxtxtPersonaContacto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPersonaContacto.AutoCubrir = False
        Me.uxtxtPersonaContacto.AutoGuardar = False
        Me.uxtxtPersonaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPersonaContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPersonaContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPersonaContacto.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxtxtPersonaContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPersonaContacto.Formato = Nothing
        '
        'uxtxtPersonaContacto.Label
        '
        Me.uxtxtPersonaContacto.Label.AutoSize = True
        Me.uxtxtPersonaContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPersonaContacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPersonaContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPersonaContacto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPersonaContacto.Label.Size = New System.Drawing.Size(62, 13)
        Me.uxtxtPersonaContacto.Label.TabIndex = 0
        Me.uxtxtPersonaContacto.Label.Text = "P. contacto"
        Me.uxtxtPersonaContacto.Location = New System.Drawing.Point(20, 163)
        Me.uxtxtPersonaContacto.MargenPanelControles = -49
        Me.uxtxtPersonaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPersonaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPersonaContacto.Name = "uxtxtPersonaContacto"
        Me.uxtxtPersonaContacto.NombreCampo = "PersonaContacto"
        Me.uxtxtPersonaContacto.NombreParametro = "PersonaContacto"
        Me.uxtxtPersonaContacto.Size = New System.Drawing.Size(937, 24)
        Me.uxtxtPersonaContacto.TabIndex = 4
        Me.uxtxtPersonaContacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPersonaContacto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtEmail
        '
        Me.uxtxtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtEmail.AutoCubrir = False
        Me.uxtxtEmail.AutoGuardar = False
        Me.uxtxtEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEmail.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxtxtEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtEmail.Formato = Nothing
        '
        'uxtxtEmail.Label
        '
        Me.uxtxtEmail.Label.AutoSize = True
        Me.uxtxtEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEmail.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtEmail.Label.TabIndex = 0
        Me.uxtxtEmail.Label.Text = "E-mail"
        Me.uxtxtEmail.Location = New System.Drawing.Point(20, 139)
        Me.uxtxtEmail.MargenPanelControles = -49
        Me.uxtxtEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEmail.Name = "uxtxtEmail"
        Me.uxtxtEmail.NombreCampo = "Email"
        Me.uxtxtEmail.NombreParametro = "@Email"
        Me.uxtxtEmail.Size = New System.Drawing.Size(937, 24)
        Me.uxtxtEmail.TabIndex = 3
        Me.uxtxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.AutoCubrir = False
        Me.uxtxtTelefono.AutoGuardar = False
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTelefono.Formato = Nothing
        '
        'uxtxtTelefono.Label
        '
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Teléfono"
        Me.uxtxtTelefono.Location = New System.Drawing.Point(20, 115)
        Me.uxtxtTelefono.MargenPanelControles = -49
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "Telefono"
        Me.uxtxtTelefono.NombreParametro = "@Telefono"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(191, 24)
        Me.uxtxtTelefono.TabIndex = 1
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 1
        Me.uxPanelDireccion.Location = New System.Drawing.Point(20, 20)
        Me.uxPanelDireccion.MargenPanelControles = -49
        Me.uxPanelDireccion.MiembroMostrarPaises = "Nombre"
        Me.uxPanelDireccion.MiembroMostrarProvincias = "Nombre"
        Me.uxPanelDireccion.MiembroValorPaises = "IdPais"
        Me.uxPanelDireccion.MiembroValorProvincias = "IdProvincia"
        Me.uxPanelDireccion.MostrarLongitudLatitud = False
        Me.uxPanelDireccion.MostrarProvinciasCuandoPaisEspana = False
        Me.uxPanelDireccion.Name = "uxPanelDireccion"
        Me.uxPanelDireccion.ProcedimientoPaises = "up_Paises_Select"
        Me.uxPanelDireccion.ProcedimientoProvincias = "up_Provincias_Select"
        Me.uxPanelDireccion.Size = New System.Drawing.Size(937, 92)
        Me.uxPanelDireccion.TabIndex = 0
        '
        'uxgbxDatosGenerales
        '
        Me.uxgbxDatosGenerales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosGenerales.Controls.Add(Me.uxcmbTarjeta)
        Me.uxgbxDatosGenerales.Controls.Add(Me.uxnudLimiteCredito)
        Me.uxgbxDatosGenerales.Controls.Add(Me.uxcmbPolizaCredito)
        Me.uxgbxDatosGenerales.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbxDatosGenerales.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbxDatosGenerales.Controls.Add(Me.uxcmbPredeterminado)
        Me.uxgbxDatosGenerales.Controls.Add(Me.uxtxtNombre)
        Me.uxgbxDatosGenerales.Location = New System.Drawing.Point(14, 20)
        Me.uxgbxDatosGenerales.Name = "uxgbxDatosGenerales"
        Me.uxgbxDatosGenerales.Size = New System.Drawing.Size(984, 313)
        Me.uxgbxDatosGenerales.TabIndex = 0
        Me.uxgbxDatosGenerales.TabStop = False
        Me.uxgbxDatosGenerales.Text = "Datos generales"
        '
        'uxcmbTarjeta
        '
        Me.uxcmbTarjeta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTarjeta.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTarjeta.CargarConSiNo = True
        Me.uxcmbTarjeta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTarjeta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTarjeta.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxcmbTarjeta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        '
        'uxcmbTarjeta.Label
        '
        Me.uxcmbTarjeta.Label.AutoSize = True
        Me.uxcmbTarjeta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTarjeta.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTarjeta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTarjeta.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTarjeta.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxcmbTarjeta.Label.TabIndex = 0
        Me.uxcmbTarjeta.Label.Text = "Tarjeta VISA"
        Me.uxcmbTarjeta.Location = New System.Drawing.Point(268, 280)
        Me.uxcmbTarjeta.MargenPanelControles = -20
        Me.uxcmbTarjeta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTarjeta.MiembroMostrar = Nothing
        Me.uxcmbTarjeta.MiembroValor = Nothing
        Me.uxcmbTarjeta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTarjeta.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbTarjeta.Name = "uxcmbTarjeta"
        Me.uxcmbTarjeta.NombreCampo = "Tarjeta"
        Me.uxcmbTarjeta.NombreParametro = "@Tarjeta"
        Me.uxcmbTarjeta.ProcSelect = Nothing
        Me.uxcmbTarjeta.SeleccionarSiempre = True
        Me.uxcmbTarjeta.Size = New System.Drawing.Size(196, 24)
        Me.uxcmbTarjeta.TabIndex = 7
        '
        'uxnudLimiteCredito
        '
        Me.uxnudLimiteCredito.BackColor = System.Drawing.Color.Transparent
        Me.uxnudLimiteCredito.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudLimiteCredito.DecimalPlaces = 2
        Me.uxnudLimiteCredito.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxnudLimiteCredito.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudLimiteCredito.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'uxnudLimiteCredito.Label
        '
        Me.uxnudLimiteCredito.Label.AutoSize = True
        Me.uxnudLimiteCredito.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudLimiteCredito.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudLimiteCredito.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudLimiteCredito.Label.Name = "uxlblEtiqueta"
        Me.uxnudLimiteCredito.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxnudLimiteCredito.Label.TabIndex = 0
        Me.uxnudLimiteCredito.Label.Text = "Limite de crédito"
        Me.uxnudLimiteCredito.Location = New System.Drawing.Point(736, 280)
        Me.uxnudLimiteCredito.MargenPanelControles = 0
        Me.uxnudLimiteCredito.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudLimiteCredito.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudLimiteCredito.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudLimiteCredito.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudLimiteCredito.Name = "uxnudLimiteCredito"
        Me.uxnudLimiteCredito.NombreCampo = "LimiteCredito"
        Me.uxnudLimiteCredito.NombreParametro = "@LimiteCredito"
        Me.uxnudLimiteCredito.Size = New System.Drawing.Size(218, 24)
        Me.uxnudLimiteCredito.TabIndex = 6
        Me.uxnudLimiteCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudLimiteCredito.ThousandsSeparator = False
        Me.uxnudLimiteCredito.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbPolizaCredito
        '
        Me.uxcmbPolizaCredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPolizaCredito.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPolizaCredito.CargarConSiNo = True
        Me.uxcmbPolizaCredito.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPolizaCredito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPolizaCredito.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxcmbPolizaCredito.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        '
        'uxcmbPolizaCredito.Label
        '
        Me.uxcmbPolizaCredito.Label.AutoSize = True
        Me.uxcmbPolizaCredito.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPolizaCredito.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPolizaCredito.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPolizaCredito.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPolizaCredito.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxcmbPolizaCredito.Label.TabIndex = 0
        Me.uxcmbPolizaCredito.Label.Text = "Póliza de credito"
        Me.uxcmbPolizaCredito.Location = New System.Drawing.Point(497, 280)
        Me.uxcmbPolizaCredito.MargenPanelControles = 0
        Me.uxcmbPolizaCredito.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPolizaCredito.MiembroMostrar = Nothing
        Me.uxcmbPolizaCredito.MiembroValor = Nothing
        Me.uxcmbPolizaCredito.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPolizaCredito.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbPolizaCredito.Name = "uxcmbPolizaCredito"
        Me.uxcmbPolizaCredito.NombreCampo = "PolizaCredito"
        Me.uxcmbPolizaCredito.NombreParametro = "@PolizaCredito"
        Me.uxcmbPolizaCredito.ProcSelect = Nothing
        Me.uxcmbPolizaCredito.SeleccionarSiempre = True
        Me.uxcmbPolizaCredito.Size = New System.Drawing.Size(210, 24)
        Me.uxcmbPolizaCredito.TabIndex = 5
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.AutoCargarDatos = True
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        '
        'uxcmbSociedad.Label
        '
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(23, 15)
        Me.uxcmbSociedad.MargenPanelControles = 0
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = "RazonSocial"
        Me.uxcmbSociedad.MiembroValor = "IdSociedad"
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = "up_Sociedades_Select"
        Me.uxcmbSociedad.Size = New System.Drawing.Size(934, 24)
        Me.uxcmbSociedad.TabIndex = 2
        Me.uxcmbSociedad.UsarComboEscribe = True
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservaciones.Formato = Nothing
        '
        'uxtxtObservaciones.Label
        '
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(23, 63)
        Me.uxtxtObservaciones.MargenPanelControles = 0
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(934, 217)
        Me.uxtxtObservaciones.TabIndex = 3
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxcmbPredeterminado
        '
        Me.uxcmbPredeterminado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPredeterminado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPredeterminado.CargarConSiNo = True
        Me.uxcmbPredeterminado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPredeterminado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPredeterminado.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxcmbPredeterminado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        '
        'uxcmbPredeterminado.Label
        '
        Me.uxcmbPredeterminado.Label.AutoSize = True
        Me.uxcmbPredeterminado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPredeterminado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPredeterminado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPredeterminado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPredeterminado.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbPredeterminado.Label.TabIndex = 0
        Me.uxcmbPredeterminado.Label.Text = "Predeterminada"
        Me.uxcmbPredeterminado.Location = New System.Drawing.Point(23, 279)
        Me.uxcmbPredeterminado.MargenPanelControles = 0
        Me.uxcmbPredeterminado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPredeterminado.MiembroMostrar = Nothing
        Me.uxcmbPredeterminado.MiembroValor = Nothing
        Me.uxcmbPredeterminado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPredeterminado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbPredeterminado.Name = "uxcmbPredeterminado"
        Me.uxcmbPredeterminado.NombreCampo = "Predeterminado"
        Me.uxcmbPredeterminado.NombreParametro = "@Predeterminado"
        Me.uxcmbPredeterminado.ProcSelect = Nothing
        Me.uxcmbPredeterminado.Size = New System.Drawing.Size(212, 24)
        Me.uxcmbPredeterminado.TabIndex = 4
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombre.Formato = Nothing
        '
        'uxtxtNombre.Label
        '
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(23, 39)
        Me.uxtxtNombre.MargenPanelControles = 0
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(934, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxchkDatosBancarios
        '
        Me.uxchkDatosBancarios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkDatosBancarios.AutoSize = True
        Me.uxchkDatosBancarios.Location = New System.Drawing.Point(14, 566)
        Me.uxchkDatosBancarios.Name = "uxchkDatosBancarios"
        Me.uxchkDatosBancarios.Size = New System.Drawing.Size(144, 17)
        Me.uxchkDatosBancarios.TabIndex = 3
        Me.uxchkDatosBancarios.Text = "Habilitar datos bancarios"
        Me.uxchkDatosBancarios.UseVisualStyleBackColor = True
        '
        'uxgbxDatosBancarios
        '
        Me.uxgbxDatosBancarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtCuenta)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtIban1)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtIban2)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtIban3)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtIban4)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtIban6)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtIban5)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtEntidad)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtOficina)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtDC)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxtxtSufijoOrdenante)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxlblIBAN)
        Me.uxgbxDatosBancarios.Controls.Add(Me.uxlblCodigoCuentaCorriente)
        Me.uxgbxDatosBancarios.Location = New System.Drawing.Point(16, 589)
        Me.uxgbxDatosBancarios.Name = "uxgbxDatosBancarios"
        Me.uxgbxDatosBancarios.Size = New System.Drawing.Size(982, 101)
        Me.uxgbxDatosBancarios.TabIndex = 4
        Me.uxgbxDatosBancarios.TabStop = False
        Me.uxgbxDatosBancarios.Text = "Datos bancarios"
        Me.uxgbxDatosBancarios.Visible = False
        '
        'uxtxtCuenta
        '
        Me.uxtxtCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCuenta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCuenta.Decimales = 0
        Me.uxtxtCuenta.Location = New System.Drawing.Point(294, 19)
        Me.uxtxtCuenta.MaxLength = 10
        Me.uxtxtCuenta.Name = "uxtxtCuenta"
        Me.uxtxtCuenta.Size = New System.Drawing.Size(658, 21)
        Me.uxtxtCuenta.TabIndex = 3
        Me.uxtxtCuenta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtIban1
        '
        Me.uxtxtIban1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIban1.Location = New System.Drawing.Point(82, 43)
        Me.uxtxtIban1.Name = "uxtxtIban1"
        Me.uxtxtIban1.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtIban1.TabIndex = 4
        Me.uxtxtIban1.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtIban2
        '
        Me.uxtxtIban2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIban2.Decimales = 0
        Me.uxtxtIban2.Location = New System.Drawing.Point(140, 43)
        Me.uxtxtIban2.Name = "uxtxtIban2"
        Me.uxtxtIban2.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtIban2.TabIndex = 5
        Me.uxtxtIban2.Text = "0"
        Me.uxtxtIban2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtIban2.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtIban2.ValorMaximo = 9999
        Me.uxtxtIban2.ValorMinimo = 0
        '
        'uxtxtIban3
        '
        Me.uxtxtIban3.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIban3.Decimales = 0
        Me.uxtxtIban3.Location = New System.Drawing.Point(198, 43)
        Me.uxtxtIban3.Name = "uxtxtIban3"
        Me.uxtxtIban3.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtIban3.TabIndex = 6
        Me.uxtxtIban3.Text = "0"
        Me.uxtxtIban3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtIban3.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtIban3.ValorMaximo = 9999
        Me.uxtxtIban3.ValorMinimo = 0
        '
        'uxtxtIban4
        '
        Me.uxtxtIban4.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIban4.Decimales = 0
        Me.uxtxtIban4.Location = New System.Drawing.Point(256, 43)
        Me.uxtxtIban4.Name = "uxtxtIban4"
        Me.uxtxtIban4.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtIban4.TabIndex = 7
        Me.uxtxtIban4.Text = "0"
        Me.uxtxtIban4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtIban4.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtIban4.ValorMaximo = 9999
        Me.uxtxtIban4.ValorMinimo = 0
        '
        'uxtxtIban6
        '
        Me.uxtxtIban6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtIban6.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIban6.Decimales = 0
        Me.uxtxtIban6.Location = New System.Drawing.Point(375, 43)
        Me.uxtxtIban6.Name = "uxtxtIban6"
        Me.uxtxtIban6.Size = New System.Drawing.Size(577, 21)
        Me.uxtxtIban6.TabIndex = 9
        Me.uxtxtIban6.Text = "0"
        Me.uxtxtIban6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtIban6.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtIban6.ValorMaximo = 9999
        Me.uxtxtIban6.ValorMinimo = 0
        '
        'uxtxtIban5
        '
        Me.uxtxtIban5.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIban5.Decimales = 0
        Me.uxtxtIban5.Location = New System.Drawing.Point(314, 43)
        Me.uxtxtIban5.Name = "uxtxtIban5"
        Me.uxtxtIban5.Size = New System.Drawing.Size(55, 21)
        Me.uxtxtIban5.TabIndex = 8
        Me.uxtxtIban5.Text = "0"
        Me.uxtxtIban5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtIban5.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtIban5.ValorMaximo = 9999
        Me.uxtxtIban5.ValorMinimo = 0
        '
        'uxtxtEntidad
        '
        Me.uxtxtEntidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEntidad.Decimales = 0
        Me.uxtxtEntidad.Location = New System.Drawing.Point(140, 19)
        Me.uxtxtEntidad.Name = "uxtxtEntidad"
        Me.uxtxtEntidad.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtEntidad.TabIndex = 0
        Me.uxtxtEntidad.Text = "0"
        Me.uxtxtEntidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtEntidad.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtEntidad.ValorMaximo = 9999
        Me.uxtxtEntidad.ValorMinimo = 0
        '
        'uxtxtOficina
        '
        Me.uxtxtOficina.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtOficina.Decimales = 0
        Me.uxtxtOficina.Location = New System.Drawing.Point(198, 19)
        Me.uxtxtOficina.Name = "uxtxtOficina"
        Me.uxtxtOficina.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtOficina.TabIndex = 1
        Me.uxtxtOficina.Text = "0"
        Me.uxtxtOficina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtOficina.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtOficina.ValorMaximo = 9999
        Me.uxtxtOficina.ValorMinimo = 0
        '
        'uxtxtDC
        '
        Me.uxtxtDC.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDC.Decimales = 0
        Me.uxtxtDC.Location = New System.Drawing.Point(256, 19)
        Me.uxtxtDC.Name = "uxtxtDC"
        Me.uxtxtDC.Size = New System.Drawing.Size(31, 21)
        Me.uxtxtDC.TabIndex = 2
        Me.uxtxtDC.Text = "0"
        Me.uxtxtDC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtDC.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numeric
        Me.uxtxtDC.ValorMaximo = 99
        Me.uxtxtDC.ValorMinimo = 0
        '
        'uxtxtSufijoOrdenante
        '
        Me.uxtxtSufijoOrdenante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtSufijoOrdenante.AutoCubrir = False
        Me.uxtxtSufijoOrdenante.AutoGuardar = False
        Me.uxtxtSufijoOrdenante.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSufijoOrdenante.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtSufijoOrdenante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtSufijoOrdenante.Estilo = Recursos.LabelBase.EstiloControl.MasterDetail
        Me.uxtxtSufijoOrdenante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtSufijoOrdenante.Formato = Nothing
        '
        'uxtxtSufijoOrdenante.Label
        '
        Me.uxtxtSufijoOrdenante.Label.AutoSize = True
        Me.uxtxtSufijoOrdenante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSufijoOrdenante.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtSufijoOrdenante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtSufijoOrdenante.Label.Name = "uxlblEtiqueta"
        Me.uxtxtSufijoOrdenante.Label.Size = New System.Drawing.Size(84, 13)
        Me.uxtxtSufijoOrdenante.Label.TabIndex = 0
        Me.uxtxtSufijoOrdenante.Label.Text = "Sufijo ordenante"
        Me.uxtxtSufijoOrdenante.Location = New System.Drawing.Point(20, 67)
        Me.uxtxtSufijoOrdenante.MargenPanelControles = 9
        Me.uxtxtSufijoOrdenante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtSufijoOrdenante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtSufijoOrdenante.Name = "uxtxtSufijoOrdenante"
        Me.uxtxtSufijoOrdenante.NombreCampo = "SufijoOrdenante"
        Me.uxtxtSufijoOrdenante.NombreParametro = "@SufijoOrdenante"
        Me.uxtxtSufijoOrdenante.Size = New System.Drawing.Size(932, 24)
        Me.uxtxtSufijoOrdenante.TabIndex = 10
        Me.uxtxtSufijoOrdenante.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtSufijoOrdenante.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxlblIBAN
        '
        Me.uxlblIBAN.AutoSize = True
        Me.uxlblIBAN.Location = New System.Drawing.Point(20, 46)
        Me.uxlblIBAN.Name = "uxlblIBAN"
        Me.uxlblIBAN.Size = New System.Drawing.Size(31, 13)
        Me.uxlblIBAN.TabIndex = 12
        Me.uxlblIBAN.Text = "IBAN"
        '
        'uxlblCodigoCuentaCorriente
        '
        Me.uxlblCodigoCuentaCorriente.AutoSize = True
        Me.uxlblCodigoCuentaCorriente.Location = New System.Drawing.Point(20, 22)
        Me.uxlblCodigoCuentaCorriente.Name = "uxlblCodigoCuentaCorriente"
        Me.uxlblCodigoCuentaCorriente.Size = New System.Drawing.Size(122, 13)
        Me.uxlblCodigoCuentaCorriente.TabIndex = 11
        Me.uxlblCodigoCuentaCorriente.Text = "Código cuenta corriente"
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxgbxDatosBancarios)
        Me.uxgbx.Controls.Add(Me.uxchkDatosBancarios)
        Me.uxgbx.Controls.Add(Me.uxgbxDatosGenerales)
        Me.uxgbx.Controls.Add(Me.uxgbxDireccion)
        Me.uxgbx.Controls.Add(Me.uxchkDireccion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 699)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la cuenta"
        '
        'CuentasTesoreriaModiForm
        '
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
        InformacionInformes.CampoEmail = Nothing
        InformacionInformes.CampoIdentificador = Nothing
        InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CuentasTesoreriaModiForm"
        Me.NombreId = "@IdCuentaTesoreria"
        Me.NombreIdRegistro = "IdCuentaTesoreria"
        Me.ProcDelete = "up_CuentasTesoreria_Delete"
        Me.ProcInsert = "up_CuentasTesoreria_Insert"
        Me.ProcSelect = "up_CuentasTesoreria_Select"
        Me.ProcUpdate = "up_CuentasTesoreria_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir / modificar cuenta de tesorería"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDireccion.ResumeLayout(False)
        Me.uxgbxDatosGenerales.ResumeLayout(False)
        Me.uxgbxDatosBancarios.ResumeLayout(False)
        Me.uxgbxDatosBancarios.PerformLayout()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbxDatosBancarios As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtCuenta As Recursos.TextBoxI
    Friend WithEvents uxtxtIban1 As Recursos.TextBoxI
    Friend WithEvents uxtxtIban2 As Recursos.TextBoxI
    Friend WithEvents uxtxtIban3 As Recursos.TextBoxI
    Friend WithEvents uxtxtIban4 As Recursos.TextBoxI
    Friend WithEvents uxtxtIban6 As Recursos.TextBoxI
    Friend WithEvents uxtxtIban5 As Recursos.TextBoxI
    Friend WithEvents uxtxtEntidad As Recursos.TextBoxI
    Friend WithEvents uxtxtOficina As Recursos.TextBoxI
    Friend WithEvents uxtxtDC As Recursos.TextBoxI
    Friend WithEvents uxtxtSufijoOrdenante As Recursos.LabelText
    Friend WithEvents uxlblIBAN As System.Windows.Forms.Label
    Friend WithEvents uxlblCodigoCuentaCorriente As System.Windows.Forms.Label
    Friend WithEvents uxchkDatosBancarios As System.Windows.Forms.CheckBox
    Friend WithEvents uxgbxDatosGenerales As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxcmbPredeterminado As Recursos.LabelCombo
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxgbxDireccion As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtFax As Recursos.LabelText
    Friend WithEvents uxtxtPersonaContacto As Recursos.LabelText
    Friend WithEvents uxtxtEmail As Recursos.LabelText
    Friend WithEvents uxtxtTelefono As Recursos.LabelText
    Friend WithEvents uxPanelDireccion As Recursos.PanelDireccion
    Friend WithEvents uxchkDireccion As System.Windows.Forms.CheckBox
    Friend WithEvents uxcmbPolizaCredito As Recursos.LabelCombo
    Friend WithEvents uxnudLimiteCredito As Recursos.LabelNumeric
    Friend WithEvents uxcmbTarjeta As Recursos.LabelCombo
End Class
