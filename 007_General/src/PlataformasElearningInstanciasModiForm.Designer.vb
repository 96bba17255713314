<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlataformasElearningInstanciasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow6 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.uxtxtUrlPlataforma = New Recursos.LabelText
        Me.uxtxtServidorPlataforma = New Recursos.LabelText
        Me.uxtxtContraseñaAdminPlataforma = New Recursos.LabelText
        Me.uxtxtUsuarioAdminPlataforma = New Recursos.LabelText
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LabelText2 = New Recursos.LabelText
        Me.uxtxtServidorBD = New Recursos.LabelText
        Me.uxtxtBaseDatosBD = New Recursos.LabelText
        Me.uxtxtContraseñaBD = New Recursos.LabelText
        Me.uxtxtUsuarioBD = New Recursos.LabelText
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelText1 = New Recursos.LabelText
        Me.uxtxtUsuarioSW = New Recursos.LabelText
        Me.uxtxtContraseñaSW = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxfndPlataformaElearning = New Recursos.LabelBuscar
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(494, 502)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(560, 502)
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
        Me.uxgbx.Controls.Add(Me.GroupBox3)
        Me.uxgbx.Controls.Add(Me.GroupBox2)
        Me.uxgbx.Controls.Add(Me.GroupBox1)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxfndPlataformaElearning)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(614, 492)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la prueba"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.uxtxtUrlPlataforma)
        Me.GroupBox3.Controls.Add(Me.uxtxtServidorPlataforma)
        Me.GroupBox3.Controls.Add(Me.uxtxtContraseñaAdminPlataforma)
        Me.GroupBox3.Controls.Add(Me.uxtxtUsuarioAdminPlataforma)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 333)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(591, 119)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Plataforma"
        '
        'uxtxtUrlPlataforma
        '
        Me.uxtxtUrlPlataforma.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUrlPlataforma.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUrlPlataforma.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUrlPlataforma.Estilo = 0
        Me.uxtxtUrlPlataforma.EstiloEtiqueta = 0
        Me.uxtxtUrlPlataforma.Formato = Nothing
        Me.uxtxtUrlPlataforma.Label.AutoSize = True
        Me.uxtxtUrlPlataforma.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUrlPlataforma.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtUrlPlataforma.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUrlPlataforma.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUrlPlataforma.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxtxtUrlPlataforma.Label.TabIndex = 0
        Me.uxtxtUrlPlataforma.Label.Text = "URL Plataforma"
        Me.uxtxtUrlPlataforma.Location = New System.Drawing.Point(3, 17)
        Me.uxtxtUrlPlataforma.MargenPanelControles = 20
        Me.uxtxtUrlPlataforma.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUrlPlataforma.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUrlPlataforma.Name = "uxtxtUrlPlataforma"
        Me.uxtxtUrlPlataforma.NombreCampo = "UrlPLataforma"
        Me.uxtxtUrlPlataforma.NombreParametro = "@UrlPlataforma"
        Me.uxtxtUrlPlataforma.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtUrlPlataforma.TabIndex = 0
        Me.uxtxtUrlPlataforma.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUrlPlataforma.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtServidorPlataforma
        '
        Me.uxtxtServidorPlataforma.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorPlataforma.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtServidorPlataforma.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtServidorPlataforma.Estilo = 0
        Me.uxtxtServidorPlataforma.EstiloEtiqueta = 0
        Me.uxtxtServidorPlataforma.Formato = Nothing
        Me.uxtxtServidorPlataforma.Label.AutoSize = True
        Me.uxtxtServidorPlataforma.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorPlataforma.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtServidorPlataforma.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtServidorPlataforma.Label.Name = "uxlblEtiqueta"
        Me.uxtxtServidorPlataforma.Label.Size = New System.Drawing.Size(102, 13)
        Me.uxtxtServidorPlataforma.Label.TabIndex = 0
        Me.uxtxtServidorPlataforma.Label.Text = "Servidor plataforma"
        Me.uxtxtServidorPlataforma.Location = New System.Drawing.Point(3, 41)
        Me.uxtxtServidorPlataforma.MargenPanelControles = 20
        Me.uxtxtServidorPlataforma.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtServidorPlataforma.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtServidorPlataforma.Name = "uxtxtServidorPlataforma"
        Me.uxtxtServidorPlataforma.NombreCampo = "ServidorPlataforma"
        Me.uxtxtServidorPlataforma.NombreParametro = "@ServidorPlataforma"
        Me.uxtxtServidorPlataforma.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtServidorPlataforma.TabIndex = 1
        Me.uxtxtServidorPlataforma.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtServidorPlataforma.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtContraseñaAdminPlataforma
        '
        Me.uxtxtContraseñaAdminPlataforma.AutoCubrir = False
        Me.uxtxtContraseñaAdminPlataforma.AutoGuardar = False
        Me.uxtxtContraseñaAdminPlataforma.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaAdminPlataforma.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaAdminPlataforma.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaAdminPlataforma.Estilo = 0
        Me.uxtxtContraseñaAdminPlataforma.EstiloEtiqueta = 0
        Me.uxtxtContraseñaAdminPlataforma.Formato = Nothing
        Me.uxtxtContraseñaAdminPlataforma.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaAdminPlataforma.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseñaAdminPlataforma.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaAdminPlataforma.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaAdminPlataforma.Label.TabIndex = 0
        Me.uxtxtContraseñaAdminPlataforma.Label.Text = "Contraseña adm. plataf."
        Me.uxtxtContraseñaAdminPlataforma.Location = New System.Drawing.Point(3, 89)
        Me.uxtxtContraseñaAdminPlataforma.MargenPanelControles = 20
        Me.uxtxtContraseñaAdminPlataforma.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaAdminPlataforma.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaAdminPlataforma.Name = "uxtxtContraseñaAdminPlataforma"
        Me.uxtxtContraseñaAdminPlataforma.NombreCampo = "ContraseñaAdminPlataforma"
        Me.uxtxtContraseñaAdminPlataforma.NombreParametro = "@ContraseñaAdminPlataforma"
        Me.uxtxtContraseñaAdminPlataforma.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtContraseñaAdminPlataforma.TabIndex = 3
        Me.uxtxtContraseñaAdminPlataforma.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaAdminPlataforma.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtUsuarioAdminPlataforma
        '
        Me.uxtxtUsuarioAdminPlataforma.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioAdminPlataforma.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuarioAdminPlataforma.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuarioAdminPlataforma.Estilo = 0
        Me.uxtxtUsuarioAdminPlataforma.EstiloEtiqueta = 0
        Me.uxtxtUsuarioAdminPlataforma.Formato = Nothing
        Me.uxtxtUsuarioAdminPlataforma.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioAdminPlataforma.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuarioAdminPlataforma.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuarioAdminPlataforma.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuarioAdminPlataforma.Label.TabIndex = 0
        Me.uxtxtUsuarioAdminPlataforma.Label.Text = "Usuario adm. plataf."
        Me.uxtxtUsuarioAdminPlataforma.Location = New System.Drawing.Point(3, 65)
        Me.uxtxtUsuarioAdminPlataforma.MargenPanelControles = 20
        Me.uxtxtUsuarioAdminPlataforma.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuarioAdminPlataforma.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuarioAdminPlataforma.Name = "uxtxtUsuarioAdminPlataforma"
        Me.uxtxtUsuarioAdminPlataforma.NombreCampo = "UsuarioAdminPlataforma"
        Me.uxtxtUsuarioAdminPlataforma.NombreParametro = "@UsuarioAdminPlataforma"
        Me.uxtxtUsuarioAdminPlataforma.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtUsuarioAdminPlataforma.TabIndex = 2
        Me.uxtxtUsuarioAdminPlataforma.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuarioAdminPlataforma.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelText2)
        Me.GroupBox2.Controls.Add(Me.uxtxtServidorBD)
        Me.GroupBox2.Controls.Add(Me.uxtxtBaseDatosBD)
        Me.GroupBox2.Controls.Add(Me.uxtxtContraseñaBD)
        Me.GroupBox2.Controls.Add(Me.uxtxtUsuarioBD)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 182)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(591, 145)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Base de datos"
        '
        'LabelText2
        '
        Me.LabelText2.BackColor = System.Drawing.Color.Transparent
        Me.LabelText2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.LabelText2.ColorFoco = System.Drawing.Color.LightCyan
        Me.LabelText2.Estilo = 0
        Me.LabelText2.EstiloEtiqueta = 0
        Me.LabelText2.Formato = Nothing
        Me.LabelText2.Label.AutoSize = True
        Me.LabelText2.Label.BackColor = System.Drawing.Color.Transparent
        Me.LabelText2.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelText2.Label.Location = New System.Drawing.Point(0, 3)
        Me.LabelText2.Label.Name = "uxlblEtiqueta"
        Me.LabelText2.Label.Size = New System.Drawing.Size(57, 13)
        Me.LabelText2.Label.TabIndex = 0
        Me.LabelText2.Label.Text = "Proveedor"
        Me.LabelText2.Location = New System.Drawing.Point(3, 14)
        Me.LabelText2.MargenPanelControles = 20
        Me.LabelText2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelText2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.LabelText2.Name = "LabelText2"
        Me.LabelText2.NombreCampo = "ProveedorBD"
        Me.LabelText2.NombreParametro = "@ProveedorBD"
        Me.LabelText2.Size = New System.Drawing.Size(573, 24)
        Me.LabelText2.TabIndex = 0
        Me.LabelText2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.LabelText2.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtServidorBD
        '
        Me.uxtxtServidorBD.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorBD.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtServidorBD.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtServidorBD.Estilo = 0
        Me.uxtxtServidorBD.EstiloEtiqueta = 0
        Me.uxtxtServidorBD.Formato = Nothing
        Me.uxtxtServidorBD.Label.AutoSize = True
        Me.uxtxtServidorBD.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorBD.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtServidorBD.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtServidorBD.Label.Name = "uxlblEtiqueta"
        Me.uxtxtServidorBD.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxtxtServidorBD.Label.TabIndex = 0
        Me.uxtxtServidorBD.Label.Text = "Servidor"
        Me.uxtxtServidorBD.Location = New System.Drawing.Point(3, 38)
        Me.uxtxtServidorBD.MargenPanelControles = 20
        Me.uxtxtServidorBD.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtServidorBD.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtServidorBD.Name = "uxtxtServidorBD"
        Me.uxtxtServidorBD.NombreCampo = "ServidorBD"
        Me.uxtxtServidorBD.NombreParametro = "@ServidorBD"
        Me.uxtxtServidorBD.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtServidorBD.TabIndex = 1
        Me.uxtxtServidorBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtServidorBD.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtBaseDatosBD
        '
        Me.uxtxtBaseDatosBD.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtBaseDatosBD.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtBaseDatosBD.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtBaseDatosBD.Estilo = 0
        Me.uxtxtBaseDatosBD.EstiloEtiqueta = 0
        Me.uxtxtBaseDatosBD.Formato = Nothing
        Me.uxtxtBaseDatosBD.Label.AutoSize = True
        Me.uxtxtBaseDatosBD.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtBaseDatosBD.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtBaseDatosBD.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtBaseDatosBD.Label.Name = "uxlblEtiqueta"
        Me.uxtxtBaseDatosBD.Label.Size = New System.Drawing.Size(58, 13)
        Me.uxtxtBaseDatosBD.Label.TabIndex = 0
        Me.uxtxtBaseDatosBD.Label.Text = "BaseDatos"
        Me.uxtxtBaseDatosBD.Location = New System.Drawing.Point(3, 62)
        Me.uxtxtBaseDatosBD.MargenPanelControles = 20
        Me.uxtxtBaseDatosBD.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtBaseDatosBD.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtBaseDatosBD.Name = "uxtxtBaseDatosBD"
        Me.uxtxtBaseDatosBD.NombreCampo = "BaseDatosBD"
        Me.uxtxtBaseDatosBD.NombreParametro = "@BaseDatosBD"
        Me.uxtxtBaseDatosBD.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtBaseDatosBD.TabIndex = 2
        Me.uxtxtBaseDatosBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtBaseDatosBD.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtContraseñaBD
        '
        Me.uxtxtContraseñaBD.AutoCubrir = False
        Me.uxtxtContraseñaBD.AutoGuardar = False
        Me.uxtxtContraseñaBD.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaBD.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaBD.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaBD.Estilo = 0
        Me.uxtxtContraseñaBD.EstiloEtiqueta = 0
        Me.uxtxtContraseñaBD.Formato = Nothing
        Me.uxtxtContraseñaBD.Label.AutoSize = True
        Me.uxtxtContraseñaBD.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaBD.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtContraseñaBD.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaBD.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaBD.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtContraseñaBD.Label.TabIndex = 0
        Me.uxtxtContraseñaBD.Label.Text = "Contraseña"
        Me.uxtxtContraseñaBD.Location = New System.Drawing.Point(3, 110)
        Me.uxtxtContraseñaBD.MargenPanelControles = 20
        Me.uxtxtContraseñaBD.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaBD.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaBD.Name = "uxtxtContraseñaBD"
        Me.uxtxtContraseñaBD.NombreCampo = "ContraseñaBD"
        Me.uxtxtContraseñaBD.NombreParametro = "@ContraseñaBD"
        Me.uxtxtContraseñaBD.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtContraseñaBD.TabIndex = 4
        Me.uxtxtContraseñaBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaBD.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtUsuarioBD
        '
        Me.uxtxtUsuarioBD.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioBD.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuarioBD.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuarioBD.Estilo = 0
        Me.uxtxtUsuarioBD.EstiloEtiqueta = 0
        Me.uxtxtUsuarioBD.Formato = Nothing
        Me.uxtxtUsuarioBD.Label.AutoSize = True
        Me.uxtxtUsuarioBD.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioBD.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtUsuarioBD.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuarioBD.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuarioBD.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxtxtUsuarioBD.Label.TabIndex = 0
        Me.uxtxtUsuarioBD.Label.Text = "Usuario"
        Me.uxtxtUsuarioBD.Location = New System.Drawing.Point(3, 86)
        Me.uxtxtUsuarioBD.MargenPanelControles = 20
        Me.uxtxtUsuarioBD.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuarioBD.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuarioBD.Name = "uxtxtUsuarioBD"
        Me.uxtxtUsuarioBD.NombreCampo = "UsuarioBD"
        Me.uxtxtUsuarioBD.NombreParametro = "@UsuarioBD"
        Me.uxtxtUsuarioBD.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtUsuarioBD.TabIndex = 3
        Me.uxtxtUsuarioBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuarioBD.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelText1)
        Me.GroupBox1.Controls.Add(Me.uxtxtUsuarioSW)
        Me.GroupBox1.Controls.Add(Me.uxtxtContraseñaSW)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(591, 98)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Servicio web"
        '
        'LabelText1
        '
        Me.LabelText1.BackColor = System.Drawing.Color.Transparent
        Me.LabelText1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.LabelText1.ColorFoco = System.Drawing.Color.LightCyan
        Me.LabelText1.Estilo = 0
        Me.LabelText1.EstiloEtiqueta = 0
        Me.LabelText1.Formato = Nothing
        Me.LabelText1.Label.AutoSize = True
        Me.LabelText1.Label.BackColor = System.Drawing.Color.Transparent
        Me.LabelText1.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelText1.Label.Location = New System.Drawing.Point(0, 3)
        Me.LabelText1.Label.Name = "uxlblEtiqueta"
        Me.LabelText1.Label.Size = New System.Drawing.Size(26, 13)
        Me.LabelText1.Label.TabIndex = 0
        Me.LabelText1.Label.Text = "URL"
        Me.LabelText1.Location = New System.Drawing.Point(3, 65)
        Me.LabelText1.MargenPanelControles = 20
        Me.LabelText1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelText1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.LabelText1.Name = "LabelText1"
        Me.LabelText1.NombreCampo = "UrlSW"
        Me.LabelText1.NombreParametro = "@UrlSW"
        Me.LabelText1.Size = New System.Drawing.Size(573, 24)
        Me.LabelText1.TabIndex = 2
        Me.LabelText1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.LabelText1.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtUsuarioSW
        '
        Me.uxtxtUsuarioSW.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioSW.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuarioSW.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuarioSW.Estilo = 0
        Me.uxtxtUsuarioSW.EstiloEtiqueta = 0
        Me.uxtxtUsuarioSW.Formato = Nothing
        Me.uxtxtUsuarioSW.Label.AutoSize = True
        Me.uxtxtUsuarioSW.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioSW.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtUsuarioSW.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuarioSW.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuarioSW.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxtxtUsuarioSW.Label.TabIndex = 0
        Me.uxtxtUsuarioSW.Label.Text = "Usuario"
        Me.uxtxtUsuarioSW.Location = New System.Drawing.Point(3, 17)
        Me.uxtxtUsuarioSW.MargenPanelControles = 20
        Me.uxtxtUsuarioSW.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuarioSW.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuarioSW.Name = "uxtxtUsuarioSW"
        Me.uxtxtUsuarioSW.NombreCampo = "UsuarioSW"
        Me.uxtxtUsuarioSW.NombreParametro = "@UsuarioSW"
        Me.uxtxtUsuarioSW.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtUsuarioSW.TabIndex = 0
        Me.uxtxtUsuarioSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuarioSW.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtContraseñaSW
        '
        Me.uxtxtContraseñaSW.AutoCubrir = False
        Me.uxtxtContraseñaSW.AutoGuardar = False
        Me.uxtxtContraseñaSW.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaSW.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaSW.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaSW.Estilo = 0
        Me.uxtxtContraseñaSW.EstiloEtiqueta = 0
        Me.uxtxtContraseñaSW.Formato = Nothing
        Me.uxtxtContraseñaSW.Label.AutoSize = True
        Me.uxtxtContraseñaSW.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaSW.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtContraseñaSW.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaSW.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaSW.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtContraseñaSW.Label.TabIndex = 0
        Me.uxtxtContraseñaSW.Label.Text = "Contraseña"
        Me.uxtxtContraseñaSW.Location = New System.Drawing.Point(3, 41)
        Me.uxtxtContraseñaSW.MargenPanelControles = 20
        Me.uxtxtContraseñaSW.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaSW.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaSW.Name = "uxtxtContraseñaSW"
        Me.uxtxtContraseñaSW.NombreCampo = Nothing
        Me.uxtxtContraseñaSW.NombreParametro = Nothing
        Me.uxtxtContraseñaSW.Size = New System.Drawing.Size(573, 24)
        Me.uxtxtContraseñaSW.TabIndex = 1
        Me.uxtxtContraseñaSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaSW.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = 0
        Me.uxtxtNombre.EstiloEtiqueta = 0
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 41)
        Me.uxtxtNombre.MargenPanelControles = 20
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(588, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxfndPlataformaElearning
        '
        Me.uxfndPlataformaElearning.AnchoListBox = 0
        Me.uxfndPlataformaElearning.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlataformaElearning.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.NoCargado
        Me.uxfndPlataformaElearning.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPlataformaElearning.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPlataformaElearning.ControlEnlazado = Nothing
        Me.uxfndPlataformaElearning.DataTable = Nothing
        Me.uxfndPlataformaElearning.Estilo = 0
        Me.uxfndPlataformaElearning.EstiloEtiqueta = 0
        Me.uxfndPlataformaElearning.Habilitado = True
        Me.uxfndPlataformaElearning.IgnorarAcentos = False
        Me.uxfndPlataformaElearning.Label.AutoSize = True
        Me.uxfndPlataformaElearning.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlataformaElearning.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPlataformaElearning.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPlataformaElearning.Label.Name = "uxlblEtiqueta"
        Me.uxfndPlataformaElearning.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxfndPlataformaElearning.Label.TabIndex = 0
        Me.uxfndPlataformaElearning.Label.Text = "Plataf. eLearning"
        Me.uxfndPlataformaElearning.Location = New System.Drawing.Point(15, 17)
        Me.uxfndPlataformaElearning.MargenPanelControles = 20
        Me.uxfndPlataformaElearning.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPlataformaElearning.MiembroFiltrar = Nothing
        Me.uxfndPlataformaElearning.MiembroMostrar = "Nombre"
        Me.uxfndPlataformaElearning.MiembroValor = "IdPlataformaElearning"
        Me.uxfndPlataformaElearning.MiembroValorSecundario = Nothing
        Me.uxfndPlataformaElearning.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPlataformaElearning.Name = "uxfndPlataformaElearning"
        Me.uxfndPlataformaElearning.NombreCampo = "IdPlataformaElearning"
        Me.uxfndPlataformaElearning.NombreCampoMostrar = "NombrePlataformaElearning"
        Me.uxfndPlataformaElearning.NombreParametro = "IdPlataformaElearning"
        Me.uxfndPlataformaElearning.NombreParametroFiltrado = Nothing
        Me.uxfndPlataformaElearning.ProcSelect = "up_pe_PlataformasElearning_Select"
        Me.uxfndPlataformaElearning.Size = New System.Drawing.Size(588, 24)
        Me.uxfndPlataformaElearning.TabIndex = 0
        Me.uxfndPlataformaElearning.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPlataformaElearning.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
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
        'PlataformasElearningInstanciasModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(625, 560)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "PlataformasElearningInstanciasModiForm"
        Me.NombreId = "@IdPlataformaElearningInstancia"
        Me.NombreIdRegistro = "IdPlataformaElearningInstancia"
        Me.ProcDelete = "up_pe_PlataformasElearningInstancias_Delete"
        Me.ProcInsert = "up_pe_PlataformasElearningInstancias_Insert"
        Me.ProcSelect = "up_pe_PlataformasElearningInstancias_Select"
        Me.ProcUpdate = "up_pe_PlataformasElearningInstancias_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Libros16"
        Me.Text = "Añadir / modificar instancia"
        ToolTipRow5.Control = Me.uxbtnGuardar
        ToolTipRow5.Texto = "Guarda los cambios realizados."
        ToolTipRow6.Control = Me.uxbtnSalir
        ToolTipRow6.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow5)
        Me.ToolTipColeccion.Add(ToolTipRow6)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtUsuarioBD As Recursos.LabelText
    Friend WithEvents uxtxtContraseñaBD As Recursos.LabelText
    Friend WithEvents uxtxtBaseDatosBD As Recursos.LabelText
    Friend WithEvents uxtxtServidorBD As Recursos.LabelText
    Friend WithEvents uxtxtContraseñaSW As Recursos.LabelText
    Friend WithEvents uxtxtUsuarioSW As Recursos.LabelText
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxfndPlataformaElearning As Recursos.LabelBuscar
    Friend WithEvents uxtxtUsuarioAdminPlataforma As Recursos.LabelText
    Friend WithEvents uxtxtContraseñaAdminPlataforma As Recursos.LabelText
    Friend WithEvents uxtxtServidorPlataforma As Recursos.LabelText
    Friend WithEvents uxtxtUrlPlataforma As Recursos.LabelText
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelText2 As Recursos.LabelText
    Friend WithEvents LabelText1 As Recursos.LabelText
End Class
