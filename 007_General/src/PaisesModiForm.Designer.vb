<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaisesModiForm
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
        Dim uxtltiGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxtltiSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxtxtISO2 = New Recursos.LabelText
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.uxtxtCodigo = New Recursos.LabelText
        Me.uxtxtISO3 = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbVigente = New Recursos.LabelCombo
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(354, 302)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(420, 302)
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
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbVigente)
        Me.uxgbx.Controls.Add(Me.uxtxtISO2)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Controls.Add(Me.uxtxtISO3)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(474, 329)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del país"
        '
        'uxtxtISO2
        '
        Me.uxtxtISO2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtISO2.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtISO2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtISO2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtISO2.Estilo = Recursos.LabelBase.EstiloControl.EstiloExtendido
        Me.uxtxtISO2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EstiloTradicional
        Me.uxtxtISO2.Formato = Nothing
        Me.uxtxtISO2.Label.AutoSize = True
        Me.uxtxtISO2.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtISO2.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtISO2.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtISO2.Label.Name = "uxlblEtiqueta"
        Me.uxtxtISO2.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxtxtISO2.Label.TabIndex = 0
        Me.uxtxtISO2.Label.Text = "ISO2"
        Me.uxtxtISO2.Location = New System.Drawing.Point(19, 105)
        Me.uxtxtISO2.MargenPanelControles = 0
        Me.uxtxtISO2.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtISO2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtISO2.Name = "uxtxtISO2"
        Me.uxtxtISO2.NombreCampo = "ISO2"
        Me.uxtxtISO2.NombreParametro = "@ISO2"
        Me.uxtxtISO2.Size = New System.Drawing.Size(435, 44)
        Me.uxtxtISO2.TabIndex = 2
        Me.uxtxtISO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtISO2.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.EstiloExtendido
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EstiloTradicional
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(19, 193)
        Me.uxtxtObservaciones.MargenPanelControles = 0
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(435, 133)
        Me.uxtxtObservaciones.TabIndex = 4
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.EstiloExtendido
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EstiloTradicional
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(19, 61)
        Me.uxtxtCodigo.MargenPanelControles = 0
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(341, 44)
        Me.uxtxtCodigo.TabIndex = 1
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtISO3
        '
        Me.uxtxtISO3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtISO3.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtISO3.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtISO3.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtISO3.Estilo = Recursos.LabelBase.EstiloControl.EstiloExtendido
        Me.uxtxtISO3.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EstiloTradicional
        Me.uxtxtISO3.Formato = Nothing
        Me.uxtxtISO3.Label.AutoSize = True
        Me.uxtxtISO3.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtISO3.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtISO3.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtISO3.Label.Name = "uxlblEtiqueta"
        Me.uxtxtISO3.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxtxtISO3.Label.TabIndex = 0
        Me.uxtxtISO3.Label.Text = "ISO3"
        Me.uxtxtISO3.Location = New System.Drawing.Point(19, 149)
        Me.uxtxtISO3.MargenPanelControles = 0
        Me.uxtxtISO3.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtISO3.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtISO3.Name = "uxtxtISO3"
        Me.uxtxtISO3.NombreCampo = "ISO3"
        Me.uxtxtISO3.NombreParametro = "@ISO3"
        Me.uxtxtISO3.Size = New System.Drawing.Size(435, 44)
        Me.uxtxtISO3.TabIndex = 3
        Me.uxtxtISO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtISO3.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.EstiloExtendido
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EstiloTradicional
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(19, 17)
        Me.uxtxtNombre.MargenPanelControles = 0
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(435, 44)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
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
        'uxcmbVigente
        '
        Me.uxcmbVigente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbVigente.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVigente.CargarConSiNo = True
        Me.uxcmbVigente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbVigente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbVigente.Estilo = Recursos.LabelBase.EstiloControl.EstiloExtendido
        Me.uxcmbVigente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EstiloTradicional
        Me.uxcmbVigente.FormularioLink = Nothing
        Me.uxcmbVigente.Label.AutoSize = True
        Me.uxcmbVigente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVigente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbVigente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbVigente.Label.Name = "uxlblEtiqueta"
        Me.uxcmbVigente.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxcmbVigente.Label.TabIndex = 0
        Me.uxcmbVigente.Label.Text = "Activo"
        Me.uxcmbVigente.Location = New System.Drawing.Point(388, 61)
        Me.uxcmbVigente.MargenPanelControles = -25
        Me.uxcmbVigente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbVigente.MiembroMostrar = ""
        Me.uxcmbVigente.MiembroValor = ""
        Me.uxcmbVigente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbVigente.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Siempre
        Me.uxcmbVigente.Name = "uxcmbVigente"
        Me.uxcmbVigente.NombreCampo = "Activo"
        Me.uxcmbVigente.NombreParametro = "@Activo"
        Me.uxcmbVigente.ProcSelect = ""
        Me.uxcmbVigente.Size = New System.Drawing.Size(66, 44)
        Me.uxcmbVigente.TabIndex = 10
        '
        'PaisesModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.CancelButton = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(485, 360)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "PaisesModiForm"
        Me.NombreId = "@IdPais"
        Me.NombreIdRegistro = "IdPais"
        Me.ProcDelete = "up_Paises_Delete"
        Me.ProcInsert = "up_Paises_Insert"
        Me.ProcSelect = "up_Paises_Select"
        Me.ProcUpdate = "up_Paises_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Internet16"
        Me.Text = "Añadir / modificar país"
        uxtltiGuardar.Control = Me.uxbtnGuardar
        uxtltiGuardar.Texto = "Guarda los cambios realizados."
        uxtltiSalir.Control = Me.uxbtnSalir
        uxtltiSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxtltiGuardar)
        Me.ToolTipColeccion.Add(uxtltiSalir)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxgbx As System.Windows.Forms.GroupBox
    Protected WithEvents uxtxtObservaciones As Recursos.LabelText
    Protected WithEvents uxtxtCodigo As Recursos.LabelText
    Protected WithEvents uxtxtISO3 As Recursos.LabelText
    Protected WithEvents uxtxtNombre As Recursos.LabelText
    Protected WithEvents uxtxtISO2 As Recursos.LabelText
    Friend WithEvents uxcmbVigente As Recursos.LabelCombo
End Class
