<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlCopiasSeguridadModiForm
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
        Me.components = New System.ComponentModel.Container
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxbtnConexion = New System.Windows.Forms.Button
        Me.uxnudPuerto = New Recursos.LabelNumeric
        Me.uxtxtPassword = New Recursos.LabelText
        Me.uxtxtUsuario = New Recursos.LabelText
        Me.uxtxtServidor = New Recursos.LabelText
        Me.uxcmbBaseDatos = New Recursos.LabelCombo
        Me.uxtxtNombre = New Recursos.LabelText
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(407, 403)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(473, 403)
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
        Me.uxgbx.Controls.Add(Me.uxbtnConexion)
        Me.uxgbx.Controls.Add(Me.uxnudPuerto)
        Me.uxgbx.Controls.Add(Me.uxtxtPassword)
        Me.uxgbx.Controls.Add(Me.uxtxtUsuario)
        Me.uxgbx.Controls.Add(Me.uxtxtServidor)
        Me.uxgbx.Controls.Add(Me.uxcmbBaseDatos)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(527, 393)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la conexión"
        '
        'uxbtnConexion
        '
        Me.uxbtnConexion.Location = New System.Drawing.Point(252, 192)
        Me.uxbtnConexion.Name = "uxbtnConexion"
        Me.uxbtnConexion.Size = New System.Drawing.Size(30, 30)
        Me.uxbtnConexion.TabIndex = 7
        Me.uxbtnConexion.Tag = "Conexion16"
        Me.uxbtnConexion.UseVisualStyleBackColor = True
        '
        'uxnudPuerto
        '
        Me.uxnudPuerto.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPuerto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudPuerto.DecimalPlaces = 0
        Me.uxnudPuerto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudPuerto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudPuerto.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudPuerto.Label.AutoSize = True
        Me.uxnudPuerto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPuerto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudPuerto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudPuerto.Label.Name = "uxlblEtiqueta"
        Me.uxnudPuerto.Label.Size = New System.Drawing.Size(39, 13)
        Me.uxnudPuerto.Label.TabIndex = 0
        Me.uxnudPuerto.Label.Text = "Puerto"
        Me.uxnudPuerto.Location = New System.Drawing.Point(25, 197)
        Me.uxnudPuerto.MargenPanelControles = -30
        Me.uxnudPuerto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudPuerto.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudPuerto.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudPuerto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudPuerto.Name = "uxnudPuerto"
        Me.uxnudPuerto.NombreCampo = "Puerto"
        Me.uxnudPuerto.NombreParametro = "@Puerto"
        Me.uxnudPuerto.Size = New System.Drawing.Size(214, 24)
        Me.uxnudPuerto.TabIndex = 6
        Me.uxnudPuerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudPuerto.ThousandsSeparator = False
        Me.uxnudPuerto.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxtxtPassword
        '
        Me.uxtxtPassword.AutoCubrir = False
        Me.uxtxtPassword.AutoGuardar = False
        Me.uxtxtPassword.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPassword.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPassword.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPassword.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPassword.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPassword.Formato = Nothing
        Me.uxtxtPassword.Label.AutoSize = True
        Me.uxtxtPassword.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPassword.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPassword.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPassword.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPassword.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtPassword.Label.TabIndex = 0
        Me.uxtxtPassword.Label.Text = "Contraseña"
        Me.uxtxtPassword.Location = New System.Drawing.Point(25, 157)
        Me.uxtxtPassword.MargenPanelControles = -30
        Me.uxtxtPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPassword.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPassword.Name = "uxtxtPassword"
        Me.uxtxtPassword.NombreCampo = "Password"
        Me.uxtxtPassword.NombreParametro = "@Password"
        Me.uxtxtPassword.Size = New System.Drawing.Size(467, 24)
        Me.uxtxtPassword.TabIndex = 5
        Me.uxtxtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPassword.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtUsuario
        '
        Me.uxtxtUsuario.AutoCubrir = False
        Me.uxtxtUsuario.AutoGuardar = False
        Me.uxtxtUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtUsuario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtUsuario.Formato = Nothing
        Me.uxtxtUsuario.Label.AutoSize = True
        Me.uxtxtUsuario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuario.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuario.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxtxtUsuario.Label.TabIndex = 0
        Me.uxtxtUsuario.Label.Text = "Usuario"
        Me.uxtxtUsuario.Location = New System.Drawing.Point(25, 117)
        Me.uxtxtUsuario.MargenPanelControles = -30
        Me.uxtxtUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuario.Name = "uxtxtUsuario"
        Me.uxtxtUsuario.NombreCampo = "Usuario"
        Me.uxtxtUsuario.NombreParametro = "@Usuario"
        Me.uxtxtUsuario.Size = New System.Drawing.Size(467, 24)
        Me.uxtxtUsuario.TabIndex = 4
        Me.uxtxtUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtServidor
        '
        Me.uxtxtServidor.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtServidor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtServidor.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtServidor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtServidor.Formato = Nothing
        Me.uxtxtServidor.Label.AutoSize = True
        Me.uxtxtServidor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidor.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtServidor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtServidor.Label.Name = "uxlblEtiqueta"
        Me.uxtxtServidor.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxtxtServidor.Label.TabIndex = 0
        Me.uxtxtServidor.Label.Text = "Servidor"
        Me.uxtxtServidor.Location = New System.Drawing.Point(25, 77)
        Me.uxtxtServidor.MargenPanelControles = -30
        Me.uxtxtServidor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtServidor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtServidor.Name = "uxtxtServidor"
        Me.uxtxtServidor.NombreCampo = "Servidor"
        Me.uxtxtServidor.NombreParametro = "@Servidor"
        Me.uxtxtServidor.Size = New System.Drawing.Size(467, 24)
        Me.uxtxtServidor.TabIndex = 3
        Me.uxtxtServidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtServidor.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbBaseDatos
        '
        Me.uxcmbBaseDatos.AutoCubrir = False
        Me.uxcmbBaseDatos.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbBaseDatos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbBaseDatos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbBaseDatos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbBaseDatos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbBaseDatos.Label.AutoSize = True
        Me.uxcmbBaseDatos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbBaseDatos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbBaseDatos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbBaseDatos.Label.Name = "uxlblEtiqueta"
        Me.uxcmbBaseDatos.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxcmbBaseDatos.Label.TabIndex = 0
        Me.uxcmbBaseDatos.Label.Text = "Base de datos"
        Me.uxcmbBaseDatos.Location = New System.Drawing.Point(25, 237)
        Me.uxcmbBaseDatos.MargenPanelControles = -30
        Me.uxcmbBaseDatos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbBaseDatos.MiembroMostrar = ""
        Me.uxcmbBaseDatos.MiembroValor = ""
        Me.uxcmbBaseDatos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbBaseDatos.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.CLAVE
        Me.uxcmbBaseDatos.Name = "uxcmbBaseDatos"
        Me.uxcmbBaseDatos.NombreCampo = "BaseDatos"
        Me.uxcmbBaseDatos.NombreParametro = "@BaseDatos"
        Me.uxcmbBaseDatos.ProcSelect = ""
        Me.uxcmbBaseDatos.Size = New System.Drawing.Size(467, 24)
        Me.uxcmbBaseDatos.TabIndex = 2
        Me.uxcmbBaseDatos.UsarComboEscribe = True
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(25, 37)
        Me.uxtxtNombre.MargenPanelControles = -30
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "NombreCliente"
        Me.uxtxtNombre.NombreParametro = "@NombreCliente"
        Me.uxtxtNombre.Size = New System.Drawing.Size(467, 24)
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 286)
        '
        'ControlCopiasSeguridadModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(538, 463)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ControlCopiasSeguridadModiForm"
        Me.NombreId = "@IdCopiaSeguridad"
        Me.NombreIdRegistro = "IdCopiaSeguridad"
        Me.ProcDelete = "up_CopiasSeguridad_Delete"
        Me.ProcInsert = "up_CopiasSeguridad_Insert"
        Me.ProcSelect = "up_CopiasSeguridad_Select"
        Me.ProcUpdate = "up_CopiasSeguridad_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Material16"
        Me.Text = "Añadir / modificar control de copias de seguridad"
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
    Friend WithEvents uxcmbBaseDatos As Recursos.LabelCombo
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxnudPuerto As Recursos.LabelNumeric
    Friend WithEvents uxtxtPassword As Recursos.LabelText
    Friend WithEvents uxtxtUsuario As Recursos.LabelText
    Friend WithEvents uxtxtServidor As Recursos.LabelText
    Friend WithEvents uxbtnConexion As System.Windows.Forms.Button
End Class
