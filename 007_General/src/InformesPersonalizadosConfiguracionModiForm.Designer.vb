<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesPersonalizadosConfiguracionModiForm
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
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxtxtContraseñaRepetir = New Recursos.LabelText()
        Me.uxtxtContraseña = New Recursos.LabelText()
        Me.uxtxtUsuario = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnProbar = New System.Windows.Forms.Button()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxbtnProbar)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseñaRepetir)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseña)
        Me.uxgbx.Controls.Add(Me.uxtxtUsuario)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(352, 202)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del login"
        '
        'uxtxtContraseñaRepetir
        '
        Me.uxtxtContraseñaRepetir.AutoGuardar = False
        Me.uxtxtContraseñaRepetir.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaRepetir.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaRepetir.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaRepetir.Estilo = Recursos.LabelBase.EstiloControl.SoloTexto
        Me.uxtxtContraseñaRepetir.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtContraseñaRepetir.Formato = Nothing
        '
        'uxtxtContraseñaRepetir.Label
        '
        Me.uxtxtContraseñaRepetir.Label.AutoSize = True
        Me.uxtxtContraseñaRepetir.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaRepetir.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseñaRepetir.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaRepetir.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaRepetir.Label.Size = New System.Drawing.Size(97, 13)
        Me.uxtxtContraseñaRepetir.Label.TabIndex = 0
        Me.uxtxtContraseñaRepetir.Label.Text = "Repetir contraseña"
        Me.uxtxtContraseñaRepetir.Location = New System.Drawing.Point(17, 121)
        Me.uxtxtContraseñaRepetir.MargenPanelControles = -30
        Me.uxtxtContraseñaRepetir.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaRepetir.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaRepetir.Name = "uxtxtContraseñaRepetir"
        Me.uxtxtContraseñaRepetir.NombreCampo = "Contraseña"
        Me.uxtxtContraseñaRepetir.NombreParametro = "@Contraseña"
        Me.uxtxtContraseñaRepetir.Size = New System.Drawing.Size(318, 43)
        Me.uxtxtContraseñaRepetir.TabIndex = 2
        Me.uxtxtContraseñaRepetir.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaRepetir.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtContraseña
        '
        Me.uxtxtContraseña.AutoCubrir = False
        Me.uxtxtContraseña.AutoGuardar = False
        Me.uxtxtContraseña.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseña.Estilo = Recursos.LabelBase.EstiloControl.SoloTexto
        Me.uxtxtContraseña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtContraseña.Formato = Nothing
        '
        'uxtxtContraseña.Label
        '
        Me.uxtxtContraseña.Label.AutoSize = True
        Me.uxtxtContraseña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseña.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseña.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtContraseña.Label.TabIndex = 0
        Me.uxtxtContraseña.Label.Text = "Contraseña"
        Me.uxtxtContraseña.Location = New System.Drawing.Point(17, 75)
        Me.uxtxtContraseña.MargenPanelControles = -30
        Me.uxtxtContraseña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseña.Name = "uxtxtContraseña"
        Me.uxtxtContraseña.NombreCampo = "Contraseña"
        Me.uxtxtContraseña.NombreParametro = "@Contraseña"
        Me.uxtxtContraseña.Size = New System.Drawing.Size(318, 41)
        Me.uxtxtContraseña.TabIndex = 1
        Me.uxtxtContraseña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtUsuario
        '
        Me.uxtxtUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuario.Estilo = Recursos.LabelBase.EstiloControl.SoloTexto
        Me.uxtxtUsuario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtUsuario.Formato = Nothing
        '
        'uxtxtUsuario.Label
        '
        Me.uxtxtUsuario.Label.AutoSize = True
        Me.uxtxtUsuario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuario.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuario.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxtxtUsuario.Label.TabIndex = 0
        Me.uxtxtUsuario.Label.Text = "Usuario"
        Me.uxtxtUsuario.Location = New System.Drawing.Point(17, 32)
        Me.uxtxtUsuario.MargenPanelControles = -30
        Me.uxtxtUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuario.Name = "uxtxtUsuario"
        Me.uxtxtUsuario.NombreCampo = "Usuario"
        Me.uxtxtUsuario.NombreParametro = "@Usuario"
        Me.uxtxtUsuario.Size = New System.Drawing.Size(318, 42)
        Me.uxtxtUsuario.TabIndex = 0
        Me.uxtxtUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        'uxbtnProbar
        '
        Me.uxbtnProbar.Location = New System.Drawing.Point(230, 167)
        Me.uxbtnProbar.Name = "uxbtnProbar"
        Me.uxbtnProbar.Size = New System.Drawing.Size(105, 23)
        Me.uxbtnProbar.TabIndex = 3
        Me.uxbtnProbar.Tag = "DbInterrogacion16"
        Me.uxbtnProbar.Text = "Probar"
        Me.uxbtnProbar.UseVisualStyleBackColor = True
        '
        'InformesPersonalizadosConfiguracionModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(363, 236)
        Me.Controls.Add(Me.uxgbx)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 250)
        Me.Name = "InformesPersonalizadosConfiguracionModiForm"
        Me.NombreId = "@IdConexionPersonalizada"
        Me.NombreIdRegistro = "IdConexionPersonalizada"
        Me.OcultarOpciones = True
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_in_ConexionesPersonalizadas_Select"
        Me.ProcUpdate = "up_in_ConexionesPersonalizadas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Configurar16"
        Me.Text = "Añadir / modificar login"
        ToolTipRow1.Control = Nothing
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Nothing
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
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtUsuario As Recursos.LabelText
    Friend WithEvents uxtxtContraseñaRepetir As Recursos.LabelText
    Friend WithEvents uxtxtContraseña As Recursos.LabelText
    Friend WithEvents uxbtnProbar As System.Windows.Forms.Button

End Class
