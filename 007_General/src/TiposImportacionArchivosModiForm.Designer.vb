<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TiposImportacionArchivosModiForm
	Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

	'Form invalida a Dispose para limpiar la lista de componentes.
	<System.Diagnostics.DebuggerNonUserCode()>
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

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxtxtRutaOrigen = New Recursos.LabelText()
        Me.uxgbxDatosBasicos = New System.Windows.Forms.GroupBox()
        Me.uxtxtContraseñaFtp = New Recursos.LabelText()
        Me.uxtxtUsuarioFtp = New Recursos.LabelText()
        Me.uxtxtServidorFtp = New Recursos.LabelText()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxProgramacion = New System.Windows.Forms.GroupBox()
        Me.uxlblMinutos = New System.Windows.Forms.Label()
        Me.uxchkDomingo = New Recursos.CheckBoxI()
        Me.uxchkSabado = New Recursos.CheckBoxI()
        Me.uxchkViernes = New Recursos.CheckBoxI()
        Me.uxchkJueves = New Recursos.CheckBoxI()
        Me.uxchkMiercoles = New Recursos.CheckBoxI()
        Me.uxchkMartes = New Recursos.CheckBoxI()
        Me.uxchkLunes = New Recursos.CheckBoxI()
        Me.uxnudIntervaloMinutos = New Recursos.LabelNumeric()
        Me.uxchkProgramacionActiva = New Recursos.CheckBoxI()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatosBasicos.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxProgramacion.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(493, 384)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(559, 384)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxtxtRutaOrigen
        '
        Me.uxtxtRutaOrigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaOrigen.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaOrigen.Estilo = Recursos.LabelBase.EstiloControl.Uno
        Me.uxtxtRutaOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtRutaOrigen.Formato = Nothing
        Me.uxtxtRutaOrigen.Label.AutoSize = True
        Me.uxtxtRutaOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaOrigen.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaOrigen.Label.Size = New System.Drawing.Size(77, 13)
        Me.uxtxtRutaOrigen.Label.TabIndex = 0
        Me.uxtxtRutaOrigen.Label.Text = "Ruta de origen"
        Me.uxtxtRutaOrigen.Location = New System.Drawing.Point(15, 231)
        Me.uxtxtRutaOrigen.MargenPanelControles = -20
        Me.uxtxtRutaOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaOrigen.MaxLength = 500
        Me.uxtxtRutaOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaOrigen.Name = "uxtxtRutaOrigen"
        Me.uxtxtRutaOrigen.NombreCampo = "RutaOrigen"
        Me.uxtxtRutaOrigen.NombreParametro = "@RutaOrigen"
        Me.uxtxtRutaOrigen.Size = New System.Drawing.Size(577, 24)
        Me.uxtxtRutaOrigen.TabIndex = 7
        Me.uxtxtRutaOrigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaOrigen.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxgbxDatosBasicos
        '
        Me.uxgbxDatosBasicos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtRutaOrigen)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtContraseñaFtp)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtUsuarioFtp)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtServidorFtp)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtNombre)
        Me.uxgbxDatosBasicos.Location = New System.Drawing.Point(6, 6)
        Me.uxgbxDatosBasicos.Name = "uxgbxDatosBasicos"
        Me.uxgbxDatosBasicos.Size = New System.Drawing.Size(613, 272)
        Me.uxgbxDatosBasicos.TabIndex = 0
        Me.uxgbxDatosBasicos.TabStop = False
        Me.uxgbxDatosBasicos.Text = "Datos básicos"
        '
        'uxtxtContraseñaFtp
        '
        Me.uxtxtContraseñaFtp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContraseñaFtp.AutoCubrir = False
        Me.uxtxtContraseñaFtp.AutoGuardar = False
        Me.uxtxtContraseñaFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaFtp.Estilo = Recursos.LabelBase.EstiloControl.Uno
        Me.uxtxtContraseñaFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtContraseñaFtp.Formato = Nothing
        Me.uxtxtContraseñaFtp.Label.AutoSize = True
        Me.uxtxtContraseñaFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseñaFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaFtp.Label.Size = New System.Drawing.Size(76, 13)
        Me.uxtxtContraseñaFtp.Label.TabIndex = 0
        Me.uxtxtContraseñaFtp.Label.Text = "Contraseña ftp"
        Me.uxtxtContraseñaFtp.Location = New System.Drawing.Point(349, 207)
        Me.uxtxtContraseñaFtp.MargenPanelControles = -30
        Me.uxtxtContraseñaFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaFtp.MaxLength = 300
        Me.uxtxtContraseñaFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaFtp.Name = "uxtxtContraseñaFtp"
        Me.uxtxtContraseñaFtp.NombreCampo = "ContraseñaFtp"
        Me.uxtxtContraseñaFtp.NombreParametro = "@ContraseñaFtp"
        Me.uxtxtContraseñaFtp.SeleccionarTodoEnFoco = True
        Me.uxtxtContraseñaFtp.Size = New System.Drawing.Size(243, 24)
        Me.uxtxtContraseñaFtp.TabIndex = 6
        Me.uxtxtContraseñaFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtUsuarioFtp
        '
        Me.uxtxtUsuarioFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtUsuarioFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuarioFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuarioFtp.Estilo = Recursos.LabelBase.EstiloControl.Uno
        Me.uxtxtUsuarioFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtUsuarioFtp.Formato = Nothing
        Me.uxtxtUsuarioFtp.Label.AutoSize = True
        Me.uxtxtUsuarioFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuarioFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuarioFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuarioFtp.Label.Size = New System.Drawing.Size(58, 13)
        Me.uxtxtUsuarioFtp.Label.TabIndex = 0
        Me.uxtxtUsuarioFtp.Label.Text = "Usuario ftp"
        Me.uxtxtUsuarioFtp.Location = New System.Drawing.Point(15, 207)
        Me.uxtxtUsuarioFtp.MargenPanelControles = -20
        Me.uxtxtUsuarioFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuarioFtp.MaxLength = 300
        Me.uxtxtUsuarioFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuarioFtp.Name = "uxtxtUsuarioFtp"
        Me.uxtxtUsuarioFtp.NombreCampo = "UsuarioFtp"
        Me.uxtxtUsuarioFtp.NombreParametro = "@UsuarioFtp"
        Me.uxtxtUsuarioFtp.Size = New System.Drawing.Size(307, 24)
        Me.uxtxtUsuarioFtp.TabIndex = 5
        Me.uxtxtUsuarioFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuarioFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtServidorFtp
        '
        Me.uxtxtServidorFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtServidorFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtServidorFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtServidorFtp.Estilo = Recursos.LabelBase.EstiloControl.Uno
        Me.uxtxtServidorFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtServidorFtp.Formato = Nothing
        Me.uxtxtServidorFtp.Label.AutoSize = True
        Me.uxtxtServidorFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtServidorFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtServidorFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtServidorFtp.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtServidorFtp.Label.TabIndex = 0
        Me.uxtxtServidorFtp.Label.Text = "Servidor ftp"
        Me.uxtxtServidorFtp.Location = New System.Drawing.Point(15, 183)
        Me.uxtxtServidorFtp.MargenPanelControles = -20
        Me.uxtxtServidorFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtServidorFtp.MaxLength = 300
        Me.uxtxtServidorFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtServidorFtp.Name = "uxtxtServidorFtp"
        Me.uxtxtServidorFtp.NombreCampo = "ServidorFtp"
        Me.uxtxtServidorFtp.NombreParametro = "@ServidorFtp"
        Me.uxtxtServidorFtp.Size = New System.Drawing.Size(577, 24)
        Me.uxtxtServidorFtp.TabIndex = 4
        Me.uxtxtServidorFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtServidorFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Uno
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(15, 52)
        Me.uxtxtDescripcion.MargenPanelControles = -20
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MaxLength = 0
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(577, 131)
        Me.uxtxtDescripcion.TabIndex = 3
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Uno
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 28)
        Me.uxtxtNombre.MargenPanelControles = -20
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MaxLength = 500
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(577, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        'uxgbxProgramacion
        '
        Me.uxgbxProgramacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxProgramacion.Controls.Add(Me.uxlblMinutos)
        Me.uxgbxProgramacion.Controls.Add(Me.uxchkDomingo)
        Me.uxgbxProgramacion.Controls.Add(Me.uxchkSabado)
        Me.uxgbxProgramacion.Controls.Add(Me.uxchkViernes)
        Me.uxgbxProgramacion.Controls.Add(Me.uxchkJueves)
        Me.uxgbxProgramacion.Controls.Add(Me.uxchkMiercoles)
        Me.uxgbxProgramacion.Controls.Add(Me.uxchkMartes)
        Me.uxgbxProgramacion.Controls.Add(Me.uxchkLunes)
        Me.uxgbxProgramacion.Controls.Add(Me.uxnudIntervaloMinutos)
        Me.uxgbxProgramacion.Location = New System.Drawing.Point(6, 286)
        Me.uxgbxProgramacion.Name = "uxgbxProgramacion"
        Me.uxgbxProgramacion.Size = New System.Drawing.Size(613, 92)
        Me.uxgbxProgramacion.TabIndex = 3
        Me.uxgbxProgramacion.TabStop = False
        '
        'uxlblMinutos
        '
        Me.uxlblMinutos.AutoSize = True
        Me.uxlblMinutos.Location = New System.Drawing.Point(153, 52)
        Me.uxlblMinutos.Name = "uxlblMinutos"
        Me.uxlblMinutos.Size = New System.Drawing.Size(47, 13)
        Me.uxlblMinutos.TabIndex = 9
        Me.uxlblMinutos.Text = " minutos"
        '
        'uxchkDomingo
        '
        Me.uxchkDomingo.AutoSize = True
        Me.uxchkDomingo.Location = New System.Drawing.Point(417, 30)
        Me.uxchkDomingo.Name = "uxchkDomingo"
        Me.uxchkDomingo.Size = New System.Drawing.Size(67, 17)
        Me.uxchkDomingo.TabIndex = 8
        Me.uxchkDomingo.Text = "Domingo"
        Me.uxchkDomingo.UseVisualStyleBackColor = True
        '
        'uxchkSabado
        '
        Me.uxchkSabado.AutoSize = True
        Me.uxchkSabado.Location = New System.Drawing.Point(349, 30)
        Me.uxchkSabado.Name = "uxchkSabado"
        Me.uxchkSabado.Size = New System.Drawing.Size(62, 17)
        Me.uxchkSabado.TabIndex = 7
        Me.uxchkSabado.Text = "Sábado"
        Me.uxchkSabado.UseVisualStyleBackColor = True
        '
        'uxchkViernes
        '
        Me.uxchkViernes.AutoSize = True
        Me.uxchkViernes.Location = New System.Drawing.Point(282, 30)
        Me.uxchkViernes.Name = "uxchkViernes"
        Me.uxchkViernes.Size = New System.Drawing.Size(61, 17)
        Me.uxchkViernes.TabIndex = 6
        Me.uxchkViernes.Text = "Viernes"
        Me.uxchkViernes.UseVisualStyleBackColor = True
        '
        'uxchkJueves
        '
        Me.uxchkJueves.AutoSize = True
        Me.uxchkJueves.Location = New System.Drawing.Point(216, 30)
        Me.uxchkJueves.Name = "uxchkJueves"
        Me.uxchkJueves.Size = New System.Drawing.Size(60, 17)
        Me.uxchkJueves.TabIndex = 5
        Me.uxchkJueves.Text = "Jueves"
        Me.uxchkJueves.UseVisualStyleBackColor = True
        '
        'uxchkMiercoles
        '
        Me.uxchkMiercoles.AutoSize = True
        Me.uxchkMiercoles.Location = New System.Drawing.Point(140, 30)
        Me.uxchkMiercoles.Name = "uxchkMiercoles"
        Me.uxchkMiercoles.Size = New System.Drawing.Size(70, 17)
        Me.uxchkMiercoles.TabIndex = 4
        Me.uxchkMiercoles.Text = "Miércoles"
        Me.uxchkMiercoles.UseVisualStyleBackColor = True
        '
        'uxchkMartes
        '
        Me.uxchkMartes.AutoSize = True
        Me.uxchkMartes.Location = New System.Drawing.Point(75, 30)
        Me.uxchkMartes.Name = "uxchkMartes"
        Me.uxchkMartes.Size = New System.Drawing.Size(59, 17)
        Me.uxchkMartes.TabIndex = 3
        Me.uxchkMartes.Text = "Martes"
        Me.uxchkMartes.UseVisualStyleBackColor = True
        '
        'uxchkLunes
        '
        Me.uxchkLunes.AutoSize = True
        Me.uxchkLunes.Location = New System.Drawing.Point(15, 30)
        Me.uxchkLunes.Name = "uxchkLunes"
        Me.uxchkLunes.Size = New System.Drawing.Size(54, 17)
        Me.uxchkLunes.TabIndex = 2
        Me.uxchkLunes.Text = "Lunes"
        Me.uxchkLunes.UseVisualStyleBackColor = True
        '
        'uxnudIntervaloMinutos
        '
        Me.uxnudIntervaloMinutos.BackColor = System.Drawing.Color.Transparent
        Me.uxnudIntervaloMinutos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudIntervaloMinutos.DecimalPlaces = 0
        Me.uxnudIntervaloMinutos.Estilo = Recursos.LabelBase.EstiloControl.Uno
        Me.uxnudIntervaloMinutos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxnudIntervaloMinutos.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.uxnudIntervaloMinutos.Label.AutoSize = True
        Me.uxnudIntervaloMinutos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudIntervaloMinutos.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudIntervaloMinutos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudIntervaloMinutos.Label.Name = "uxlblEtiqueta"
        Me.uxnudIntervaloMinutos.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxnudIntervaloMinutos.Label.TabIndex = 0
        Me.uxnudIntervaloMinutos.Label.Text = "Importar cada"
        Me.uxnudIntervaloMinutos.Location = New System.Drawing.Point(15, 50)
        Me.uxnudIntervaloMinutos.MargenPanelControles = -32
        Me.uxnudIntervaloMinutos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudIntervaloMinutos.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.uxnudIntervaloMinutos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudIntervaloMinutos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudIntervaloMinutos.Name = "uxnudIntervaloMinutos"
        Me.uxnudIntervaloMinutos.NombreCampo = "IntervaloMinutos"
        Me.uxnudIntervaloMinutos.NombreParametro = "@IntervaloMinutos"
        Me.uxnudIntervaloMinutos.Size = New System.Drawing.Size(135, 24)
        Me.uxnudIntervaloMinutos.TabIndex = 1
        Me.uxnudIntervaloMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudIntervaloMinutos.ThousandsSeparator = False
        Me.uxnudIntervaloMinutos.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxchkProgramacionActiva
        '
        Me.uxchkProgramacionActiva.AutoSize = True
        Me.uxchkProgramacionActiva.Location = New System.Drawing.Point(14, 284)
        Me.uxchkProgramacionActiva.Name = "uxchkProgramacionActiva"
        Me.uxchkProgramacionActiva.Size = New System.Drawing.Size(123, 17)
        Me.uxchkProgramacionActiva.TabIndex = 0
        Me.uxchkProgramacionActiva.Text = "Programación activa"
        Me.uxchkProgramacionActiva.UseVisualStyleBackColor = True
        '
        'TiposImportacionArchivosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(624, 442)
        Me.Controls.Add(Me.uxchkProgramacionActiva)
        Me.Controls.Add(Me.uxgbxProgramacion)
        Me.Controls.Add(Me.uxgbxDatosBasicos)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(320, 480)
        Me.Name = "TiposImportacionArchivosModiForm"
        Me.NombreId = "@IdTipoImportacionArchivo"
        Me.NombreIdRegistro = "IdTipoImportacionArchivo"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_TiposImportacionArchivos_Insert"
        Me.ProcSelect = "up_TiposImportacionArchivos_Select"
        Me.ProcUpdate = "up_TiposImportacionArchivos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaWeb16"
        Me.Text = "Añadir / modificar tipo de importación de archivos"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        ToolTipRow3.Control = Me.uxtxtRutaOrigen
        ToolTipRow3.Texto = "Ruta donde están los archivos listos para ser importados."
        ToolTipRow4.Texto = "Ruta donde se guardarán los archivos importados. Si se deja en blanco, se guardan en" & _
    " la base de datos."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatosBasicos.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxProgramacion.ResumeLayout(False)
        Me.uxgbxProgramacion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
	Friend WithEvents uxMenuGrid As Recursos.MenuGrid
	Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
	Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
	Friend WithEvents uxgbxDatosBasicos As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
	Friend WithEvents uxgbxProgramacion As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxtxtUsuarioFtp As Recursos.LabelText
    Friend WithEvents uxtxtServidorFtp As Recursos.LabelText
    Friend WithEvents uxtxtContraseñaFtp As Recursos.LabelText
    Friend WithEvents uxtxtRutaOrigen As Recursos.LabelText
	Friend WithEvents uxchkProgramacionActiva As Recursos.CheckBoxI
	Friend WithEvents uxlblMinutos As System.Windows.Forms.Label
	Friend WithEvents uxchkDomingo As Recursos.CheckBoxI
	Friend WithEvents uxchkSabado As Recursos.CheckBoxI
	Friend WithEvents uxchkViernes As Recursos.CheckBoxI
	Friend WithEvents uxchkJueves As Recursos.CheckBoxI
	Friend WithEvents uxchkMiercoles As Recursos.CheckBoxI
	Friend WithEvents uxchkMartes As Recursos.CheckBoxI
	Friend WithEvents uxchkLunes As Recursos.CheckBoxI
    Friend WithEvents uxnudIntervaloMinutos As Recursos.LabelNumeric
End Class
