<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlataformasElearningInstanciasUsuariosModiForm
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
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxtxtRepetirContraseña = New Recursos.LabelText
        Me.uxtxtContraseña = New Recursos.LabelText
        Me.uxtxtUsuario = New Recursos.LabelText
        Me.uxcmbTipo = New Recursos.LabelCombo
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(200, 204)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(266, 204)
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
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxtxtRepetirContraseña)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseña)
        Me.uxgbx.Controls.Add(Me.uxtxtUsuario)
        Me.uxgbx.Controls.Add(Me.uxcmbTipo)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(320, 192)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del usuario"
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Enabled = False
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Defecto
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(35, 62)
        Me.uxtxtDescripcion.MargenPanelControles = -10
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = Nothing
        Me.uxtxtDescripcion.NombreParametro = Nothing
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtDescripcion.TabIndex = 1
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtRepetirContraseña
        '
        Me.uxtxtRepetirContraseña.AutoCubrir = False
        Me.uxtxtRepetirContraseña.AutoGuardar = False
        Me.uxtxtRepetirContraseña.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRepetirContraseña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRepetirContraseña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRepetirContraseña.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtRepetirContraseña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Defecto
        Me.uxtxtRepetirContraseña.Formato = Nothing
        Me.uxtxtRepetirContraseña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRepetirContraseña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRepetirContraseña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRepetirContraseña.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRepetirContraseña.Label.TabIndex = 0
        Me.uxtxtRepetirContraseña.Label.Text = "Repetir contraseña"
        Me.uxtxtRepetirContraseña.Location = New System.Drawing.Point(35, 134)
        Me.uxtxtRepetirContraseña.MargenPanelControles = -10
        Me.uxtxtRepetirContraseña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRepetirContraseña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRepetirContraseña.Name = "uxtxtRepetirContraseña"
        Me.uxtxtRepetirContraseña.NombreCampo = ""
        Me.uxtxtRepetirContraseña.NombreParametro = ""
        Me.uxtxtRepetirContraseña.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtRepetirContraseña.TabIndex = 4
        Me.uxtxtRepetirContraseña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRepetirContraseña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtContraseña
        '
        Me.uxtxtContraseña.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseña.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtContraseña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Defecto
        Me.uxtxtContraseña.Formato = Nothing
        Me.uxtxtContraseña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseña.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseña.Label.TabIndex = 0
        Me.uxtxtContraseña.Label.Text = "Contraseña"
        Me.uxtxtContraseña.Location = New System.Drawing.Point(35, 110)
        Me.uxtxtContraseña.MargenPanelControles = -10
        Me.uxtxtContraseña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseña.Name = "uxtxtContraseña"
        Me.uxtxtContraseña.NombreCampo = "Contraseña"
        Me.uxtxtContraseña.NombreParametro = "@Contraseña"
        Me.uxtxtContraseña.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtContraseña.TabIndex = 3
        Me.uxtxtContraseña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtUsuario
        '
        Me.uxtxtUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuario.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtUsuario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Defecto
        Me.uxtxtUsuario.Formato = Nothing
        Me.uxtxtUsuario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuario.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuario.Label.TabIndex = 0
        Me.uxtxtUsuario.Label.Text = "Usuario"
        Me.uxtxtUsuario.Location = New System.Drawing.Point(35, 86)
        Me.uxtxtUsuario.MargenPanelControles = -10
        Me.uxtxtUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuario.Name = "uxtxtUsuario"
        Me.uxtxtUsuario.NombreCampo = "Usuario"
        Me.uxtxtUsuario.NombreParametro = "@Usuario"
        Me.uxtxtUsuario.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtUsuario.TabIndex = 2
        Me.uxtxtUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.AutoCargarDatos = True
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Enabled = False
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Defecto
        Me.uxcmbTipo.FormularioLink = Nothing
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(35, 38)
        Me.uxcmbTipo.MargenPanelControles = -65
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = "Nombre"
        Me.uxcmbTipo.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Nada
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = Nothing
        Me.uxcmbTipo.NombreParametro = Nothing
        Me.uxcmbTipo.ProcSelect = "up_pe_TiposPropietarios_Select"
        Me.uxcmbTipo.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbTipo.TabIndex = 0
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
        'PlataformasElearningInstanciasUsuariosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(331, 262)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "PlataformasElearningInstanciasUsuariosModiForm"
        Me.NombreId = "@IdPlataformaElearningInstanciaAlumno"
        Me.NombreIdRegistro = "IdPlataformaElearningInstanciaAlumno"
        Me.ProcDelete = "up_pe_PlataformasElearningInstancias_Alumnos_Delete"
        Me.ProcInsert = "up_pe_PlataformasElearningInstancias_Alumnos_Insert"
        Me.ProcSelect = "up_pe_PlataformasElearningInstancias_Alumnos_Select"
        Me.ProcUpdate = "up_pe_PlataformasElearningInstancias_Alumnos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Libros16"
        Me.Text = "Añadir / modificar usuario de instancia de plataforma e-learning"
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
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxtxtUsuario As Recursos.LabelText
    Friend WithEvents uxtxtContraseña As Recursos.LabelText
    Friend WithEvents uxtxtRepetirContraseña As Recursos.LabelText
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
End Class
