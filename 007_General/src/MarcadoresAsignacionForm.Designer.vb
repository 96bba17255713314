<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class MarcadoresAsignacionForm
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
            Dim uxToolTipRowBtnGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
            Dim uxToolTipRowbtnSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
            Me.uxbtnGuardar = New System.Windows.Forms.Button
            Me.uxbtnSalir = New System.Windows.Forms.Button
            Me.uxgbx = New System.Windows.Forms.GroupBox
            Me.uxtxtObservaciones = New Recursos.LabelText
            Me.lblColor = New System.Windows.Forms.Label
            Me.uxpctColor = New System.Windows.Forms.PictureBox
            Me.uxcmbValor = New Recursos.LabelCombo
            Me.uxcmbMarcador = New Recursos.LabelCombo
            Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
            CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.uxgbx.SuspendLayout()
            CType(Me.uxpctColor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'uxbtnGuardar
            '
            Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.uxbtnGuardar.Location = New System.Drawing.Point(837, 208)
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
            Me.uxbtnSalir.Location = New System.Drawing.Point(903, 208)
            Me.uxbtnSalir.Name = "uxbtnSalir"
            Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
            Me.uxbtnSalir.TabIndex = 2
            Me.uxbtnSalir.Tag = "Salir"
            Me.uxbtnSalir.Text = "Salir"
            Me.uxbtnSalir.UseVisualStyleBackColor = True
            '
            'uxgbx
            '
            Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
            Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
            Me.uxgbx.Controls.Add(Me.lblColor)
            Me.uxgbx.Controls.Add(Me.uxpctColor)
            Me.uxgbx.Controls.Add(Me.uxcmbValor)
            Me.uxgbx.Controls.Add(Me.uxcmbMarcador)
            Me.uxgbx.Location = New System.Drawing.Point(6, 6)
            Me.uxgbx.Name = "uxgbx"
            Me.uxgbx.Size = New System.Drawing.Size(957, 198)
            Me.uxgbx.TabIndex = 0
            Me.uxgbx.TabStop = False
            Me.uxgbx.Text = "Datos de la asignación"
            '
            'uxtxtObservaciones
            '
            Me.uxtxtObservaciones.AcceptsReturn = True
            Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
            Me.uxtxtObservaciones.AutoCubrir = False
            Me.uxtxtObservaciones.AutoGuardar = False
            Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
            Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
            Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
            Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.EstandarSinAyuda
            Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
            Me.uxtxtObservaciones.Formato = Nothing
            Me.uxtxtObservaciones.Label.AutoSize = True
            Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
            Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
            Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
            Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
            Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
            Me.uxtxtObservaciones.Label.TabIndex = 0
            Me.uxtxtObservaciones.Label.Text = "Observaciones"
            Me.uxtxtObservaciones.Location = New System.Drawing.Point(25, 68)
            Me.uxtxtObservaciones.MargenPanelControles = 0
            Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
            Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
            Me.uxtxtObservaciones.Multiline = True
            Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
            Me.uxtxtObservaciones.NombreCampo = Nothing
            Me.uxtxtObservaciones.NombreParametro = Nothing
            Me.uxtxtObservaciones.Size = New System.Drawing.Size(888, 104)
            Me.uxtxtObservaciones.TabIndex = 33
            Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
            Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cualquiera
            '
            'lblColor
            '
            Me.lblColor.AutoSize = True
            Me.lblColor.Location = New System.Drawing.Point(853, 41)
            Me.lblColor.Name = "lblColor"
            Me.lblColor.Size = New System.Drawing.Size(32, 13)
            Me.lblColor.TabIndex = 32
            Me.lblColor.Text = "Color"
            '
            'uxpctColor
            '
            Me.uxpctColor.BackColor = System.Drawing.Color.White
            Me.uxpctColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.uxpctColor.Location = New System.Drawing.Point(888, 38)
            Me.uxpctColor.Name = "uxpctColor"
            Me.uxpctColor.Size = New System.Drawing.Size(25, 21)
            Me.uxpctColor.TabIndex = 34
            Me.uxpctColor.TabStop = False
            '
            'uxcmbValor
            '
            Me.uxcmbValor.AnadirElementoSinAsignar = True
            Me.uxcmbValor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.uxcmbValor.AutoCubrir = False
            Me.uxcmbValor.AutoGuardar = False
            Me.uxcmbValor.BackColor = System.Drawing.Color.Transparent
            Me.uxcmbValor.ColorFoco = System.Drawing.Color.LightCyan
            Me.uxcmbValor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
            Me.uxcmbValor.Estilo = Recursos.LabelBase.EstiloControl.EstandarSinAyuda
            Me.uxcmbValor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
            Me.uxcmbValor.FormularioLink = Nothing
            Me.uxcmbValor.Label.AutoSize = True
            Me.uxcmbValor.Label.BackColor = System.Drawing.Color.Transparent
            Me.uxcmbValor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
            Me.uxcmbValor.Label.Location = New System.Drawing.Point(0, 3)
            Me.uxcmbValor.Label.Name = "uxlblEtiqueta"
            Me.uxcmbValor.Label.Size = New System.Drawing.Size(31, 13)
            Me.uxcmbValor.Label.TabIndex = 0
            Me.uxcmbValor.Label.Text = "Valor"
            Me.uxcmbValor.Location = New System.Drawing.Point(444, 38)
            Me.uxcmbValor.MargenPanelControles = -60
            Me.uxcmbValor.Margin = New System.Windows.Forms.Padding(0)
            Me.uxcmbValor.MiembroMostrar = "Nombre"
            Me.uxcmbValor.MiembroValor = "IdMarcadorValor"
            Me.uxcmbValor.MinimumSize = New System.Drawing.Size(0, 24)
            Me.uxcmbValor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
            Me.uxcmbValor.Name = "uxcmbValor"
            Me.uxcmbValor.NombreCampo = Nothing
            Me.uxcmbValor.NombreParametro = Nothing
            Me.uxcmbValor.ProcSelect = "up_mc_MarcadorValor_Select"
            Me.uxcmbValor.SeleccionarSiempre = True
            Me.uxcmbValor.Size = New System.Drawing.Size(403, 24)
            Me.uxcmbValor.TabIndex = 31
            Me.uxcmbValor.UsarComboEscribe = True
            '
            'uxcmbMarcador
            '
            Me.uxcmbMarcador.AnadirElementoSinAsignar = True
            Me.uxcmbMarcador.AutoCubrir = False
            Me.uxcmbMarcador.AutoGuardar = False
            Me.uxcmbMarcador.BackColor = System.Drawing.Color.Transparent
            Me.uxcmbMarcador.ColorFoco = System.Drawing.Color.LightCyan
            Me.uxcmbMarcador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
            Me.uxcmbMarcador.Estilo = Recursos.LabelBase.EstiloControl.EstandarSinAyuda
            Me.uxcmbMarcador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Superior
            Me.uxcmbMarcador.FormularioLink = Nothing
            Me.uxcmbMarcador.Label.AutoSize = True
            Me.uxcmbMarcador.Label.BackColor = System.Drawing.Color.Transparent
            Me.uxcmbMarcador.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
            Me.uxcmbMarcador.Label.Location = New System.Drawing.Point(0, 3)
            Me.uxcmbMarcador.Label.Name = "uxlblEtiqueta"
            Me.uxcmbMarcador.Label.Size = New System.Drawing.Size(107, 13)
            Me.uxcmbMarcador.Label.TabIndex = 0
            Me.uxcmbMarcador.Label.Text = "(Nombre descriptivo)"
            Me.uxcmbMarcador.Location = New System.Drawing.Point(25, 38)
            Me.uxcmbMarcador.MargenPanelControles = 0
            Me.uxcmbMarcador.Margin = New System.Windows.Forms.Padding(0)
            Me.uxcmbMarcador.MiembroMostrar = "Nombre"
            Me.uxcmbMarcador.MiembroValor = "IdMarcador"
            Me.uxcmbMarcador.MinimumSize = New System.Drawing.Size(0, 24)
            Me.uxcmbMarcador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
            Me.uxcmbMarcador.Name = "uxcmbMarcador"
            Me.uxcmbMarcador.NombreCampo = Nothing
            Me.uxcmbMarcador.NombreParametro = Nothing
            Me.uxcmbMarcador.ProcSelect = "up_mc_Marcador_Select"
            Me.uxcmbMarcador.SeleccionarSiempre = True
            Me.uxcmbMarcador.Size = New System.Drawing.Size(401, 24)
            Me.uxcmbMarcador.TabIndex = 30
            Me.uxcmbMarcador.UsarComboEscribe = True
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
            'MarcadoresAsignacionForm
            '
            Me.AcceptButton = Me.uxbtnGuardar
            Me.AutoCubrir = False
            Me.AutoGuardar = False
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BotonGuardar = Me.uxbtnGuardar
            Me.BotonSalir = Me.uxbtnSalir
            Me.ClientSize = New System.Drawing.Size(968, 268)
            Me.Controls.Add(Me.uxgbx)
            Me.Controls.Add(Me.uxbtnSalir)
            Me.Controls.Add(Me.uxbtnGuardar)
            Me.DoubleBuffered = True
            Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.InformacionInformes.CampoEmail = Nothing
            Me.InformacionInformes.CampoIdentificador = Nothing
            Me.InformacionInformes.FiltroComboSociedad = Nothing
            Me.MinimumSize = New System.Drawing.Size(300, 300)
            Me.Name = "MarcadoresAsignacionForm"
            Me.NombreId = ""
            Me.NombreIdRegistro = ""
            Me.ProcDelete = ""
            Me.ProcInsert = ""
            Me.ProcSelect = ""
            Me.ProcUpdate = ""
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Añadir / modificar asignaciones"
            Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.SinDatos
            uxToolTipRowBtnGuardar.Control = Me.uxbtnGuardar
            uxToolTipRowBtnGuardar.Texto = "Guarda los cambios realizados."
            uxToolTipRowbtnSalir.Control = Me.uxbtnSalir
            uxToolTipRowbtnSalir.Texto = "Cierra el formulario actual."
            Me.ToolTipColeccion.Add(uxToolTipRowBtnGuardar)
            Me.ToolTipColeccion.Add(uxToolTipRowbtnSalir)
            CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
            Me.uxgbx.ResumeLayout(False)
            Me.uxgbx.PerformLayout()
            CType(Me.uxpctColor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents uxMenuGrid As Recursos.MenuGrid
        Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
        Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
        Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
        Friend WithEvents uxtxtObservaciones As Recursos.LabelText
        Friend WithEvents lblColor As System.Windows.Forms.Label
        Friend WithEvents uxpctColor As System.Windows.Forms.PictureBox
        Friend WithEvents uxcmbValor As Recursos.LabelCombo
        Friend WithEvents uxcmbMarcador As Recursos.LabelCombo
    End Class
