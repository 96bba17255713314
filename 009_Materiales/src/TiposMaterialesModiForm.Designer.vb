<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposMaterialesModiForm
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
        Me.components = New System.ComponentModel.Container()
        Dim GalvaraForm1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim GalvaraForm2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxGroupBox = New System.Windows.Forms.GroupBox()
        Me.uxtxtComentarios = New Recursos.LabelText()
        Me.uxtxtNombreTipo = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(504, 401)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(570, 401)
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
        Me.uxGroupBox.Controls.Add(Me.uxtxtComentarios)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNombreTipo)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(618, 383)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del tipo de material"
        '
        'uxtxtComentarios
        '
        Me.uxtxtComentarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtComentarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtComentarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtComentarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtComentarios.Estilo = Recursos.LabelBase.EstiloControl.Multi_linea
        Me.uxtxtComentarios.Formato = Nothing
        Me.uxtxtComentarios.Label.AutoSize = True
        Me.uxtxtComentarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtComentarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtComentarios.Label.Name = "uxlblFiltro"
        Me.uxtxtComentarios.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxtxtComentarios.Label.TabIndex = 0
        Me.uxtxtComentarios.Label.Text = "Comentarios"
        Me.uxtxtComentarios.Location = New System.Drawing.Point(12, 52)
        Me.uxtxtComentarios.MargenPanelControles = -60
        Me.uxtxtComentarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtComentarios.MaxLength = 500
        Me.uxtxtComentarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtComentarios.Multiline = True
        Me.uxtxtComentarios.Name = "uxtxtComentarios"
        Me.uxtxtComentarios.NombreCampo = "Comentarios"
        Me.uxtxtComentarios.NombreParametro = "@Comentarios"
        Me.uxtxtComentarios.Size = New System.Drawing.Size(582, 323)
        Me.uxtxtComentarios.TabIndex = 1
        Me.uxtxtComentarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtComentarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxtxtNombreTipo
        '
        Me.uxtxtNombreTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreTipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreTipo.Estilo = Recursos.LabelBase.EstiloControl.Monolinea_Width
        Me.uxtxtNombreTipo.Formato = Nothing
        Me.uxtxtNombreTipo.Label.AutoSize = True
        Me.uxtxtNombreTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreTipo.Label.Name = "uxlblFiltro"
        Me.uxtxtNombreTipo.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombreTipo.Label.TabIndex = 0
        Me.uxtxtNombreTipo.Label.Text = "Nombre"
        Me.uxtxtNombreTipo.Location = New System.Drawing.Point(12, 28)
        Me.uxtxtNombreTipo.MargenPanelControles = -40
        Me.uxtxtNombreTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreTipo.MaxLength = 50
        Me.uxtxtNombreTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreTipo.Multiline = False
        Me.uxtxtNombreTipo.Name = "uxtxtNombreTipo"
        Me.uxtxtNombreTipo.NombreCampo = "NombreTipo"
        Me.uxtxtNombreTipo.NombreParametro = "@NombreTipo"
        Me.uxtxtNombreTipo.Size = New System.Drawing.Size(582, 24)
        Me.uxtxtNombreTipo.TabIndex = 0
        Me.uxtxtNombreTipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreTipo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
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
        'TiposMaterialesModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(642, 466)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "TiposMaterialesModiForm"
        Me.NombreId = "@IdTipoMaterial"
        Me.NombreIdRegistro = "IdTipoMaterial"
        Me.ProcDelete = "up_fx_TiposMateriales_Delete"
        Me.ProcInsert = "up_fx_TiposMateriales_Insert"
        Me.ProcSelect = "up_fx_TiposMateriales_Select"
        Me.ProcUpdate = "up_fx_TiposMateriales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Stock16"
        Me.Text = "Añadir / modificar tipo material"
        GalvaraForm1.Control = Me.uxbtnGuardar
        GalvaraForm1.Texto = "Guarda los cambios realizados."
        GalvaraForm2.Control = Me.uxbtnSalir
        GalvaraForm2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(GalvaraForm1)
        Me.ToolTipColeccion.Add(GalvaraForm2)
        Me.uxGroupBox.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxtxtNombreTipo As Recursos.LabelText
    Friend WithEvents uxtxtComentarios As Recursos.LabelText
End Class
