<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DireccionesEnvioModiForm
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
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxtxtHorario = New Recursos.LabelText()
        Me.uxtxtObservaciones = New Recursos.LabelText()
        Me.uxtxtPersonaContacto = New Recursos.LabelText()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.uxPanelDireccion = New Recursos.PanelDireccion()
        Me.uxtxtEmail = New Recursos.LabelText()
        Me.uxtxtFax = New Recursos.LabelText()
        Me.uxtxtTelefono = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxfndPropietario = New Recursos.LabelBuscar()
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(456, 435)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(522, 435)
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
        Me.uxgbx.Controls.Add(Me.uxfndPropietario)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbx.Controls.Add(Me.uxtxtHorario)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxtxtPersonaContacto)
        Me.uxgbx.Controls.Add(Me.GroupBox1)
        Me.uxgbx.Controls.Add(Me.uxtxtEmail)
        Me.uxgbx.Controls.Add(Me.uxtxtFax)
        Me.uxgbx.Controls.Add(Me.uxtxtTelefono)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(576, 425)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la dirección"
        '
        'uxtxtHorario
        '
        Me.uxtxtHorario.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHorario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtHorario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtHorario.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxtxtHorario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxtxtHorario.Formato = Nothing
        Me.uxtxtHorario.Label.AutoSize = True
        Me.uxtxtHorario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHorario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtHorario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtHorario.Label.Name = "uxlblEtiqueta"
        Me.uxtxtHorario.Label.Size = New System.Drawing.Size(41, 13)
        Me.uxtxtHorario.Label.TabIndex = 0
        Me.uxtxtHorario.Label.Text = "Horario"
        Me.uxtxtHorario.Location = New System.Drawing.Point(23, 307)
        Me.uxtxtHorario.MargenPanelControles = -50
        Me.uxtxtHorario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtHorario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtHorario.Name = "uxtxtHorario"
        Me.uxtxtHorario.NombreCampo = "Horario"
        Me.uxtxtHorario.NombreParametro = "@Horario"
        Me.uxtxtHorario.Size = New System.Drawing.Size(407, 24)
        Me.uxtxtHorario.TabIndex = 6
        Me.uxtxtHorario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtHorario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observac."
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(23, 332)
        Me.uxtxtObservaciones.MargenPanelControles = -50
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(509, 90)
        Me.uxtxtObservaciones.TabIndex = 7
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
        '
        'uxtxtPersonaContacto
        '
        Me.uxtxtPersonaContacto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPersonaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPersonaContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPersonaContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPersonaContacto.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxtxtPersonaContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxtxtPersonaContacto.Formato = Nothing
        Me.uxtxtPersonaContacto.Label.AutoSize = True
        Me.uxtxtPersonaContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPersonaContacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPersonaContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPersonaContacto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPersonaContacto.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxtxtPersonaContacto.Label.TabIndex = 0
        Me.uxtxtPersonaContacto.Label.Text = "Contacto"
        Me.uxtxtPersonaContacto.Location = New System.Drawing.Point(23, 283)
        Me.uxtxtPersonaContacto.MargenPanelControles = -50
        Me.uxtxtPersonaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPersonaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPersonaContacto.Name = "uxtxtPersonaContacto"
        Me.uxtxtPersonaContacto.NombreCampo = "PersonaContacto"
        Me.uxtxtPersonaContacto.NombreParametro = "@PersonaContacto"
        Me.uxtxtPersonaContacto.Size = New System.Drawing.Size(509, 24)
        Me.uxtxtPersonaContacto.TabIndex = 5
        Me.uxtxtPersonaContacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPersonaContacto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.uxPanelDireccion)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 101)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(531, 126)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dirección"
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 1
        Me.uxPanelDireccion.Location = New System.Drawing.Point(6, 20)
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
        Me.uxPanelDireccion.Size = New System.Drawing.Size(509, 92)
        Me.uxPanelDireccion.TabIndex = 0
        '
        'uxtxtEmail
        '
        Me.uxtxtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEmail.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxtxtEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxtxtEmail.Formato = Nothing
        Me.uxtxtEmail.Label.AutoSize = True
        Me.uxtxtEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEmail.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtEmail.Label.TabIndex = 0
        Me.uxtxtEmail.Label.Text = "E-mail"
        Me.uxtxtEmail.Location = New System.Drawing.Point(23, 259)
        Me.uxtxtEmail.MargenPanelControles = -50
        Me.uxtxtEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEmail.Name = "uxtxtEmail"
        Me.uxtxtEmail.NombreCampo = "Email"
        Me.uxtxtEmail.NombreParametro = "@Email"
        Me.uxtxtEmail.Size = New System.Drawing.Size(509, 24)
        Me.uxtxtEmail.TabIndex = 4
        Me.uxtxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
        '
        'uxtxtFax
        '
        Me.uxtxtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFax.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFax.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxtxtFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxtxtFax.Formato = Nothing
        Me.uxtxtFax.Label.AutoSize = True
        Me.uxtxtFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFax.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFax.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFax.Label.TabIndex = 0
        Me.uxtxtFax.Label.Text = "Fax"
        Me.uxtxtFax.Location = New System.Drawing.Point(242, 235)
        Me.uxtxtFax.MargenPanelControles = -80
        Me.uxtxtFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFax.Name = "uxtxtFax"
        Me.uxtxtFax.NombreCampo = "Fax"
        Me.uxtxtFax.NombreParametro = "@Fax"
        Me.uxtxtFax.Size = New System.Drawing.Size(290, 24)
        Me.uxtxtFax.TabIndex = 3
        Me.uxtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxtxtTelefono.Formato = Nothing
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Teléfono"
        Me.uxtxtTelefono.Location = New System.Drawing.Point(23, 235)
        Me.uxtxtTelefono.MargenPanelControles = -50
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "Telefono"
        Me.uxtxtTelefono.NombreParametro = "@Telefono"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(217, 24)
        Me.uxtxtTelefono.TabIndex = 2
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(23, 74)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(509, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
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
        'uxfndPropietario
        '
        Me.uxfndPropietario.AutoCargarDatos = True
        Me.uxfndPropietario.AutoGuardar = False
        Me.uxfndPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Buscador = True
        Me.uxfndPropietario.Caracteres = 2
        Me.uxfndPropietario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.SP
        Me.uxfndPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario.ControlEnlazado = Nothing
        Me.uxfndPropietario.DataTable = Nothing
        Me.uxfndPropietario.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxfndPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxfndPropietario.Label.AutoSize = True
        Me.uxfndPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxfndPropietario.Label.TabIndex = 0
        Me.uxfndPropietario.Label.Text = "Pertenece al registro"
        Me.uxfndPropietario.Location = New System.Drawing.Point(23, 50)
        Me.uxfndPropietario.MargenPanelControles = 0
        Me.uxfndPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario.MiembroMostrar = Nothing
        Me.uxfndPropietario.MiembroValor = Nothing
        Me.uxfndPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario.Name = "uxfndPropietario"
        Me.uxfndPropietario.NombreCampo = "IdPropietario"
        Me.uxfndPropietario.NombreCampoMostrar = "Propietario"
        Me.uxfndPropietario.NombreParametro = "@IdPropietario"
        Me.uxfndPropietario.NombreParametroFiltrado = Nothing
        Me.uxfndPropietario.ProcSelect = Nothing
        Me.uxfndPropietario.Size = New System.Drawing.Size(510, 24)
        Me.uxfndPropietario.TabIndex = 17
        Me.uxfndPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_validacion
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.AutoGuardar = False
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.CuadroTexto
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SobreControl
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(96, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Pertenece al menú"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(23, 26)
        Me.uxcmbTipoPropietario.MargenPanelControles = 0
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Teclado_y_raton
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario.ProcSelect = "up_DireccionesEnvioTiposPropietarios_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(509, 24)
        Me.uxcmbTipoPropietario.TabIndex = 16
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
        '
        'DireccionesEnvioModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(587, 493)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "DireccionesEnvioModiForm"
        Me.NombreId = "@IdDireccionEnvio"
        Me.NombreIdRegistro = "IdDireccionEnvio"
        Me.ProcDelete = "up_DireccionesEnvio_Delete"
        Me.ProcInsert = "up_DireccionesEnvio_Insert"
        Me.ProcSelect = "up_DireccionesEnvio_Select"
        Me.ProcUpdate = "up_DireccionesEnvio_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir / modificar dirección de envío"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Acceso_a_datos_sin_DataSet
        ToolTipRow2.Control = Me.uxbtnGuardar
        ToolTipRow2.Texto = "Guarda los cambios realizados."
        ToolTipRow1.Control = Me.uxbtnSalir
        ToolTipRow1.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow1)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtEmail As Recursos.LabelText
    Friend WithEvents uxtxtFax As Recursos.LabelText
    Friend WithEvents uxtxtTelefono As Recursos.LabelText
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxPanelDireccion As Recursos.PanelDireccion
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxtxtPersonaContacto As Recursos.LabelText
    Friend WithEvents uxtxtHorario As Recursos.LabelText
    Friend WithEvents uxfndPropietario As Recursos.LabelBuscar
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
End Class
