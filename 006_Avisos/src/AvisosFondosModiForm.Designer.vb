<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosFondosModiForm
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
        Me.components = New System.ComponentModel.Container()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxbtnAmpliarPie = New Recursos.BotonAmpliarTexto()
        Me.uxtxtPie = New Recursos.LabelText()
        Me.uxbtnAmpliarCabecera = New Recursos.BotonAmpliarTexto()
        Me.uxtxtCabecera = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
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
        Me.uxgbx.Controls.Add(Me.uxbtnAmpliarPie)
        Me.uxgbx.Controls.Add(Me.uxbtnAmpliarCabecera)
        Me.uxgbx.Controls.Add(Me.uxtxtPie)
        Me.uxgbx.Controls.Add(Me.uxtxtCabecera)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 666)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la plantilla"
        '
        'uxbtnAmpliarPie
        '
        Me.uxbtnAmpliarPie.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarPie.ControlAsociado = Me.uxtxtPie
        Me.uxbtnAmpliarPie.Location = New System.Drawing.Point(977, 351)
        Me.uxbtnAmpliarPie.Name = "uxbtnAmpliarPie"
        Me.uxbtnAmpliarPie.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarPie.TabIndex = 4
        Me.uxbtnAmpliarPie.Texto = Nothing
        Me.uxbtnAmpliarPie.Titulo = Nothing
        Me.uxbtnAmpliarPie.UseVisualStyleBackColor = True
        '
        'uxtxtPie
        '
        Me.uxtxtPie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPie.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPie.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPie.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPie.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtPie.Formato = Nothing
        Me.uxtxtPie.Label.AutoSize = True
        Me.uxtxtPie.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPie.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPie.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPie.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPie.Label.Size = New System.Drawing.Size(22, 13)
        Me.uxtxtPie.Label.TabIndex = 0
        Me.uxtxtPie.Label.Text = "Pie"
        Me.uxtxtPie.Location = New System.Drawing.Point(15, 351)
        Me.uxtxtPie.MargenPanelControles = -50
        Me.uxtxtPie.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPie.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPie.Multiline = True
        Me.uxtxtPie.Name = "uxtxtPie"
        Me.uxtxtPie.NombreCampo = "Pie"
        Me.uxtxtPie.NombreParametro = "@Pie"
        Me.uxtxtPie.Size = New System.Drawing.Size(959, 298)
        Me.uxtxtPie.TabIndex = 3
        Me.uxtxtPie.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPie.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxbtnAmpliarCabecera
        '
        Me.uxbtnAmpliarCabecera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarCabecera.ControlAsociado = Me.uxtxtCabecera
        Me.uxbtnAmpliarCabecera.Location = New System.Drawing.Point(977, 53)
        Me.uxbtnAmpliarCabecera.Name = "uxbtnAmpliarCabecera"
        Me.uxbtnAmpliarCabecera.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarCabecera.TabIndex = 2
        Me.uxbtnAmpliarCabecera.Texto = Nothing
        Me.uxbtnAmpliarCabecera.Titulo = Nothing
        Me.uxbtnAmpliarCabecera.UseVisualStyleBackColor = True
        '
        'uxtxtCabecera
        '
        Me.uxtxtCabecera.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCabecera.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCabecera.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCabecera.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCabecera.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCabecera.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtCabecera.Formato = Nothing
        Me.uxtxtCabecera.Label.AutoSize = True
        Me.uxtxtCabecera.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCabecera.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCabecera.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCabecera.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCabecera.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtCabecera.Label.TabIndex = 0
        Me.uxtxtCabecera.Label.Text = "Cabecera"
        Me.uxtxtCabecera.Location = New System.Drawing.Point(15, 53)
        Me.uxtxtCabecera.MargenPanelControles = -50
        Me.uxtxtCabecera.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCabecera.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCabecera.Multiline = True
        Me.uxtxtCabecera.Name = "uxtxtCabecera"
        Me.uxtxtCabecera.NombreCampo = "Cabecera"
        Me.uxtxtCabecera.NombreParametro = "@Cabecera"
        Me.uxtxtCabecera.Size = New System.Drawing.Size(959, 298)
        Me.uxtxtCabecera.TabIndex = 1
        Me.uxtxtCabecera.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCabecera.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Normal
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
        Me.uxtxtNombre.MaxLength = 100
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(959, 24)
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'AvisosFondosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 520)
        Me.Name = "AvisosFondosModiForm"
        Me.NombreId = "@IdFondo"
        Me.NombreIdRegistro = "IdFondo"
        Me.ProcDelete = "up_av_Fondos_Delete"
        Me.ProcInsert = "up_av_Fondos_Insert"
        Me.ProcSelect = "up_av_Fondos_Select"
        Me.ProcUpdate = "up_av_Fondos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Fondo16"
        Me.Text = "Añadir / modificar plantilla"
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
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtCabecera As Recursos.LabelText
    Friend WithEvents uxtxtPie As Recursos.LabelText
    Friend WithEvents uxbtnAmpliarCabecera As Recursos.BotonAmpliarTexto
    Friend WithEvents uxbtnAmpliarPie As Recursos.BotonAmpliarTexto
End Class
