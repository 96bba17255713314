<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactoComercialAsesoriaModiForm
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
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContactoComercialAsesoriaModiForm))
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow9 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxtxtObservacionesRecontacto = New System.Windows.Forms.TextBox
        Me.uxlblObservacionesRecontacto = New System.Windows.Forms.Label
        Me.uxlblFechaRecontacto = New System.Windows.Forms.Label
        Me.uxpckFechaRecontacto = New System.Windows.Forms.DateTimePicker
        Me.uxtxtObservaciones = New System.Windows.Forms.TextBox
        Me.uxlblObservaciones = New System.Windows.Forms.Label
        Me.uxlblNecesidadRecontacto = New System.Windows.Forms.Label
        Me.uxlblFecha = New System.Windows.Forms.Label
        Me.uxpckFecha = New System.Windows.Forms.DateTimePicker
        Me.uxlblTipo = New System.Windows.Forms.Label
        Me.uxlblPersona = New System.Windows.Forms.Label
        Me.uxcmbTipo = New System.Windows.Forms.ComboBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbPersona = New System.Windows.Forms.ComboBox
        Me.uxcmbRecontacto = New Recursos.ComboBoxI
        Me.uxlblAsesoria = New System.Windows.Forms.Label
        Me.uxcmbAsesoria = New System.Windows.Forms.ComboBox
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(652, 501)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(718, 501)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxlblAsesoria)
        Me.uxGroupBox.Controls.Add(Me.uxcmbAsesoria)
        Me.uxGroupBox.Controls.Add(Me.uxcmbRecontacto)
        Me.uxGroupBox.Controls.Add(Me.uxcmbPersona)
        Me.uxGroupBox.Controls.Add(Me.uxtxtObservacionesRecontacto)
        Me.uxGroupBox.Controls.Add(Me.uxlblObservacionesRecontacto)
        Me.uxGroupBox.Controls.Add(Me.uxlblFechaRecontacto)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaRecontacto)
        Me.uxGroupBox.Controls.Add(Me.uxtxtObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxlblObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxlblNecesidadRecontacto)
        Me.uxGroupBox.Controls.Add(Me.uxlblFecha)
        Me.uxGroupBox.Controls.Add(Me.uxpckFecha)
        Me.uxGroupBox.Controls.Add(Me.uxlblTipo)
        Me.uxGroupBox.Controls.Add(Me.uxlblPersona)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipo)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(766, 483)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del contacto de asesoría"
        '
        'uxtxtObservacionesRecontacto
        '
        Me.uxtxtObservacionesRecontacto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesRecontacto.Location = New System.Drawing.Point(124, 333)
        Me.uxtxtObservacionesRecontacto.Multiline = True
        Me.uxtxtObservacionesRecontacto.Name = "uxtxtObservacionesRecontacto"
        Me.uxtxtObservacionesRecontacto.Size = New System.Drawing.Size(616, 139)
        Me.uxtxtObservacionesRecontacto.TabIndex = 15
        '
        'uxlblObservacionesRecontacto
        '
        Me.uxlblObservacionesRecontacto.Location = New System.Drawing.Point(7, 336)
        Me.uxlblObservacionesRecontacto.Name = "uxlblObservacionesRecontacto"
        Me.uxlblObservacionesRecontacto.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservacionesRecontacto.TabIndex = 14
        Me.uxlblObservacionesRecontacto.Text = "Observaciones de recontacto"
        '
        'uxlblFechaRecontacto
        '
        Me.uxlblFechaRecontacto.AutoSize = True
        Me.uxlblFechaRecontacto.Location = New System.Drawing.Point(254, 299)
        Me.uxlblFechaRecontacto.Name = "uxlblFechaRecontacto"
        Me.uxlblFechaRecontacto.Size = New System.Drawing.Size(91, 13)
        Me.uxlblFechaRecontacto.TabIndex = 12
        Me.uxlblFechaRecontacto.Text = "Fecha recontacto"
        '
        'uxpckFechaRecontacto
        '
        Me.uxpckFechaRecontacto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaRecontacto.Location = New System.Drawing.Point(351, 295)
        Me.uxpckFechaRecontacto.Name = "uxpckFechaRecontacto"
        Me.uxpckFechaRecontacto.ShowCheckBox = True
        Me.uxpckFechaRecontacto.Size = New System.Drawing.Size(95, 21)
        Me.uxpckFechaRecontacto.TabIndex = 13
        Me.uxpckFechaRecontacto.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(124, 138)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(616, 139)
        Me.uxtxtObservaciones.TabIndex = 9
        '
        'uxlblObservaciones
        '
        Me.uxlblObservaciones.AutoSize = True
        Me.uxlblObservaciones.Location = New System.Drawing.Point(7, 141)
        Me.uxlblObservaciones.Name = "uxlblObservaciones"
        Me.uxlblObservaciones.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservaciones.TabIndex = 8
        Me.uxlblObservaciones.Text = "Observaciones"
        '
        'uxlblNecesidadRecontacto
        '
        Me.uxlblNecesidadRecontacto.AutoSize = True
        Me.uxlblNecesidadRecontacto.Location = New System.Drawing.Point(6, 299)
        Me.uxlblNecesidadRecontacto.Name = "uxlblNecesidadRecontacto"
        Me.uxlblNecesidadRecontacto.Size = New System.Drawing.Size(111, 13)
        Me.uxlblNecesidadRecontacto.TabIndex = 10
        Me.uxlblNecesidadRecontacto.Text = "Necesidad recontacto"
        '
        'uxlblFecha
        '
        Me.uxlblFecha.AutoSize = True
        Me.uxlblFecha.Location = New System.Drawing.Point(7, 55)
        Me.uxlblFecha.Name = "uxlblFecha"
        Me.uxlblFecha.Size = New System.Drawing.Size(36, 13)
        Me.uxlblFecha.TabIndex = 2
        Me.uxlblFecha.Text = "Fecha"
        '
        'uxpckFecha
        '
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Location = New System.Drawing.Point(124, 51)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFecha.TabIndex = 3
        Me.uxpckFecha.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblTipo
        '
        Me.uxlblTipo.AutoSize = True
        Me.uxlblTipo.Location = New System.Drawing.Point(7, 109)
        Me.uxlblTipo.Name = "uxlblTipo"
        Me.uxlblTipo.Size = New System.Drawing.Size(27, 13)
        Me.uxlblTipo.TabIndex = 6
        Me.uxlblTipo.Text = "Tipo"
        '
        'uxlblPersona
        '
        Me.uxlblPersona.AutoSize = True
        Me.uxlblPersona.Location = New System.Drawing.Point(7, 25)
        Me.uxlblPersona.Name = "uxlblPersona"
        Me.uxlblPersona.Size = New System.Drawing.Size(106, 13)
        Me.uxlblPersona.TabIndex = 0
        Me.uxlblPersona.Text = "Persona de contacto"
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipo.FormattingEnabled = True
        Me.uxcmbTipo.Location = New System.Drawing.Point(124, 106)
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.Size = New System.Drawing.Size(616, 21)
        Me.uxcmbTipo.TabIndex = 7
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(199, 198)
        '
        'uxcmbPersona
        '
        Me.uxcmbPersona.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPersona.FormattingEnabled = True
        Me.uxcmbPersona.Location = New System.Drawing.Point(124, 22)
        Me.uxcmbPersona.Name = "uxcmbPersona"
        Me.uxcmbPersona.Size = New System.Drawing.Size(616, 21)
        Me.uxcmbPersona.TabIndex = 1
        '
        'uxcmbRecontacto
        '
        CustomTableRow1.Nombre = "Sí"
        CustomTableRow1.Valor = 1
        CustomTableRow2.Nombre = "No"
        CustomTableRow2.Valor = 0
        Me.uxcmbRecontacto.CustomTable.Add(CustomTableRow1)
        Me.uxcmbRecontacto.CustomTable.Add(CustomTableRow2)
        Me.uxcmbRecontacto.DisplayMember = "Nombre"
        Me.uxcmbRecontacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbRecontacto.FormattingEnabled = True
        Me.uxcmbRecontacto.Location = New System.Drawing.Point(124, 296)
        Me.uxcmbRecontacto.Name = "uxcmbRecontacto"
        Me.uxcmbRecontacto.Size = New System.Drawing.Size(80, 21)
        Me.uxcmbRecontacto.TabIndex = 11
        Me.uxcmbRecontacto.UsarCustomTable = True
        Me.uxcmbRecontacto.ValueMember = "Valor"
        '
        'uxlblAsesoria
        '
        Me.uxlblAsesoria.AutoSize = True
        Me.uxlblAsesoria.Location = New System.Drawing.Point(7, 82)
        Me.uxlblAsesoria.Name = "uxlblAsesoria"
        Me.uxlblAsesoria.Size = New System.Drawing.Size(48, 13)
        Me.uxlblAsesoria.TabIndex = 4
        Me.uxlblAsesoria.Text = "Asesoría"
        '
        'uxcmbAsesoria
        '
        Me.uxcmbAsesoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbAsesoria.FormattingEnabled = True
        Me.uxcmbAsesoria.Location = New System.Drawing.Point(124, 79)
        Me.uxcmbAsesoria.Name = "uxcmbAsesoria"
        Me.uxcmbAsesoria.Size = New System.Drawing.Size(616, 21)
        Me.uxcmbAsesoria.TabIndex = 5
        '
        'ContactoComercialAsesoriaModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContactoComercialAsesoriaModiForm"
        Me.NombreId = "@IdEntidadContactoComercial"
        Me.NombreIdRegistro = "IdEntidadContactoComercial"
        Me.ProcDelete = "up_cf_Entidades_ContactosComerciales_Delete"
        Me.ProcInsert = "up_cf_Entidades_ContactosComerciales_Insert"
        Me.ProcSelect = "up_cf_Entidades_ContactosComerciales_Select"
        Me.ProcUpdate = "up_cf_Entidades_ContactosComerciales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Llamada16"
        Me.Text = "Añadir / modificar contacto de comercial"
        ToolTipRow8.Control = Me.uxbtnGuardar
        ToolTipRow8.Texto = "Guarda los cambios realizados."
        ToolTipRow9.Control = Me.uxbtnSalir
        ToolTipRow9.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow8)
        Me.ToolTipColeccion.Add(ToolTipRow9)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblFecha As System.Windows.Forms.Label
    Friend WithEvents uxpckFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblTipo As System.Windows.Forms.Label
    Friend WithEvents uxlblPersona As System.Windows.Forms.Label
    Friend WithEvents uxcmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxlblObservaciones As System.Windows.Forms.Label
    Friend WithEvents uxlblNecesidadRecontacto As System.Windows.Forms.Label
    Friend WithEvents uxtxtObservacionesRecontacto As System.Windows.Forms.TextBox
    Friend WithEvents uxlblObservacionesRecontacto As System.Windows.Forms.Label
    Friend WithEvents uxlblFechaRecontacto As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaRecontacto As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxtxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents uxcmbPersona As System.Windows.Forms.ComboBox
    Friend WithEvents uxcmbRecontacto As Recursos.ComboBoxI
    Friend WithEvents uxlblAsesoria As System.Windows.Forms.Label
    Friend WithEvents uxcmbAsesoria As System.Windows.Forms.ComboBox
End Class
