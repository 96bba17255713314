<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposMaterialesModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxtxtComentarios = New Recursos.LabelText
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(511, 401)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(577, 401)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxtxtComentarios)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(631, 429)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del tipo de material"
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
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
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "NombreTipo"
        Me.uxtxtNombre.NombreParametro = "@NombreTipo"
        Me.uxtxtNombre.Size = New System.Drawing.Size(598, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_Validacion
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxtxtComentarios
        '
        Me.uxtxtComentarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtComentarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtComentarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtComentarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtComentarios.Estilo = Recursos.LabelBase.EstiloControl.TextoMultilinea
        Me.uxtxtComentarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtComentarios.Formato = Nothing
        Me.uxtxtComentarios.Label.AutoSize = True
        Me.uxtxtComentarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtComentarios.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtComentarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtComentarios.Label.Name = "uxlblFiltro"
        Me.uxtxtComentarios.Label.Size = New System.Drawing.Size(65, 13)
        Me.uxtxtComentarios.Label.TabIndex = 0
        Me.uxtxtComentarios.Label.Text = "Comentarios"
        Me.uxtxtComentarios.Location = New System.Drawing.Point(15, 52)
        Me.uxtxtComentarios.MargenPanelControles = -60
        Me.uxtxtComentarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtComentarios.MaxLength = 500
        Me.uxtxtComentarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtComentarios.Multiline = True
        Me.uxtxtComentarios.Name = "uxtxtComentarios"
        Me.uxtxtComentarios.NombreCampo = "Comentarios"
        Me.uxtxtComentarios.NombreParametro = "@Comentarios"
        Me.uxtxtComentarios.Size = New System.Drawing.Size(598, 364)
        Me.uxtxtComentarios.TabIndex = 2
        Me.uxtxtComentarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtComentarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_Validacion
        '
        'TiposMaterialesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(642, 466)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "TiposMaterialesModiForm"
        Me.NombreId = "@IdTipoMaterial"
        Me.NombreIdRegistro = "IdTipoMaterial"
        Me.ProcDelete = "up_TiposMateriales_Delete"
        Me.ProcInsert = "up_TiposMateriales_Insert"
        Me.ProcSelect = "up_TiposMateriales_Select"
        Me.ProcUpdate = "up_TiposMateriales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Stock16"
        Me.Text = "Añadir / modificar tipo material"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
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
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtComentarios As Recursos.LabelText

End Class
