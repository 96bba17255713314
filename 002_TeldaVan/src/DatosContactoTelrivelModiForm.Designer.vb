<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatosContactoTelrivelModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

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
        Dim ToolTipRowGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRowSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxButtonGuardar = New System.Windows.Forms.Button
        Me.uxButtonSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.uxTextBoxDireccionObservaciones = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.uxTextBoxDireccion = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.uxTextBoxEmailObservaciones = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.uxTextBoxEmail = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.uxTextBoxFaxObservaciones = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.uxTextBoxFax = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.uxTextBoxTelefonoObservaciones = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxTextBoxTelefono = New System.Windows.Forms.TextBox
        Me.uxLabelContacto = New System.Windows.Forms.Label
        Me.uxTextBoxContacto = New System.Windows.Forms.TextBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBoxTipo = New System.Windows.Forms.GroupBox
        Me.uxComboBoxTipoUsuario = New System.Windows.Forms.ComboBox
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxTipo.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxButtonGuardar
        '
        Me.uxButtonGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonGuardar.Location = New System.Drawing.Point(364, 448)
        Me.uxButtonGuardar.Name = "uxButtonGuardar"
        Me.uxButtonGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonGuardar.TabIndex = 2
        Me.uxButtonGuardar.Tag = "Guardar"
        Me.uxButtonGuardar.Text = "Guardar"
        Me.uxButtonGuardar.UseVisualStyleBackColor = True
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxButtonSalir.Location = New System.Drawing.Point(430, 448)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonSalir.TabIndex = 3
        Me.uxButtonSalir.Tag = "Salir"
        Me.uxButtonSalir.Text = "Salir"
        Me.uxButtonSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.Label8)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxDireccionObservaciones)
        Me.uxGroupBox.Controls.Add(Me.Label7)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxDireccion)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxEmailObservaciones)
        Me.uxGroupBox.Controls.Add(Me.Label5)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxEmail)
        Me.uxGroupBox.Controls.Add(Me.Label4)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxFaxObservaciones)
        Me.uxGroupBox.Controls.Add(Me.Label3)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxFax)
        Me.uxGroupBox.Controls.Add(Me.Label2)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxTelefonoObservaciones)
        Me.uxGroupBox.Controls.Add(Me.Label1)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxTelefono)
        Me.uxGroupBox.Controls.Add(Me.uxLabelContacto)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxContacto)
        Me.uxGroupBox.Controls.Add(Me.Label6)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 82)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(480, 360)
        Me.uxGroupBox.TabIndex = 1
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de contacto"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 327)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Observaciones dir."
        '
        'uxTextBoxDireccionObservaciones
        '
        Me.uxTextBoxDireccionObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxDireccionObservaciones.Location = New System.Drawing.Point(115, 323)
        Me.uxTextBoxDireccionObservaciones.Name = "uxTextBoxDireccionObservaciones"
        Me.uxTextBoxDireccionObservaciones.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxDireccionObservaciones.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 238)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Dirección"
        '
        'uxTextBoxDireccion
        '
        Me.uxTextBoxDireccion.AcceptsReturn = True
        Me.uxTextBoxDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxDireccion.Location = New System.Drawing.Point(115, 238)
        Me.uxTextBoxDireccion.Multiline = True
        Me.uxTextBoxDireccion.Name = "uxTextBoxDireccion"
        Me.uxTextBoxDireccion.Size = New System.Drawing.Size(352, 75)
        Me.uxTextBoxDireccion.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Observaciones e-mail"
        '
        'uxTextBoxEmailObservaciones
        '
        Me.uxTextBoxEmailObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxEmailObservaciones.Location = New System.Drawing.Point(115, 207)
        Me.uxTextBoxEmailObservaciones.Name = "uxTextBoxEmailObservaciones"
        Me.uxTextBoxEmailObservaciones.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxEmailObservaciones.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Email"
        '
        'uxTextBoxEmail
        '
        Me.uxTextBoxEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxEmail.Location = New System.Drawing.Point(115, 176)
        Me.uxTextBoxEmail.Name = "uxTextBoxEmail"
        Me.uxTextBoxEmail.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxEmail.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Obervaciones fax"
        '
        'uxTextBoxFaxObservaciones
        '
        Me.uxTextBoxFaxObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxFaxObservaciones.Location = New System.Drawing.Point(115, 145)
        Me.uxTextBoxFaxObservaciones.Name = "uxTextBoxFaxObservaciones"
        Me.uxTextBoxFaxObservaciones.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxFaxObservaciones.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Fax"
        '
        'uxTextBoxFax
        '
        Me.uxTextBoxFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxFax.Location = New System.Drawing.Point(115, 114)
        Me.uxTextBoxFax.Name = "uxTextBoxFax"
        Me.uxTextBoxFax.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxFax.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Observaciones tlf."
        '
        'uxTextBoxTelefonoObservaciones
        '
        Me.uxTextBoxTelefonoObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxTelefonoObservaciones.Location = New System.Drawing.Point(115, 83)
        Me.uxTextBoxTelefonoObservaciones.Name = "uxTextBoxTelefonoObservaciones"
        Me.uxTextBoxTelefonoObservaciones.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxTelefonoObservaciones.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Teléfono"
        '
        'uxTextBoxTelefono
        '
        Me.uxTextBoxTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxTelefono.Location = New System.Drawing.Point(115, 52)
        Me.uxTextBoxTelefono.Name = "uxTextBoxTelefono"
        Me.uxTextBoxTelefono.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxTelefono.TabIndex = 3
        '
        'uxLabelContacto
        '
        Me.uxLabelContacto.AutoSize = True
        Me.uxLabelContacto.Location = New System.Drawing.Point(7, 25)
        Me.uxLabelContacto.Name = "uxLabelContacto"
        Me.uxLabelContacto.Size = New System.Drawing.Size(51, 13)
        Me.uxLabelContacto.TabIndex = 0
        Me.uxLabelContacto.Text = "Contacto"
        '
        'uxTextBoxContacto
        '
        Me.uxTextBoxContacto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxContacto.Location = New System.Drawing.Point(115, 21)
        Me.uxTextBoxContacto.Name = "uxTextBoxContacto"
        Me.uxTextBoxContacto.Size = New System.Drawing.Size(352, 21)
        Me.uxTextBoxContacto.TabIndex = 1
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxGroupBoxTipo
        '
        Me.uxGroupBoxTipo.Controls.Add(Me.uxComboBoxTipoUsuario)
        Me.uxGroupBoxTipo.Location = New System.Drawing.Point(12, 9)
        Me.uxGroupBoxTipo.Name = "uxGroupBoxTipo"
        Me.uxGroupBoxTipo.Size = New System.Drawing.Size(480, 62)
        Me.uxGroupBoxTipo.TabIndex = 0
        Me.uxGroupBoxTipo.TabStop = False
        Me.uxGroupBoxTipo.Text = "Tipo de usuario"
        '
        'uxComboBoxTipoUsuario
        '
        Me.uxComboBoxTipoUsuario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxTipoUsuario.FormattingEnabled = True
        Me.uxComboBoxTipoUsuario.Location = New System.Drawing.Point(10, 25)
        Me.uxComboBoxTipoUsuario.Name = "uxComboBoxTipoUsuario"
        Me.uxComboBoxTipoUsuario.Size = New System.Drawing.Size(459, 21)
        Me.uxComboBoxTipoUsuario.TabIndex = 0
        '
        'DatosContactoTelrivelModiForm
        '
        Me.AcceptButton = Me.uxButtonGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(504, 513)
        Me.Controls.Add(Me.uxGroupBoxTipo)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "DatosContactoTelrivelModiForm"
        Me.NombreId = "@IdSeguridadTipoUsuarioAsociado"
        Me.NombreIdRegistro = ""
        Me.ProcDelete = ""
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_cf_DatosContacto_Select_Telrivel"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Correo16"
        Me.Text = "Datos de contacto de Telrivel"
        ToolTipRowGuardar.Control = Me.uxButtonGuardar
        ToolTipRowGuardar.Texto = "Guarda los cambios realizados."
        ToolTipRowSalir.Control = Me.uxButtonSalir
        ToolTipRowSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRowGuardar)
        Me.ToolTipColeccion.Add(ToolTipRowSalir)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBoxTipo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxLabelContacto As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxContacto As System.Windows.Forms.TextBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxGroupBoxTipo As System.Windows.Forms.GroupBox
    Friend WithEvents uxComboBoxTipoUsuario As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxDireccionObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxDireccion As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxEmailObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxFaxObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxFax As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxTelefonoObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxTelefono As System.Windows.Forms.TextBox
End Class
