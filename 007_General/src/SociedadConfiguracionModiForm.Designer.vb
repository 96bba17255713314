<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SociedadConfiguracionModiForm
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
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxcmbDescripcion = New Recursos.LabelCombo()
        Me.uxtxtValor = New Recursos.LabelText()
        Me.uxcmbSociedad = New General.LabelComboSociedad()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.SuspendLayout()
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
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(511, 223)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(577, 223)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxcmbDescripcion
        '
        Me.uxcmbDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.uxcmbDescripcion.AutoCargarDatos = True
        Me.uxcmbDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbDescripcion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbDescripcion.Label.AutoSize = True
        Me.uxcmbDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbDescripcion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxcmbDescripcion.Label.TabIndex = 0
        Me.uxcmbDescripcion.Label.Text = "Descripción"
        Me.uxcmbDescripcion.Location = New System.Drawing.Point(27, 64)
        Me.uxcmbDescripcion.MargenPanelControles = -40
        Me.uxcmbDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbDescripcion.MiembroMostrar = "Descripcion"
        Me.uxcmbDescripcion.MiembroValor = "IdSociedadConfiguracion"
        Me.uxcmbDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbDescripcion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Lista
        Me.uxcmbDescripcion.Name = "uxcmbDescripcion"
        Me.uxcmbDescripcion.NombreCampo = "IdSociedadConfiguracion"
        Me.uxcmbDescripcion.NombreParametro = "@IdSociedadConfiguracion"
        Me.uxcmbDescripcion.ProcSelect = "up_SociedadesConfiguracion_Select_Disponibles"
        Me.uxcmbDescripcion.Size = New System.Drawing.Size(577, 24)
        Me.uxcmbDescripcion.TabIndex = 1
        '
        'uxtxtValor
        '
        Me.uxtxtValor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.uxtxtValor.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtValor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtValor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtValor.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtValor.Formato = Nothing
        Me.uxtxtValor.Label.AutoSize = True
        Me.uxtxtValor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtValor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtValor.Label.Name = "uxlblEtiqueta"
        Me.uxtxtValor.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxtxtValor.Label.TabIndex = 0
        Me.uxtxtValor.Label.Text = "Valor"
        Me.uxtxtValor.Location = New System.Drawing.Point(27, 88)
        Me.uxtxtValor.MargenPanelControles = -40
        Me.uxtxtValor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtValor.Multiline = False
        Me.uxtxtValor.Name = "uxtxtValor"
        Me.uxtxtValor.NombreCampo = "Valor"
        Me.uxtxtValor.NombreParametro = "@Valor"
        Me.uxtxtValor.Size = New System.Drawing.Size(577, 24)
        Me.uxtxtValor.TabIndex = 2
        Me.uxtxtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtValor.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.AutoCargarDatos = True
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(27, 40)
        Me.uxcmbSociedad.MargenPanelControles = -40
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = "RazonSocial"
        Me.uxcmbSociedad.MiembroValor = "IdSociedad"
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Lista
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = "up_Sociedades_Select"
        Me.uxcmbSociedad.Size = New System.Drawing.Size(577, 24)
        Me.uxcmbSociedad.TabIndex = 0
        Me.uxcmbSociedad.UsarComboEscribe = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Controls.Add(Me.uxtxtValor)
        Me.uxgbx.Controls.Add(Me.uxcmbDescripcion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(631, 213)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la configuración"
        '
        'SociedadConfiguracionModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(642, 281)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "SociedadConfiguracionModiForm"
        Me.NombreId = "@IdSociedadConfiguracionSociedad"
        Me.NombreIdRegistro = "IdSociedadConfiguracionSociedad"
        Me.ProcDelete = "up_SociedadesConfiguracion_Sociedades_Delete"
        Me.ProcInsert = "up_SociedadesConfiguracion_Sociedades_Insert"
        Me.ProcSelect = "up_SociedadesConfiguracion_Sociedades_Select"
        Me.ProcUpdate = "up_SociedadesConfiguracion_Sociedades_Update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Configurar16"
        Me.Text = "Añadir / modificar configuración"
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxtxtValor As Recursos.LabelText
    Friend WithEvents uxcmbDescripcion As Recursos.LabelCombo
End Class
