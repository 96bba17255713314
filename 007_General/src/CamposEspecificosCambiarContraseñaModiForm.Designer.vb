<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CamposEspecificosCambiarContraseñaModiForm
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
        components = New System.ComponentModel.Container()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxtxtEmail = New Recursos.LabelText()
        Me.uxtxtContraseñaConfirmar = New Recursos.LabelText()
        Me.uxtxtContraseñaNueva = New Recursos.LabelText()
        Me.uxtxtContraseña = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(261, 208)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(327, 208)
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
        Me.uxgbx.Controls.Add(Me.uxtxtEmail)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseñaConfirmar)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseñaNueva)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseña)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(381, 198)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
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
        Me.uxtxtEmail.Estilo = Recursos.LabelBase.EstiloControl.TextBox
        Me.uxtxtEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtEmail.Formato = Nothing
        Me.uxtxtEmail.Label.AutoSize = True
        Me.uxtxtEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEmail.Label.Size = New System.Drawing.Size(32, 13)
        Me.uxtxtEmail.Label.TabIndex = 0
        Me.uxtxtEmail.Label.Text = "Email"
        Me.uxtxtEmail.Location = New System.Drawing.Point(15, 146)
        Me.uxtxtEmail.MargenPanelControles = -50
        Me.uxtxtEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEmail.Name = "uxtxtEmail"
        Me.uxtxtEmail.NombreCampo = "Email"
        Me.uxtxtEmail.NombreParametro = "@Email"
        Me.uxtxtEmail.Size = New System.Drawing.Size(338, 24)
        Me.uxtxtEmail.TabIndex = 5
        Me.uxtxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.SinFormato
        '
        'uxtxtContraseñaConfirmar
        '
        Me.uxtxtContraseñaConfirmar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContraseñaConfirmar.AutoCubrir = False
        Me.uxtxtContraseñaConfirmar.AutoGuardar = False
        Me.uxtxtContraseñaConfirmar.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaConfirmar.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaConfirmar.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaConfirmar.Estilo = Recursos.LabelBase.EstiloControl.TextBox
        Me.uxtxtContraseñaConfirmar.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtContraseñaConfirmar.Formato = Nothing
        Me.uxtxtContraseñaConfirmar.Label.AutoSize = True
        Me.uxtxtContraseñaConfirmar.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaConfirmar.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseñaConfirmar.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaConfirmar.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaConfirmar.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxtxtContraseñaConfirmar.Label.TabIndex = 0
        Me.uxtxtContraseñaConfirmar.Label.Text = "Confirmar contraseña"
        Me.uxtxtContraseñaConfirmar.Location = New System.Drawing.Point(15, 105)
        Me.uxtxtContraseñaConfirmar.MargenPanelControles = 0
        Me.uxtxtContraseñaConfirmar.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaConfirmar.MaxLength = 50
        Me.uxtxtContraseñaConfirmar.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaConfirmar.Name = "uxtxtContraseñaConfirmar"
        Me.uxtxtContraseñaConfirmar.NombreCampo = "Nombre"
        Me.uxtxtContraseñaConfirmar.NombreParametro = "@Nombre"
        Me.uxtxtContraseñaConfirmar.Size = New System.Drawing.Size(338, 24)
        Me.uxtxtContraseñaConfirmar.TabIndex = 4
        Me.uxtxtContraseñaConfirmar.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaConfirmar.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.SinFormato
        '
        'uxtxtContraseñaNueva
        '
        Me.uxtxtContraseñaNueva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContraseñaNueva.AutoCubrir = False
        Me.uxtxtContraseñaNueva.AutoGuardar = False
        Me.uxtxtContraseñaNueva.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaNueva.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaNueva.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaNueva.Estilo = Recursos.LabelBase.EstiloControl.TextBox
        Me.uxtxtContraseñaNueva.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtContraseñaNueva.Formato = Nothing
        Me.uxtxtContraseñaNueva.Label.AutoSize = True
        Me.uxtxtContraseñaNueva.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaNueva.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseñaNueva.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaNueva.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaNueva.Label.Size = New System.Drawing.Size(95, 13)
        Me.uxtxtContraseñaNueva.Label.TabIndex = 0
        Me.uxtxtContraseñaNueva.Label.Text = "Nueva contraseña"
        Me.uxtxtContraseñaNueva.Location = New System.Drawing.Point(15, 64)
        Me.uxtxtContraseñaNueva.MargenPanelControles = 0
        Me.uxtxtContraseñaNueva.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaNueva.MaxLength = 50
        Me.uxtxtContraseñaNueva.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaNueva.Name = "uxtxtContraseñaNueva"
        Me.uxtxtContraseñaNueva.NombreCampo = "Contraseña"
        Me.uxtxtContraseñaNueva.NombreParametro = "@Contraseña"
        Me.uxtxtContraseñaNueva.Size = New System.Drawing.Size(338, 24)
        Me.uxtxtContraseñaNueva.TabIndex = 3
        Me.uxtxtContraseñaNueva.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaNueva.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.SinFormato
        '
        'uxtxtContraseña
        '
        Me.uxtxtContraseña.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContraseña.AutoCubrir = False
        Me.uxtxtContraseña.AutoGuardar = False
        Me.uxtxtContraseña.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseña.Estilo = Recursos.LabelBase.EstiloControl.TextBox
        Me.uxtxtContraseña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtContraseña.Formato = Nothing
        Me.uxtxtContraseña.Label.AutoSize = True
        Me.uxtxtContraseña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseña.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseña.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtContraseña.Label.TabIndex = 0
        Me.uxtxtContraseña.Label.Text = "Contraseña"
        Me.uxtxtContraseña.Location = New System.Drawing.Point(15, 23)
        Me.uxtxtContraseña.MargenPanelControles = 0
        Me.uxtxtContraseña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseña.MaxLength = 50
        Me.uxtxtContraseña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseña.Name = "uxtxtContraseña"
        Me.uxtxtContraseña.NombreCampo = "Nombre"
        Me.uxtxtContraseña.NombreParametro = "@Nombre"
        Me.uxtxtContraseña.Size = New System.Drawing.Size(338, 24)
        Me.uxtxtContraseña.TabIndex = 2
        Me.uxtxtContraseña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.SinFormato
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(199, 286)
        '
        'CamposEspecificosCambiarContraseñaModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(392, 266)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CamposEspecificosCambiarContraseñaModiForm"
        Me.NombreId = "@IdCampoEspecificoPropietarioDato"
        Me.NombreIdRegistro = "IdCampoEspecificoPropietarioDato"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_CamposEspecificosPropietariosDatos_Insert"
        Me.ProcSelect = "up_CamposEspecificosPropietariosDatos_Select"
        Me.ProcUpdate = "up_CamposEspecificosPropietariosDatos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CambiarContrasena16"
        Me.Text = "Cambiar contraseña"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.NoAternaPermisos
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Protected WithEvents uxtxtContraseña As Recursos.LabelText
    Protected WithEvents uxtxtEmail As Recursos.LabelText
    Protected WithEvents uxtxtContraseñaConfirmar As Recursos.LabelText
    Protected WithEvents uxtxtContraseñaNueva As Recursos.LabelText

End Class
