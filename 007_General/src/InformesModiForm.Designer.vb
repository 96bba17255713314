<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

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
        Dim uxttpBotonGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxttpBotonSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxnudVersion = New Recursos.LabelNumeric
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxSeleccionarArchivo = New System.Windows.Forms.Button
        Me.uxpckFechaActualizacion = New Recursos.LabelDate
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(326, 250)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(392, 250)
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
        Me.uxgbx.Controls.Add(Me.uxnudVersion)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxSeleccionarArchivo)
        Me.uxgbx.Controls.Add(Me.uxpckFechaActualizacion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(446, 238)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del informe"
        '
        'uxnudVersion
        '
        Me.uxnudVersion.AutoGuardar = False
        Me.uxnudVersion.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVersion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudVersion.DecimalPlaces = 0
        Me.uxnudVersion.Estilo = Recursos.LabelBase.EstiloControl.LabelTextBox
        Me.uxnudVersion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudVersion.Label.AutoSize = True
        Me.uxnudVersion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVersion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudVersion.Label.Name = "uxlblEtiqueta"
        Me.uxnudVersion.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxnudVersion.Label.TabIndex = 0
        Me.uxnudVersion.Label.Text = "Versión"
        Me.uxnudVersion.Location = New System.Drawing.Point(13, 98)
        Me.uxnudVersion.MargenPanelControles = 5
        Me.uxnudVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudVersion.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxnudVersion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudVersion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudVersion.Name = "uxnudVersion"
        Me.uxnudVersion.NombreCampo = "Version"
        Me.uxnudVersion.NombreParametro = "@Version"
        Me.uxnudVersion.Size = New System.Drawing.Size(212, 24)
        Me.uxnudVersion.TabIndex = 4
        Me.uxnudVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudVersion.ThousandsSeparator = False
        Me.uxnudVersion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.AutoGuardar = False
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.LabelTextBox
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(13, 50)
        Me.uxtxtDescripcion.MargenPanelControles = 5
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = False
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(395, 24)
        Me.uxtxtDescripcion.TabIndex = 2
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxSeleccionarArchivo
        '
        Me.uxSeleccionarArchivo.Location = New System.Drawing.Point(409, 26)
        Me.uxSeleccionarArchivo.Name = "uxSeleccionarArchivo"
        Me.uxSeleccionarArchivo.Size = New System.Drawing.Size(27, 23)
        Me.uxSeleccionarArchivo.TabIndex = 1
        Me.uxSeleccionarArchivo.Text = "..."
        Me.uxSeleccionarArchivo.UseVisualStyleBackColor = True
        '
        'uxpckFechaActualizacion
        '
        Me.uxpckFechaActualizacion.AutoGuardar = False
        Me.uxpckFechaActualizacion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaActualizacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaActualizacion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Fecha
        Me.uxpckFechaActualizacion.Estilo = Recursos.LabelBase.EstiloControl.LabelTextBox
        Me.uxpckFechaActualizacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaActualizacion.Label.AutoSize = True
        Me.uxpckFechaActualizacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaActualizacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaActualizacion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaActualizacion.Label.Size = New System.Drawing.Size(115, 13)
        Me.uxpckFechaActualizacion.Label.TabIndex = 0
        Me.uxpckFechaActualizacion.Label.Text = "Fecha de actualización"
        Me.uxpckFechaActualizacion.Location = New System.Drawing.Point(13, 74)
        Me.uxpckFechaActualizacion.MargenPanelControles = 5
        Me.uxpckFechaActualizacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaActualizacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaActualizacion.Name = "uxpckFechaActualizacion"
        Me.uxpckFechaActualizacion.NombreCampo = "FechaActualizacion"
        Me.uxpckFechaActualizacion.NombreParametro = "@FechaActualizacion"
        Me.uxpckFechaActualizacion.Size = New System.Drawing.Size(212, 24)
        Me.uxpckFechaActualizacion.TabIndex = 3
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.AutoGuardar = False
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Enabled = False
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.LabelTextBox
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(13, 26)
        Me.uxtxtNombre.MargenPanelControles = 5
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Multiline = False
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(395, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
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
        'InformesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(457, 308)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "InformesModiForm"
        Me.NombreId = "@IdInforme"
        Me.NombreIdRegistro = "IdInforme"
        Me.ProcDelete = "up_in_Informes_Delete"
        Me.ProcInsert = "up_in_Informes_Insert"
        Me.ProcSelect = "up_in_Informes_Select_SinBinarios"
        Me.ProcUpdate = "up_in_Informes_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Añadir / modificar informe"
        uxttpBotonGuardar.Control = Me.uxbtnGuardar
        uxttpBotonGuardar.Texto = "Guarda los cambios realizados."
        uxttpBotonSalir.Control = Me.uxbtnSalir
        uxttpBotonSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxttpBotonGuardar)
        Me.ToolTipColeccion.Add(uxttpBotonSalir)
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
    Friend WithEvents uxpckFechaActualizacion As Recursos.LabelDate
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxSeleccionarArchivo As System.Windows.Forms.Button
    Friend WithEvents uxnudVersion As Recursos.LabelNumeric
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
End Class
