<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DelegacionesInemModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'Form esta reemplazando a Dispose para limpiar la lista de componentes.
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
        Dim ToolTipRowTitle4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRowSalir6 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxButtonGuardar = New System.Windows.Forms.Button
        Me.uxButtonSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxLabelFax = New System.Windows.Forms.Label
        Me.uxTextBoxFax = New System.Windows.Forms.TextBox
        Me.uxLabelTelefono = New System.Windows.Forms.Label
        Me.uxTextBoxTelefono = New System.Windows.Forms.TextBox
        Me.uxLabelCodigoPostal = New System.Windows.Forms.Label
        Me.uxTextBoxCodigoPostal = New System.Windows.Forms.TextBox
        Me.uxLabelPoblacion = New System.Windows.Forms.Label
        Me.uxTextBoxPoblacion = New System.Windows.Forms.TextBox
        Me.uxLabelDireccion = New System.Windows.Forms.Label
        Me.uxTextBoxDireccion = New System.Windows.Forms.TextBox
        Me.uxLabelProvincia = New System.Windows.Forms.Label
        Me.uxComboBoxProvincia = New System.Windows.Forms.ComboBox
        Me.uxLabelTipoDelegacionInem = New System.Windows.Forms.Label
        Me.uxLabelNombre = New System.Windows.Forms.Label
        Me.uxComboBoxTipoDelegacionInem = New System.Windows.Forms.ComboBox
        Me.uxTextBoxNombre = New System.Windows.Forms.TextBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxButtonGuardar
        '
        Me.uxButtonGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonGuardar.Location = New System.Drawing.Point(494, 383)
        Me.uxButtonGuardar.Name = "uxButtonGuardar"
        Me.uxButtonGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonGuardar.TabIndex = 1
        Me.uxButtonGuardar.Tag = "Guardar"
        Me.uxButtonGuardar.Text = "Guardar"
        Me.uxButtonGuardar.UseVisualStyleBackColor = True
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxButtonSalir.Location = New System.Drawing.Point(560, 383)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonSalir.TabIndex = 2
        Me.uxButtonSalir.Tag = "Salir"
        Me.uxButtonSalir.Text = "Salir"
        Me.uxButtonSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxLabelFax)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxFax)
        Me.uxGroupBox.Controls.Add(Me.uxLabelTelefono)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxTelefono)
        Me.uxGroupBox.Controls.Add(Me.uxLabelCodigoPostal)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxCodigoPostal)
        Me.uxGroupBox.Controls.Add(Me.uxLabelPoblacion)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxPoblacion)
        Me.uxGroupBox.Controls.Add(Me.uxLabelDireccion)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxDireccion)
        Me.uxGroupBox.Controls.Add(Me.uxLabelProvincia)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxProvincia)
        Me.uxGroupBox.Controls.Add(Me.uxLabelTipoDelegacionInem)
        Me.uxGroupBox.Controls.Add(Me.uxLabelNombre)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxTipoDelegacionInem)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxNombre)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(608, 365)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de la delegación INEM"
        '
        'uxLabelFax
        '
        Me.uxLabelFax.AutoSize = True
        Me.uxLabelFax.Location = New System.Drawing.Point(15, 233)
        Me.uxLabelFax.Name = "uxLabelFax"
        Me.uxLabelFax.Size = New System.Drawing.Size(25, 13)
        Me.uxLabelFax.TabIndex = 14
        Me.uxLabelFax.Text = "Fax"
        '
        'uxTextBoxFax
        '
        Me.uxTextBoxFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxFax.Location = New System.Drawing.Point(96, 230)
        Me.uxTextBoxFax.MaxLength = 20
        Me.uxTextBoxFax.Name = "uxTextBoxFax"
        Me.uxTextBoxFax.Size = New System.Drawing.Size(495, 21)
        Me.uxTextBoxFax.TabIndex = 15
        '
        'uxLabelTelefono
        '
        Me.uxLabelTelefono.AutoSize = True
        Me.uxLabelTelefono.Location = New System.Drawing.Point(15, 204)
        Me.uxLabelTelefono.Name = "uxLabelTelefono"
        Me.uxLabelTelefono.Size = New System.Drawing.Size(49, 13)
        Me.uxLabelTelefono.TabIndex = 12
        Me.uxLabelTelefono.Text = "Teléfono"
        '
        'uxTextBoxTelefono
        '
        Me.uxTextBoxTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxTelefono.Location = New System.Drawing.Point(96, 201)
        Me.uxTextBoxTelefono.MaxLength = 20
        Me.uxTextBoxTelefono.Name = "uxTextBoxTelefono"
        Me.uxTextBoxTelefono.Size = New System.Drawing.Size(495, 21)
        Me.uxTextBoxTelefono.TabIndex = 13
        '
        'uxLabelCodigoPostal
        '
        Me.uxLabelCodigoPostal.AutoSize = True
        Me.uxLabelCodigoPostal.Location = New System.Drawing.Point(15, 175)
        Me.uxLabelCodigoPostal.Name = "uxLabelCodigoPostal"
        Me.uxLabelCodigoPostal.Size = New System.Drawing.Size(72, 13)
        Me.uxLabelCodigoPostal.TabIndex = 10
        Me.uxLabelCodigoPostal.Text = "Código postal"
        '
        'uxTextBoxCodigoPostal
        '
        Me.uxTextBoxCodigoPostal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxCodigoPostal.Location = New System.Drawing.Point(96, 172)
        Me.uxTextBoxCodigoPostal.MaxLength = 10
        Me.uxTextBoxCodigoPostal.Name = "uxTextBoxCodigoPostal"
        Me.uxTextBoxCodigoPostal.Size = New System.Drawing.Size(495, 21)
        Me.uxTextBoxCodigoPostal.TabIndex = 11
        '
        'uxLabelPoblacion
        '
        Me.uxLabelPoblacion.AutoSize = True
        Me.uxLabelPoblacion.Location = New System.Drawing.Point(15, 146)
        Me.uxLabelPoblacion.Name = "uxLabelPoblacion"
        Me.uxLabelPoblacion.Size = New System.Drawing.Size(52, 13)
        Me.uxLabelPoblacion.TabIndex = 8
        Me.uxLabelPoblacion.Text = "Población"
        '
        'uxTextBoxPoblacion
        '
        Me.uxTextBoxPoblacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxPoblacion.Location = New System.Drawing.Point(96, 143)
        Me.uxTextBoxPoblacion.MaxLength = 100
        Me.uxTextBoxPoblacion.Name = "uxTextBoxPoblacion"
        Me.uxTextBoxPoblacion.Size = New System.Drawing.Size(495, 21)
        Me.uxTextBoxPoblacion.TabIndex = 9
        '
        'uxLabelDireccion
        '
        Me.uxLabelDireccion.AutoSize = True
        Me.uxLabelDireccion.Location = New System.Drawing.Point(15, 117)
        Me.uxLabelDireccion.Name = "uxLabelDireccion"
        Me.uxLabelDireccion.Size = New System.Drawing.Size(50, 13)
        Me.uxLabelDireccion.TabIndex = 6
        Me.uxLabelDireccion.Text = "Dirección"
        '
        'uxTextBoxDireccion
        '
        Me.uxTextBoxDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxDireccion.Location = New System.Drawing.Point(96, 114)
        Me.uxTextBoxDireccion.MaxLength = 100
        Me.uxTextBoxDireccion.Name = "uxTextBoxDireccion"
        Me.uxTextBoxDireccion.Size = New System.Drawing.Size(495, 21)
        Me.uxTextBoxDireccion.TabIndex = 7
        '
        'uxLabelProvincia
        '
        Me.uxLabelProvincia.AutoSize = True
        Me.uxLabelProvincia.Location = New System.Drawing.Point(15, 88)
        Me.uxLabelProvincia.Name = "uxLabelProvincia"
        Me.uxLabelProvincia.Size = New System.Drawing.Size(50, 13)
        Me.uxLabelProvincia.TabIndex = 4
        Me.uxLabelProvincia.Text = "Provincia"
        '
        'uxComboBoxProvincia
        '
        Me.uxComboBoxProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxProvincia.FormattingEnabled = True
        Me.uxComboBoxProvincia.Location = New System.Drawing.Point(96, 85)
        Me.uxComboBoxProvincia.Name = "uxComboBoxProvincia"
        Me.uxComboBoxProvincia.Size = New System.Drawing.Size(495, 21)
        Me.uxComboBoxProvincia.TabIndex = 5
        '
        'uxLabelTipoDelegacionInem
        '
        Me.uxLabelTipoDelegacionInem.AutoSize = True
        Me.uxLabelTipoDelegacionInem.Location = New System.Drawing.Point(15, 59)
        Me.uxLabelTipoDelegacionInem.Name = "uxLabelTipoDelegacionInem"
        Me.uxLabelTipoDelegacionInem.Size = New System.Drawing.Size(27, 13)
        Me.uxLabelTipoDelegacionInem.TabIndex = 2
        Me.uxLabelTipoDelegacionInem.Text = "Tipo"
        '
        'uxLabelNombre
        '
        Me.uxLabelNombre.AutoSize = True
        Me.uxLabelNombre.Location = New System.Drawing.Point(15, 30)
        Me.uxLabelNombre.Name = "uxLabelNombre"
        Me.uxLabelNombre.Size = New System.Drawing.Size(44, 13)
        Me.uxLabelNombre.TabIndex = 0
        Me.uxLabelNombre.Text = "Nombre"
        '
        'uxComboBoxTipoDelegacionInem
        '
        Me.uxComboBoxTipoDelegacionInem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxTipoDelegacionInem.FormattingEnabled = True
        Me.uxComboBoxTipoDelegacionInem.Location = New System.Drawing.Point(96, 56)
        Me.uxComboBoxTipoDelegacionInem.Name = "uxComboBoxTipoDelegacionInem"
        Me.uxComboBoxTipoDelegacionInem.Size = New System.Drawing.Size(495, 21)
        Me.uxComboBoxTipoDelegacionInem.TabIndex = 3
        '
        'uxTextBoxNombre
        '
        Me.uxTextBoxNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxNombre.Location = New System.Drawing.Point(96, 27)
        Me.uxTextBoxNombre.MaxLength = 100
        Me.uxTextBoxNombre.Name = "uxTextBoxNombre"
        Me.uxTextBoxNombre.Size = New System.Drawing.Size(495, 21)
        Me.uxTextBoxNombre.TabIndex = 1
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
        'DelegacionesInemModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(634, 448)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "DelegacionesInemModiForm"
        Me.NombreId = "@IdDelegacionInem"
        Me.NombreIdRegistro = "IdDelegacionInem"
        Me.ProcDelete = "up_cf_DelegacionesInem_Delete"
        Me.ProcInsert = "up_cf_DelegacionesInem_Insert"
        Me.ProcSelect = "up_cf_DelegacionesInem_Select"
        Me.ProcUpdate = "up_cf_DelegacionesInem_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Casa16"
        Me.Text = "Añadir / modificar delegaciones INEM"
        ToolTipRowTitle4.Control = Me.uxButtonGuardar
        ToolTipRowTitle4.Texto = "Guarda los cambios realizados."
        ToolTipRowSalir6.Control = Me.uxButtonSalir
        ToolTipRowSalir6.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRowTitle4)
        Me.ToolTipColeccion.Add(ToolTipRowSalir6)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxLabelTipoDelegacionInem As System.Windows.Forms.Label
    Friend WithEvents uxLabelNombre As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxTipoDelegacionInem As System.Windows.Forms.ComboBox
    Friend WithEvents uxTextBoxNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxLabelProvincia As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents uxLabelFax As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxFax As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelTelefono As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxTelefono As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelCodigoPostal As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxCodigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelPoblacion As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelDireccion As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxDireccion As System.Windows.Forms.TextBox

End Class
