<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlumnosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxtxtObservaciones = New System.Windows.Forms.TextBox
        Me.uxlblObservaciones = New System.Windows.Forms.Label
        Me.uxcmbSexo = New System.Windows.Forms.ComboBox
        Me.uxlblSexo = New System.Windows.Forms.Label
        Me.uxpckFechaNacimiento = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaNacimiento = New System.Windows.Forms.Label
        Me.uxtxtNuss = New System.Windows.Forms.TextBox
        Me.uxlblNuss = New System.Windows.Forms.Label
        Me.uxtxtDocumentoIdentificacion = New System.Windows.Forms.TextBox
        Me.uxlblDocumentoIdentificacion = New System.Windows.Forms.Label
        Me.uxcmbTipoDocumentoIdentificacion = New System.Windows.Forms.ComboBox
        Me.uxlblTipoDocumentoIdentificacion = New System.Windows.Forms.Label
        Me.uxlblSegundoApellido = New System.Windows.Forms.Label
        Me.uxtxtSegundoApellido = New System.Windows.Forms.TextBox
        Me.uxlblPrimerApellido = New System.Windows.Forms.Label
        Me.uxtxtPrimerApellido = New System.Windows.Forms.TextBox
        Me.uxlblNombre = New System.Windows.Forms.Label
        Me.uxtxtNombre = New System.Windows.Forms.TextBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(654, 503)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(720, 503)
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
        Me.uxGroupBox.Controls.Add(Me.uxtxtObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxlblObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxcmbSexo)
        Me.uxGroupBox.Controls.Add(Me.uxlblSexo)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaNacimiento)
        Me.uxGroupBox.Controls.Add(Me.uxlblFechaNacimiento)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNuss)
        Me.uxGroupBox.Controls.Add(Me.uxlblNuss)
        Me.uxGroupBox.Controls.Add(Me.uxtxtDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblTipoDocumentoIdentificacion)
        Me.uxGroupBox.Controls.Add(Me.uxlblSegundoApellido)
        Me.uxGroupBox.Controls.Add(Me.uxtxtSegundoApellido)
        Me.uxGroupBox.Controls.Add(Me.uxlblPrimerApellido)
        Me.uxGroupBox.Controls.Add(Me.uxtxtPrimerApellido)
        Me.uxGroupBox.Controls.Add(Me.uxlblNombre)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNombre)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(768, 485)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del alumno"
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.AcceptsReturn = True
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(214, 260)
        Me.uxtxtObservaciones.MaxLength = 2000
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(536, 202)
        Me.uxtxtObservaciones.TabIndex = 17
        '
        'uxlblObservaciones
        '
        Me.uxlblObservaciones.AutoSize = True
        Me.uxlblObservaciones.Location = New System.Drawing.Point(7, 260)
        Me.uxlblObservaciones.Name = "uxlblObservaciones"
        Me.uxlblObservaciones.Size = New System.Drawing.Size(78, 13)
        Me.uxlblObservaciones.TabIndex = 16
        Me.uxlblObservaciones.Text = "Observaciones"
        '
        'uxcmbSexo
        '
        Me.uxcmbSexo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uxcmbSexo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uxcmbSexo.FormattingEnabled = True
        Me.uxcmbSexo.Location = New System.Drawing.Point(214, 144)
        Me.uxcmbSexo.Name = "uxcmbSexo"
        Me.uxcmbSexo.Size = New System.Drawing.Size(128, 21)
        Me.uxcmbSexo.TabIndex = 9
        '
        'uxlblSexo
        '
        Me.uxlblSexo.AutoSize = True
        Me.uxlblSexo.Location = New System.Drawing.Point(7, 147)
        Me.uxlblSexo.Name = "uxlblSexo"
        Me.uxlblSexo.Size = New System.Drawing.Size(31, 13)
        Me.uxlblSexo.TabIndex = 8
        Me.uxlblSexo.Text = "Sexo"
        '
        'uxpckFechaNacimiento
        '
        Me.uxpckFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaNacimiento.Location = New System.Drawing.Point(214, 231)
        Me.uxpckFechaNacimiento.Name = "uxpckFechaNacimiento"
        Me.uxpckFechaNacimiento.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaNacimiento.TabIndex = 15
        '
        'uxlblFechaNacimiento
        '
        Me.uxlblFechaNacimiento.AutoSize = True
        Me.uxlblFechaNacimiento.Location = New System.Drawing.Point(7, 235)
        Me.uxlblFechaNacimiento.Name = "uxlblFechaNacimiento"
        Me.uxlblFechaNacimiento.Size = New System.Drawing.Size(105, 13)
        Me.uxlblFechaNacimiento.TabIndex = 14
        Me.uxlblFechaNacimiento.Text = "Fecha de nacimiento"
        '
        'uxtxtNuss
        '
        Me.uxtxtNuss.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNuss.Location = New System.Drawing.Point(214, 202)
        Me.uxtxtNuss.MaxLength = 20
        Me.uxtxtNuss.Name = "uxtxtNuss"
        Me.uxtxtNuss.Size = New System.Drawing.Size(536, 21)
        Me.uxtxtNuss.TabIndex = 13
        '
        'uxlblNuss
        '
        Me.uxlblNuss.AutoSize = True
        Me.uxlblNuss.Location = New System.Drawing.Point(7, 205)
        Me.uxlblNuss.Name = "uxlblNuss"
        Me.uxlblNuss.Size = New System.Drawing.Size(33, 13)
        Me.uxlblNuss.TabIndex = 12
        Me.uxlblNuss.Text = "NUSS"
        '
        'uxtxtDocumentoIdentificacion
        '
        Me.uxtxtDocumentoIdentificacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDocumentoIdentificacion.Location = New System.Drawing.Point(214, 173)
        Me.uxtxtDocumentoIdentificacion.MaxLength = 20
        Me.uxtxtDocumentoIdentificacion.Name = "uxtxtDocumentoIdentificacion"
        Me.uxtxtDocumentoIdentificacion.Size = New System.Drawing.Size(536, 21)
        Me.uxtxtDocumentoIdentificacion.TabIndex = 11
        '
        'uxlblDocumentoIdentificacion
        '
        Me.uxlblDocumentoIdentificacion.AutoSize = True
        Me.uxlblDocumentoIdentificacion.Location = New System.Drawing.Point(7, 176)
        Me.uxlblDocumentoIdentificacion.Name = "uxlblDocumentoIdentificacion"
        Me.uxlblDocumentoIdentificacion.Size = New System.Drawing.Size(141, 13)
        Me.uxlblDocumentoIdentificacion.TabIndex = 10
        Me.uxlblDocumentoIdentificacion.Text = "Documento de identificación"
        '
        'uxcmbTipoDocumentoIdentificacion
        '
        Me.uxcmbTipoDocumentoIdentificacion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uxcmbTipoDocumentoIdentificacion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uxcmbTipoDocumentoIdentificacion.FormattingEnabled = True
        Me.uxcmbTipoDocumentoIdentificacion.Location = New System.Drawing.Point(214, 115)
        Me.uxcmbTipoDocumentoIdentificacion.Name = "uxcmbTipoDocumentoIdentificacion"
        Me.uxcmbTipoDocumentoIdentificacion.Size = New System.Drawing.Size(128, 21)
        Me.uxcmbTipoDocumentoIdentificacion.TabIndex = 7
        '
        'uxlblTipoDocumentoIdentificacion
        '
        Me.uxlblTipoDocumentoIdentificacion.Location = New System.Drawing.Point(7, 118)
        Me.uxlblTipoDocumentoIdentificacion.Name = "uxlblTipoDocumentoIdentificacion"
        Me.uxlblTipoDocumentoIdentificacion.Size = New System.Drawing.Size(193, 18)
        Me.uxlblTipoDocumentoIdentificacion.TabIndex = 6
        Me.uxlblTipoDocumentoIdentificacion.Text = "Tipo de documento de identificación"
        '
        'uxlblSegundoApellido
        '
        Me.uxlblSegundoApellido.AutoSize = True
        Me.uxlblSegundoApellido.Location = New System.Drawing.Point(7, 89)
        Me.uxlblSegundoApellido.Name = "uxlblSegundoApellido"
        Me.uxlblSegundoApellido.Size = New System.Drawing.Size(88, 13)
        Me.uxlblSegundoApellido.TabIndex = 4
        Me.uxlblSegundoApellido.Text = "Segundo apellido"
        '
        'uxtxtSegundoApellido
        '
        Me.uxtxtSegundoApellido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtSegundoApellido.Location = New System.Drawing.Point(214, 86)
        Me.uxtxtSegundoApellido.MaxLength = 100
        Me.uxtxtSegundoApellido.Name = "uxtxtSegundoApellido"
        Me.uxtxtSegundoApellido.Size = New System.Drawing.Size(536, 21)
        Me.uxtxtSegundoApellido.TabIndex = 5
        '
        'uxlblPrimerApellido
        '
        Me.uxlblPrimerApellido.AutoSize = True
        Me.uxlblPrimerApellido.Location = New System.Drawing.Point(7, 60)
        Me.uxlblPrimerApellido.Name = "uxlblPrimerApellido"
        Me.uxlblPrimerApellido.Size = New System.Drawing.Size(76, 13)
        Me.uxlblPrimerApellido.TabIndex = 2
        Me.uxlblPrimerApellido.Text = "Primer apellido"
        '
        'uxtxtPrimerApellido
        '
        Me.uxtxtPrimerApellido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPrimerApellido.Location = New System.Drawing.Point(214, 57)
        Me.uxtxtPrimerApellido.MaxLength = 100
        Me.uxtxtPrimerApellido.Name = "uxtxtPrimerApellido"
        Me.uxtxtPrimerApellido.Size = New System.Drawing.Size(536, 21)
        Me.uxtxtPrimerApellido.TabIndex = 3
        '
        'uxlblNombre
        '
        Me.uxlblNombre.AutoSize = True
        Me.uxlblNombre.Location = New System.Drawing.Point(7, 31)
        Me.uxlblNombre.Name = "uxlblNombre"
        Me.uxlblNombre.Size = New System.Drawing.Size(44, 13)
        Me.uxlblNombre.TabIndex = 0
        Me.uxlblNombre.Text = "Nombre"
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.Location = New System.Drawing.Point(214, 28)
        Me.uxtxtNombre.MaxLength = 100
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(536, 21)
        Me.uxtxtNombre.TabIndex = 1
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
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'AlumnosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AlumnosModiForm"
        Me.NombreId = "@IdAlumno"
        Me.NombreIdRegistro = "IdAlumno"
        Me.ProcDelete = "up_cf_Alumnos_Delete"
        Me.ProcInsert = "up_cf_Alumnos_Insert"
        Me.ProcSelect = "up_cf_Alumnos_Select"
        Me.ProcUpdate = "up_cf_Alumnos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Grupos16"
        Me.Text = "Añadir / modificar alumnos"
        ToolTipRow4.Control = Me.uxbtnGuardar
        ToolTipRow4.Texto = "Guarda los cambios realizados."
        ToolTipRow5.Control = Me.uxbtnSalir
        ToolTipRow5.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblNombre As System.Windows.Forms.Label
    Friend WithEvents uxtxtNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxlblTipoDocumentoIdentificacion As System.Windows.Forms.Label
    Friend WithEvents uxlblSegundoApellido As System.Windows.Forms.Label
    Friend WithEvents uxtxtSegundoApellido As System.Windows.Forms.TextBox
    Friend WithEvents uxlblPrimerApellido As System.Windows.Forms.Label
    Friend WithEvents uxtxtPrimerApellido As System.Windows.Forms.TextBox
    Friend WithEvents uxlblFechaNacimiento As System.Windows.Forms.Label
    Friend WithEvents uxtxtNuss As System.Windows.Forms.TextBox
    Friend WithEvents uxlblNuss As System.Windows.Forms.Label
    Friend WithEvents uxtxtDocumentoIdentificacion As System.Windows.Forms.TextBox
    Friend WithEvents uxlblDocumentoIdentificacion As System.Windows.Forms.Label
    Friend WithEvents uxcmbTipoDocumentoIdentificacion As System.Windows.Forms.ComboBox
    Friend WithEvents uxpckFechaNacimiento As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxcmbSexo As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblSexo As System.Windows.Forms.Label
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxtxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents uxlblObservaciones As System.Windows.Forms.Label
End Class
