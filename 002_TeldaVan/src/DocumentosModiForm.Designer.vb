<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentosModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxButtonGuardar = New System.Windows.Forms.Button
        Me.uxButtonSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxListBoxTipoDocumento = New System.Windows.Forms.ListBox
        Me.uxLabelTipoDocumento = New System.Windows.Forms.Label
        Me.uxComboBoxDirectorio = New System.Windows.Forms.ComboBox
        Me.uxLabelExtensionArchivo = New System.Windows.Forms.Label
        Me.uxTextBoxExtensionArchivo = New System.Windows.Forms.TextBox
        Me.uxLabelNombreArchivo = New System.Windows.Forms.Label
        Me.uxTextBoxNombreArchivo = New System.Windows.Forms.TextBox
        Me.uxLabelDescripcion = New System.Windows.Forms.Label
        Me.uxTextBoxDescripcion = New System.Windows.Forms.TextBox
        Me.uxLabelDirectorio = New System.Windows.Forms.Label
        Me.uxLabelNombre = New System.Windows.Forms.Label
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
        Me.uxButtonGuardar.Location = New System.Drawing.Point(654, 503)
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
        Me.uxButtonSalir.Location = New System.Drawing.Point(720, 503)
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
        Me.uxGroupBox.Controls.Add(Me.uxListBoxTipoDocumento)
        Me.uxGroupBox.Controls.Add(Me.uxLabelTipoDocumento)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxDirectorio)
        Me.uxGroupBox.Controls.Add(Me.uxLabelExtensionArchivo)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxExtensionArchivo)
        Me.uxGroupBox.Controls.Add(Me.uxLabelNombreArchivo)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxNombreArchivo)
        Me.uxGroupBox.Controls.Add(Me.uxLabelDescripcion)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxDescripcion)
        Me.uxGroupBox.Controls.Add(Me.uxLabelDirectorio)
        Me.uxGroupBox.Controls.Add(Me.uxLabelNombre)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxNombre)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(768, 485)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del documento"
        '
        'uxListBoxTipoDocumento
        '
        Me.uxListBoxTipoDocumento.FormattingEnabled = True
        Me.uxListBoxTipoDocumento.Location = New System.Drawing.Point(122, 169)
        Me.uxListBoxTipoDocumento.Name = "uxListBoxTipoDocumento"
        Me.uxListBoxTipoDocumento.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxListBoxTipoDocumento.Size = New System.Drawing.Size(299, 134)
        Me.uxListBoxTipoDocumento.TabIndex = 11
        '
        'uxLabelTipoDocumento
        '
        Me.uxLabelTipoDocumento.AutoSize = True
        Me.uxLabelTipoDocumento.Location = New System.Drawing.Point(8, 169)
        Me.uxLabelTipoDocumento.Name = "uxLabelTipoDocumento"
        Me.uxLabelTipoDocumento.Size = New System.Drawing.Size(98, 13)
        Me.uxLabelTipoDocumento.TabIndex = 10
        Me.uxLabelTipoDocumento.Text = "Tipo de documento"
        '
        'uxComboBoxDirectorio
        '
        Me.uxComboBoxDirectorio.FormattingEnabled = True
        Me.uxComboBoxDirectorio.Location = New System.Drawing.Point(122, 140)
        Me.uxComboBoxDirectorio.Name = "uxComboBoxDirectorio"
        Me.uxComboBoxDirectorio.Size = New System.Drawing.Size(631, 21)
        Me.uxComboBoxDirectorio.TabIndex = 9
        '
        'uxLabelExtensionArchivo
        '
        Me.uxLabelExtensionArchivo.AutoSize = True
        Me.uxLabelExtensionArchivo.Location = New System.Drawing.Point(8, 114)
        Me.uxLabelExtensionArchivo.Name = "uxLabelExtensionArchivo"
        Me.uxLabelExtensionArchivo.Size = New System.Drawing.Size(107, 13)
        Me.uxLabelExtensionArchivo.TabIndex = 6
        Me.uxLabelExtensionArchivo.Text = "Extensión de archivo"
        '
        'uxTextBoxExtensionArchivo
        '
        Me.uxTextBoxExtensionArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxExtensionArchivo.Location = New System.Drawing.Point(122, 111)
        Me.uxTextBoxExtensionArchivo.Name = "uxTextBoxExtensionArchivo"
        Me.uxTextBoxExtensionArchivo.Size = New System.Drawing.Size(631, 21)
        Me.uxTextBoxExtensionArchivo.TabIndex = 7
        '
        'uxLabelNombreArchivo
        '
        Me.uxLabelNombreArchivo.AutoSize = True
        Me.uxLabelNombreArchivo.Location = New System.Drawing.Point(8, 85)
        Me.uxLabelNombreArchivo.Name = "uxLabelNombreArchivo"
        Me.uxLabelNombreArchivo.Size = New System.Drawing.Size(97, 13)
        Me.uxLabelNombreArchivo.TabIndex = 4
        Me.uxLabelNombreArchivo.Text = "Nombre de archivo"
        '
        'uxTextBoxNombreArchivo
        '
        Me.uxTextBoxNombreArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxNombreArchivo.Location = New System.Drawing.Point(122, 82)
        Me.uxTextBoxNombreArchivo.Name = "uxTextBoxNombreArchivo"
        Me.uxTextBoxNombreArchivo.Size = New System.Drawing.Size(631, 21)
        Me.uxTextBoxNombreArchivo.TabIndex = 5
        '
        'uxLabelDescripcion
        '
        Me.uxLabelDescripcion.AutoSize = True
        Me.uxLabelDescripcion.Location = New System.Drawing.Point(8, 56)
        Me.uxLabelDescripcion.Name = "uxLabelDescripcion"
        Me.uxLabelDescripcion.Size = New System.Drawing.Size(61, 13)
        Me.uxLabelDescripcion.TabIndex = 2
        Me.uxLabelDescripcion.Text = "Descripción"
        '
        'uxTextBoxDescripcion
        '
        Me.uxTextBoxDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxDescripcion.Location = New System.Drawing.Point(122, 53)
        Me.uxTextBoxDescripcion.Name = "uxTextBoxDescripcion"
        Me.uxTextBoxDescripcion.Size = New System.Drawing.Size(631, 21)
        Me.uxTextBoxDescripcion.TabIndex = 3
        '
        'uxLabelDirectorio
        '
        Me.uxLabelDirectorio.AutoSize = True
        Me.uxLabelDirectorio.Location = New System.Drawing.Point(8, 143)
        Me.uxLabelDirectorio.Name = "uxLabelDirectorio"
        Me.uxLabelDirectorio.Size = New System.Drawing.Size(53, 13)
        Me.uxLabelDirectorio.TabIndex = 8
        Me.uxLabelDirectorio.Text = "Directorio"
        '
        'uxLabelNombre
        '
        Me.uxLabelNombre.AutoSize = True
        Me.uxLabelNombre.Location = New System.Drawing.Point(8, 27)
        Me.uxLabelNombre.Name = "uxLabelNombre"
        Me.uxLabelNombre.Size = New System.Drawing.Size(44, 13)
        Me.uxLabelNombre.TabIndex = 0
        Me.uxLabelNombre.Text = "Nombre"
        '
        'uxTextBoxNombre
        '
        Me.uxTextBoxNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxNombre.Location = New System.Drawing.Point(122, 24)
        Me.uxTextBoxNombre.Name = "uxTextBoxNombre"
        Me.uxTextBoxNombre.Size = New System.Drawing.Size(631, 21)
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
        'DocumentosModiForm
        '
        Me.AcceptButton = Me.uxButtonGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "DocumentosModiForm"
        Me.NombreId = "@IdDocumento"
        Me.NombreIdRegistro = "IdDocumento"
        Me.ProcDelete = "up_cf_Documentos_Delete"
        Me.ProcInsert = "up_cf_Documentos_Insert"
        Me.ProcSelect = "up_cf_Documentos_Select"
        Me.ProcUpdate = "up_cf_Documentos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Añadir / modificar documentos"
        ToolTipRow1.Control = Me.uxButtonGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxButtonSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxLabelNombre As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxLabelDirectorio As System.Windows.Forms.Label
    Friend WithEvents uxLabelNombreArchivo As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxNombreArchivo As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelDescripcion As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelExtensionArchivo As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxExtensionArchivo As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelTipoDocumento As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxDirectorio As System.Windows.Forms.ComboBox
    Friend WithEvents uxListBoxTipoDocumento As System.Windows.Forms.ListBox
End Class
