<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesConfiguracionEnviosModiForm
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
        Me.components = New System.ComponentModel.Container()
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow9 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxchkPredeterminado = New Recursos.CheckBoxI()
        Me.uxcmbOrigenImpresion = New Recursos.LabelCombo()
        Me.uxpnl5 = New System.Windows.Forms.Panel()
        Me.uxgrdIncluirAdjuntos = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdArchivoTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsignadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdConfiguracionEnviosTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsignado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxchkIncluirAdjuntos = New Recursos.CheckBoxI()
        Me.uxlblIncluirAdjuntosTipos = New System.Windows.Forms.Label()
        Me.uxpnl4 = New System.Windows.Forms.Panel()
        Me.uxcmbAsignarAlRegistroTipo = New Recursos.LabelCombo()
        Me.uxchkAsignarAlRegistro = New Recursos.CheckBoxI()
        Me.uxpnl3 = New System.Windows.Forms.Panel()
        Me.uxchkEnviarSinVisualizar = New Recursos.CheckBoxI()
        Me.uxpnl2 = New System.Windows.Forms.Panel()
        Me.uxchkAgruparInformes = New Recursos.CheckBoxI()
        Me.uxchkAgruparEmail = New Recursos.CheckBoxI()
        Me.uxchkAgruparEnBlanco = New Recursos.CheckBoxI()
        Me.uxpnl1 = New System.Windows.Forms.Panel()
        Me.uxchkSolicitarConfirmacionLectura = New Recursos.CheckBoxI()
        Me.uxpnlTipoEnvio = New System.Windows.Forms.Panel()
        Me.uxpckDia = New Recursos.LabelDate()
        Me.uxpckHora = New Recursos.LabelDate()
        Me.uxoptModuloAvisos = New Recursos.RadioButtonI()
        Me.uxoptOutlook = New Recursos.RadioButtonI()
        Me.uxlblMensaje = New System.Windows.Forms.Label()
        Me.uxtxtMensaje = New Recursos.RichTextBoxI()
        Me.uxlblDireccionesEmail = New System.Windows.Forms.Label()
        Me.uxgrdDireccionesEmail = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdOrigenImpresionConsultaEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdOrigenImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdConfiguracionEnvios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoDestinatarioEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoDestinatarioEmailTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxListViewCampos = New System.Windows.Forms.ListView()
        Me.uxColumnCampos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.uxtxtAsunto = New Recursos.LabelText()
        Me.uxtxtCCO = New Recursos.LabelText()
        Me.uxtxtCC = New Recursos.LabelText()
        Me.uxtxtPara = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxpnl5.SuspendLayout()
        CType(Me.uxgrdIncluirAdjuntos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxpnl4.SuspendLayout()
        Me.uxpnl3.SuspendLayout()
        Me.uxpnl2.SuspendLayout()
        Me.uxpnl1.SuspendLayout()
        Me.uxpnlTipoEnvio.SuspendLayout()
        CType(Me.uxgrdDireccionesEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(877, 672)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(943, 672)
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
        Me.uxgbx.Controls.Add(Me.uxchkPredeterminado)
        Me.uxgbx.Controls.Add(Me.uxcmbOrigenImpresion)
        Me.uxgbx.Controls.Add(Me.uxpnl5)
        Me.uxgbx.Controls.Add(Me.uxpnl4)
        Me.uxgbx.Controls.Add(Me.uxpnl3)
        Me.uxgbx.Controls.Add(Me.uxpnl2)
        Me.uxgbx.Controls.Add(Me.uxpnl1)
        Me.uxgbx.Controls.Add(Me.uxpnlTipoEnvio)
        Me.uxgbx.Controls.Add(Me.uxlblMensaje)
        Me.uxgbx.Controls.Add(Me.uxtxtMensaje)
        Me.uxgbx.Controls.Add(Me.uxlblDireccionesEmail)
        Me.uxgbx.Controls.Add(Me.uxgrdDireccionesEmail)
        Me.uxgbx.Controls.Add(Me.uxListViewCampos)
        Me.uxgbx.Controls.Add(Me.uxtxtAsunto)
        Me.uxgbx.Controls.Add(Me.uxtxtCCO)
        Me.uxgbx.Controls.Add(Me.uxtxtCC)
        Me.uxgbx.Controls.Add(Me.uxtxtPara)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 5)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(997, 665)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la configuración de envíos"
        '
        'uxchkPredeterminado
        '
        Me.uxchkPredeterminado.AutoSize = True
        Me.uxchkPredeterminado.Location = New System.Drawing.Point(807, 57)
        Me.uxchkPredeterminado.Name = "uxchkPredeterminado"
        Me.uxchkPredeterminado.Size = New System.Drawing.Size(102, 17)
        Me.uxchkPredeterminado.TabIndex = 4
        Me.uxchkPredeterminado.Text = "Predeterminado"
        Me.uxchkPredeterminado.UseVisualStyleBackColor = True
        '
        'uxcmbOrigenImpresion
        '
        Me.uxcmbOrigenImpresion.AutoCargarDatos = True
        Me.uxcmbOrigenImpresion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbOrigenImpresion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbOrigenImpresion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbOrigenImpresion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbOrigenImpresion.FormularioLink = Nothing
        Me.uxcmbOrigenImpresion.Label.AutoSize = True
        Me.uxcmbOrigenImpresion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbOrigenImpresion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbOrigenImpresion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbOrigenImpresion.Label.Size = New System.Drawing.Size(102, 13)
        Me.uxcmbOrigenImpresion.Label.TabIndex = 0
        Me.uxcmbOrigenImpresion.Label.Text = "Origen de impresión"
        Me.uxcmbOrigenImpresion.Location = New System.Drawing.Point(699, 16)
        Me.uxcmbOrigenImpresion.MargenPanelControles = -7
        Me.uxcmbOrigenImpresion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbOrigenImpresion.MiembroMostrar = "Nombre"
        Me.uxcmbOrigenImpresion.MiembroValor = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbOrigenImpresion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoAsignarAutomaticamente
        Me.uxcmbOrigenImpresion.Name = "uxcmbOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreCampo = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreParametro = "@IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.ProcSelect = "up_in_OrigenesImpresion_Select"
        Me.uxcmbOrigenImpresion.Size = New System.Drawing.Size(291, 24)
        Me.uxcmbOrigenImpresion.TabIndex = 2
        '
        'uxpnl5
        '
        Me.uxpnl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpnl5.BackColor = System.Drawing.Color.AliceBlue
        Me.uxpnl5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpnl5.Controls.Add(Me.uxgrdIncluirAdjuntos)
        Me.uxpnl5.Controls.Add(Me.uxchkIncluirAdjuntos)
        Me.uxpnl5.Controls.Add(Me.uxlblIncluirAdjuntosTipos)
        Me.uxpnl5.Location = New System.Drawing.Point(663, 588)
        Me.uxpnl5.Name = "uxpnl5"
        Me.uxpnl5.Size = New System.Drawing.Size(326, 70)
        Me.uxpnl5.TabIndex = 18
        '
        'uxgrdIncluirAdjuntos
        '
        Me.uxgrdIncluirAdjuntos.AllowUserToAddRows = False
        Me.uxgrdIncluirAdjuntos.AllowUserToDeleteRows = False
        Me.uxgrdIncluirAdjuntos.AllowUserToResizeRows = False
        Me.uxgrdIncluirAdjuntos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdIncluirAdjuntos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdIncluirAdjuntos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdIncluirAdjuntos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdArchivoTipo, Me.uxColumnAsignadoTexto, Me.uxColumnNombreIA, Me.uxColumnIdConfiguracionEnviosTipoArchivo, Me.uxColumnAsignado})
        Me.uxgrdIncluirAdjuntos.Enabled = False
        Me.uxgrdIncluirAdjuntos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdIncluirAdjuntos.Location = New System.Drawing.Point(103, 5)
        Me.uxgrdIncluirAdjuntos.Name = "uxgrdIncluirAdjuntos"
        Me.uxgrdIncluirAdjuntos.ReadOnly = True
        Me.uxgrdIncluirAdjuntos.RowHeadersVisible = False
        Me.uxgrdIncluirAdjuntos.Size = New System.Drawing.Size(216, 59)
        Me.uxgrdIncluirAdjuntos.TabIndex = 1
        '
        'uxColumnIdArchivoTipo
        '
        Me.uxColumnIdArchivoTipo.DataPropertyName = "IdArchivoTipo"
        Me.uxColumnIdArchivoTipo.HeaderText = "IdArchivoTipo"
        Me.uxColumnIdArchivoTipo.Name = "uxColumnIdArchivoTipo"
        Me.uxColumnIdArchivoTipo.ReadOnly = True
        Me.uxColumnIdArchivoTipo.Visible = False
        '
        'uxColumnAsignadoTexto
        '
        Me.uxColumnAsignadoTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAsignadoTexto.DataPropertyName = "AsignadoTexto"
        Me.uxColumnAsignadoTexto.HeaderText = "Asig."
        Me.uxColumnAsignadoTexto.Name = "uxColumnAsignadoTexto"
        Me.uxColumnAsignadoTexto.ReadOnly = True
        Me.uxColumnAsignadoTexto.Width = 35
        '
        'uxColumnNombreIA
        '
        Me.uxColumnNombreIA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreIA.DataPropertyName = "Nombre"
        Me.uxColumnNombreIA.HeaderText = "Nombre"
        Me.uxColumnNombreIA.Name = "uxColumnNombreIA"
        Me.uxColumnNombreIA.ReadOnly = True
        Me.uxColumnNombreIA.Width = 160
        '
        'uxColumnIdConfiguracionEnviosTipoArchivo
        '
        Me.uxColumnIdConfiguracionEnviosTipoArchivo.DataPropertyName = "IdConfiguracionEnviosTipoArchivo"
        Me.uxColumnIdConfiguracionEnviosTipoArchivo.HeaderText = "IdConfiguracionEnviosTipoArchivo"
        Me.uxColumnIdConfiguracionEnviosTipoArchivo.Name = "uxColumnIdConfiguracionEnviosTipoArchivo"
        Me.uxColumnIdConfiguracionEnviosTipoArchivo.ReadOnly = True
        Me.uxColumnIdConfiguracionEnviosTipoArchivo.Visible = False
        '
        'uxColumnAsignado
        '
        Me.uxColumnAsignado.DataPropertyName = "Asignado"
        Me.uxColumnAsignado.HeaderText = "Asignado"
        Me.uxColumnAsignado.Name = "uxColumnAsignado"
        Me.uxColumnAsignado.ReadOnly = True
        Me.uxColumnAsignado.Visible = False
        '
        'uxchkIncluirAdjuntos
        '
        Me.uxchkIncluirAdjuntos.AutoSize = True
        Me.uxchkIncluirAdjuntos.BackColor = System.Drawing.Color.Transparent
        Me.uxchkIncluirAdjuntos.Location = New System.Drawing.Point(5, 5)
        Me.uxchkIncluirAdjuntos.Name = "uxchkIncluirAdjuntos"
        Me.uxchkIncluirAdjuntos.Size = New System.Drawing.Size(100, 17)
        Me.uxchkIncluirAdjuntos.TabIndex = 0
        Me.uxchkIncluirAdjuntos.Text = "Incluir adjuntos"
        Me.uxchkIncluirAdjuntos.UseVisualStyleBackColor = False
        '
        'uxlblIncluirAdjuntosTipos
        '
        Me.uxlblIncluirAdjuntosTipos.AutoSize = True
        Me.uxlblIncluirAdjuntosTipos.BackColor = System.Drawing.Color.Transparent
        Me.uxlblIncluirAdjuntosTipos.Location = New System.Drawing.Point(69, 22)
        Me.uxlblIncluirAdjuntosTipos.Name = "uxlblIncluirAdjuntosTipos"
        Me.uxlblIncluirAdjuntosTipos.Size = New System.Drawing.Size(34, 13)
        Me.uxlblIncluirAdjuntosTipos.TabIndex = 2
        Me.uxlblIncluirAdjuntosTipos.Text = "tipos:"
        '
        'uxpnl4
        '
        Me.uxpnl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpnl4.BackColor = System.Drawing.Color.AntiqueWhite
        Me.uxpnl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpnl4.Controls.Add(Me.uxcmbAsignarAlRegistroTipo)
        Me.uxpnl4.Controls.Add(Me.uxchkAsignarAlRegistro)
        Me.uxpnl4.Location = New System.Drawing.Point(318, 620)
        Me.uxpnl4.Name = "uxpnl4"
        Me.uxpnl4.Size = New System.Drawing.Size(296, 28)
        Me.uxpnl4.TabIndex = 17
        '
        'uxcmbAsignarAlRegistroTipo
        '
        Me.uxcmbAsignarAlRegistroTipo.AutoCubrir = False
        Me.uxcmbAsignarAlRegistroTipo.AutoGuardar = False
        Me.uxcmbAsignarAlRegistroTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsignarAlRegistroTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsignarAlRegistroTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAsignarAlRegistroTipo.Enabled = False
        Me.uxcmbAsignarAlRegistroTipo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAsignarAlRegistroTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsignarAlRegistroTipo.FormularioLink = Nothing
        Me.uxcmbAsignarAlRegistroTipo.Label.AutoSize = True
        Me.uxcmbAsignarAlRegistroTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsignarAlRegistroTipo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsignarAlRegistroTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsignarAlRegistroTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsignarAlRegistroTipo.Label.Size = New System.Drawing.Size(29, 13)
        Me.uxcmbAsignarAlRegistroTipo.Label.TabIndex = 0
        Me.uxcmbAsignarAlRegistroTipo.Label.Text = "tipo:"
        Me.uxcmbAsignarAlRegistroTipo.Location = New System.Drawing.Point(118, 3)
        Me.uxcmbAsignarAlRegistroTipo.MargenPanelControles = -80
        Me.uxcmbAsignarAlRegistroTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsignarAlRegistroTipo.MiembroMostrar = Nothing
        Me.uxcmbAsignarAlRegistroTipo.MiembroValor = Nothing
        Me.uxcmbAsignarAlRegistroTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsignarAlRegistroTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoAsignarAutomaticamente
        Me.uxcmbAsignarAlRegistroTipo.Name = "uxcmbAsignarAlRegistroTipo"
        Me.uxcmbAsignarAlRegistroTipo.NombreCampo = Nothing
        Me.uxcmbAsignarAlRegistroTipo.NombreParametro = Nothing
        Me.uxcmbAsignarAlRegistroTipo.ProcSelect = Nothing
        Me.uxcmbAsignarAlRegistroTipo.Size = New System.Drawing.Size(173, 24)
        Me.uxcmbAsignarAlRegistroTipo.TabIndex = 1
        '
        'uxchkAsignarAlRegistro
        '
        Me.uxchkAsignarAlRegistro.BackColor = System.Drawing.Color.Transparent
        Me.uxchkAsignarAlRegistro.Location = New System.Drawing.Point(5, 5)
        Me.uxchkAsignarAlRegistro.Name = "uxchkAsignarAlRegistro"
        Me.uxchkAsignarAlRegistro.Size = New System.Drawing.Size(113, 17)
        Me.uxchkAsignarAlRegistro.TabIndex = 0
        Me.uxchkAsignarAlRegistro.Text = "Asignar al registro"
        Me.uxchkAsignarAlRegistro.UseVisualStyleBackColor = False
        '
        'uxpnl3
        '
        Me.uxpnl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpnl3.BackColor = System.Drawing.Color.Honeydew
        Me.uxpnl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpnl3.Controls.Add(Me.uxchkEnviarSinVisualizar)
        Me.uxpnl3.Location = New System.Drawing.Point(211, 620)
        Me.uxpnl3.Name = "uxpnl3"
        Me.uxpnl3.Size = New System.Drawing.Size(100, 28)
        Me.uxpnl3.TabIndex = 16
        '
        'uxchkEnviarSinVisualizar
        '
        Me.uxchkEnviarSinVisualizar.AutoSize = True
        Me.uxchkEnviarSinVisualizar.BackColor = System.Drawing.Color.Transparent
        Me.uxchkEnviarSinVisualizar.Location = New System.Drawing.Point(3, 5)
        Me.uxchkEnviarSinVisualizar.Name = "uxchkEnviarSinVisualizar"
        Me.uxchkEnviarSinVisualizar.Size = New System.Drawing.Size(92, 17)
        Me.uxchkEnviarSinVisualizar.TabIndex = 0
        Me.uxchkEnviarSinVisualizar.Text = "Enviar sin vis."
        Me.uxchkEnviarSinVisualizar.UseVisualStyleBackColor = False
        '
        'uxpnl2
        '
        Me.uxpnl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpnl2.BackColor = System.Drawing.Color.Lavender
        Me.uxpnl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpnl2.Controls.Add(Me.uxchkAgruparInformes)
        Me.uxpnl2.Controls.Add(Me.uxchkAgruparEmail)
        Me.uxpnl2.Controls.Add(Me.uxchkAgruparEnBlanco)
        Me.uxpnl2.Location = New System.Drawing.Point(402, 588)
        Me.uxpnl2.Name = "uxpnl2"
        Me.uxpnl2.Size = New System.Drawing.Size(256, 28)
        Me.uxpnl2.TabIndex = 15
        '
        'uxchkAgruparInformes
        '
        Me.uxchkAgruparInformes.AutoSize = True
        Me.uxchkAgruparInformes.BackColor = System.Drawing.Color.Transparent
        Me.uxchkAgruparInformes.Checked = True
        Me.uxchkAgruparInformes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkAgruparInformes.Location = New System.Drawing.Point(7, 5)
        Me.uxchkAgruparInformes.Name = "uxchkAgruparInformes"
        Me.uxchkAgruparInformes.Size = New System.Drawing.Size(91, 17)
        Me.uxchkAgruparInformes.TabIndex = 0
        Me.uxchkAgruparInformes.Text = "Agr. informes"
        Me.uxchkAgruparInformes.UseVisualStyleBackColor = False
        '
        'uxchkAgruparEmail
        '
        Me.uxchkAgruparEmail.AutoSize = True
        Me.uxchkAgruparEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxchkAgruparEmail.Location = New System.Drawing.Point(100, 5)
        Me.uxchkAgruparEmail.Name = "uxchkAgruparEmail"
        Me.uxchkAgruparEmail.Size = New System.Drawing.Size(74, 17)
        Me.uxchkAgruparEmail.TabIndex = 1
        Me.uxchkAgruparEmail.Text = "Agr. email"
        Me.uxchkAgruparEmail.UseVisualStyleBackColor = False
        '
        'uxchkAgruparEnBlanco
        '
        Me.uxchkAgruparEnBlanco.AutoSize = True
        Me.uxchkAgruparEnBlanco.BackColor = System.Drawing.Color.Transparent
        Me.uxchkAgruparEnBlanco.Enabled = False
        Me.uxchkAgruparEnBlanco.Location = New System.Drawing.Point(177, 5)
        Me.uxchkAgruparEnBlanco.Name = "uxchkAgruparEnBlanco"
        Me.uxchkAgruparEnBlanco.Size = New System.Drawing.Size(72, 17)
        Me.uxchkAgruparEnBlanco.TabIndex = 2
        Me.uxchkAgruparEnBlanco.Text = "en blanco"
        Me.uxchkAgruparEnBlanco.UseVisualStyleBackColor = False
        '
        'uxpnl1
        '
        Me.uxpnl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpnl1.BackColor = System.Drawing.Color.Pink
        Me.uxpnl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpnl1.Controls.Add(Me.uxchkSolicitarConfirmacionLectura)
        Me.uxpnl1.Location = New System.Drawing.Point(211, 588)
        Me.uxpnl1.Name = "uxpnl1"
        Me.uxpnl1.Size = New System.Drawing.Size(185, 28)
        Me.uxpnl1.TabIndex = 14
        '
        'uxchkSolicitarConfirmacionLectura
        '
        Me.uxchkSolicitarConfirmacionLectura.AutoSize = True
        Me.uxchkSolicitarConfirmacionLectura.BackColor = System.Drawing.Color.Transparent
        Me.uxchkSolicitarConfirmacionLectura.Location = New System.Drawing.Point(3, 5)
        Me.uxchkSolicitarConfirmacionLectura.Name = "uxchkSolicitarConfirmacionLectura"
        Me.uxchkSolicitarConfirmacionLectura.Size = New System.Drawing.Size(177, 17)
        Me.uxchkSolicitarConfirmacionLectura.TabIndex = 0
        Me.uxchkSolicitarConfirmacionLectura.Text = "Solicitar confirmación de lectura"
        Me.uxchkSolicitarConfirmacionLectura.UseVisualStyleBackColor = False
        '
        'uxpnlTipoEnvio
        '
        Me.uxpnlTipoEnvio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpnlTipoEnvio.Controls.Add(Me.uxpckDia)
        Me.uxpnlTipoEnvio.Controls.Add(Me.uxpckHora)
        Me.uxpnlTipoEnvio.Controls.Add(Me.uxoptModuloAvisos)
        Me.uxpnlTipoEnvio.Controls.Add(Me.uxoptOutlook)
        Me.uxpnlTipoEnvio.Location = New System.Drawing.Point(211, 43)
        Me.uxpnlTipoEnvio.Name = "uxpnlTipoEnvio"
        Me.uxpnlTipoEnvio.Size = New System.Drawing.Size(572, 31)
        Me.uxpnlTipoEnvio.TabIndex = 3
        '
        'uxpckDia
        '
        Me.uxpckDia.AutoCubrir = False
        Me.uxpckDia.AutoGuardar = False
        Me.uxpckDia.BackColor = System.Drawing.Color.Transparent
        Me.uxpckDia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckDia.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.DefinidoSegunCultura
        Me.uxpckDia.Enabled = False
        Me.uxpckDia.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckDia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckDia.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckDia.Label.AutoSize = True
        Me.uxpckDia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckDia.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckDia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckDia.Label.Name = "uxlblEtiqueta"
        Me.uxpckDia.Label.Size = New System.Drawing.Size(90, 13)
        Me.uxpckDia.Label.TabIndex = 0
        Me.uxpckDia.Label.Text = "enviar a partir de"
        Me.uxpckDia.Location = New System.Drawing.Point(192, 4)
        Me.uxpckDia.MargenPanelControles = -20
        Me.uxpckDia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckDia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckDia.Name = "uxpckDia"
        Me.uxpckDia.NombreCampo = "EnviarAPartirDeDia"
        Me.uxpckDia.NombreParametro = "@EnviarAPartirDeDia"
        Me.uxpckDia.Size = New System.Drawing.Size(184, 24)
        Me.uxpckDia.TabIndex = 2
        '
        'uxpckHora
        '
        Me.uxpckHora.AutoCubrir = False
        Me.uxpckHora.AutoGuardar = False
        Me.uxpckHora.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHora.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.DefinidoSegunCultura
        Me.uxpckHora.Enabled = False
        Me.uxpckHora.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckHora.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckHora.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckHora.Label.AutoSize = True
        Me.uxpckHora.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHora.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckHora.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHora.Label.Name = "uxlblEtiqueta"
        Me.uxpckHora.Label.Size = New System.Drawing.Size(73, 13)
        Me.uxpckHora.Label.TabIndex = 0
        Me.uxpckHora.Label.Text = "a partir de las"
        Me.uxpckHora.Location = New System.Drawing.Point(387, 4)
        Me.uxpckHora.MargenPanelControles = -40
        Me.uxpckHora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHora.Name = "uxpckHora"
        Me.uxpckHora.NombreCampo = "EnviarAPartirDeHora"
        Me.uxpckHora.NombreParametro = "@EnviarAPartirDeHora"
        Me.uxpckHora.Size = New System.Drawing.Size(167, 24)
        Me.uxpckHora.TabIndex = 3
        '
        'uxoptModuloAvisos
        '
        Me.uxoptModuloAvisos.BackColor = System.Drawing.Color.Transparent
        Me.uxoptModuloAvisos.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxoptModuloAvisos.Location = New System.Drawing.Point(78, 5)
        Me.uxoptModuloAvisos.Name = "uxoptModuloAvisos"
        Me.uxoptModuloAvisos.Size = New System.Drawing.Size(107, 23)
        Me.uxoptModuloAvisos.TabIndex = 1
        Me.uxoptModuloAvisos.Text = "Módulo de avisos"
        Me.uxoptModuloAvisos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxoptModuloAvisos.UseVisualStyleBackColor = False
        '
        'uxoptOutlook
        '
        Me.uxoptOutlook.BackColor = System.Drawing.Color.Transparent
        Me.uxoptOutlook.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxoptOutlook.Checked = True
        Me.uxoptOutlook.Location = New System.Drawing.Point(7, 5)
        Me.uxoptOutlook.Name = "uxoptOutlook"
        Me.uxoptOutlook.Size = New System.Drawing.Size(62, 23)
        Me.uxoptOutlook.TabIndex = 0
        Me.uxoptOutlook.TabStop = True
        Me.uxoptOutlook.Text = "Outlook"
        Me.uxoptOutlook.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxoptOutlook.UseVisualStyleBackColor = False
        '
        'uxlblMensaje
        '
        Me.uxlblMensaje.AutoSize = True
        Me.uxlblMensaje.Location = New System.Drawing.Point(208, 254)
        Me.uxlblMensaje.Name = "uxlblMensaje"
        Me.uxlblMensaje.Size = New System.Drawing.Size(47, 13)
        Me.uxlblMensaje.TabIndex = 12
        Me.uxlblMensaje.Text = "Mensaje"
        '
        'uxtxtMensaje
        '
        Me.uxtxtMensaje.AllowDrop = True
        Me.uxtxtMensaje.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtMensaje.Location = New System.Drawing.Point(208, 266)
        Me.uxtxtMensaje.MinimumSize = New System.Drawing.Size(329, 100)
        Me.uxtxtMensaje.Name = "uxtxtMensaje"
        Me.uxtxtMensaje.Size = New System.Drawing.Size(786, 319)
        Me.uxtxtMensaje.TabIndex = 13
        Me.uxtxtMensaje.Valor = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sa" & _
    "ns Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'uxlblDireccionesEmail
        '
        Me.uxlblDireccionesEmail.AutoSize = True
        Me.uxlblDireccionesEmail.Location = New System.Drawing.Point(208, 79)
        Me.uxlblDireccionesEmail.Name = "uxlblDireccionesEmail"
        Me.uxlblDireccionesEmail.Size = New System.Drawing.Size(107, 13)
        Me.uxlblDireccionesEmail.TabIndex = 5
        Me.uxlblDireccionesEmail.Text = "Direcciones de email:"
        '
        'uxgrdDireccionesEmail
        '
        Me.uxgrdDireccionesEmail.AllowUserToAddRows = False
        Me.uxgrdDireccionesEmail.AllowUserToDeleteRows = False
        Me.uxgrdDireccionesEmail.AllowUserToResizeRows = False
        Me.uxgrdDireccionesEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdDireccionesEmail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdDireccionesEmail.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdDireccionesEmail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdDireccionesEmail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdOrigenImpresionConsultaEmail, Me.uxColumnIdOrigenImpresion, Me.uxColumnIdConfiguracionEnvios, Me.uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail, Me.uxColumnTipoDestinatarioEmail, Me.uxColumnTipoDestinatarioEmailTexto, Me.uxColumnNombre})
        Me.uxgrdDireccionesEmail.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdDireccionesEmail.Location = New System.Drawing.Point(211, 95)
        Me.uxgrdDireccionesEmail.Name = "uxgrdDireccionesEmail"
        Me.uxgrdDireccionesEmail.ReadOnly = True
        Me.uxgrdDireccionesEmail.Size = New System.Drawing.Size(779, 86)
        Me.uxgrdDireccionesEmail.TabIndex = 6
        '
        'uxColumnIdOrigenImpresionConsultaEmail
        '
        Me.uxColumnIdOrigenImpresionConsultaEmail.DataPropertyName = "IdOrigenImpresionConsultaEmail"
        Me.uxColumnIdOrigenImpresionConsultaEmail.HeaderText = "IdOrigenImpresionConsultaEmail"
        Me.uxColumnIdOrigenImpresionConsultaEmail.Name = "uxColumnIdOrigenImpresionConsultaEmail"
        Me.uxColumnIdOrigenImpresionConsultaEmail.ReadOnly = True
        Me.uxColumnIdOrigenImpresionConsultaEmail.Visible = False
        '
        'uxColumnIdOrigenImpresion
        '
        Me.uxColumnIdOrigenImpresion.DataPropertyName = "IdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.HeaderText = "IdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.Name = "uxColumnIdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.ReadOnly = True
        Me.uxColumnIdOrigenImpresion.Visible = False
        '
        'uxColumnIdConfiguracionEnvios
        '
        Me.uxColumnIdConfiguracionEnvios.DataPropertyName = "IdConfiguracionEnvios"
        Me.uxColumnIdConfiguracionEnvios.HeaderText = "IdConfiguracionEnvios"
        Me.uxColumnIdConfiguracionEnvios.Name = "uxColumnIdConfiguracionEnvios"
        Me.uxColumnIdConfiguracionEnvios.ReadOnly = True
        Me.uxColumnIdConfiguracionEnvios.Visible = False
        '
        'uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail
        '
        Me.uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail.DataPropertyName = "IdConfiguracionEnviosOrigenImpresionConsultaEmail"
        Me.uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail.HeaderText = "IdConfiguracionEnviosOrigenImpresionConsultaEmail"
        Me.uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail.Name = "uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail"
        Me.uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail.ReadOnly = True
        Me.uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail.Visible = False
        '
        'uxColumnTipoDestinatarioEmail
        '
        Me.uxColumnTipoDestinatarioEmail.DataPropertyName = "TipoDestinatarioEmail"
        Me.uxColumnTipoDestinatarioEmail.HeaderText = "TipoDestinatarioEmail"
        Me.uxColumnTipoDestinatarioEmail.Name = "uxColumnTipoDestinatarioEmail"
        Me.uxColumnTipoDestinatarioEmail.ReadOnly = True
        Me.uxColumnTipoDestinatarioEmail.Visible = False
        '
        'uxColumnTipoDestinatarioEmailTexto
        '
        Me.uxColumnTipoDestinatarioEmailTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoDestinatarioEmailTexto.DataPropertyName = "TipoDestinatarioEmailTexto"
        Me.uxColumnTipoDestinatarioEmailTexto.HeaderText = "Selec."
        Me.uxColumnTipoDestinatarioEmailTexto.Name = "uxColumnTipoDestinatarioEmailTexto"
        Me.uxColumnTipoDestinatarioEmailTexto.ReadOnly = True
        Me.uxColumnTipoDestinatarioEmailTexto.Width = 48
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 670
        '
        'uxListViewCampos
        '
        Me.uxListViewCampos.AllowDrop = True
        Me.uxListViewCampos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxListViewCampos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.uxColumnCampos})
        Me.uxListViewCampos.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxListViewCampos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.uxListViewCampos.Location = New System.Drawing.Point(6, 20)
        Me.uxListViewCampos.MultiSelect = False
        Me.uxListViewCampos.Name = "uxListViewCampos"
        Me.uxListViewCampos.Size = New System.Drawing.Size(190, 639)
        Me.uxListViewCampos.TabIndex = 0
        Me.uxListViewCampos.UseCompatibleStateImageBehavior = False
        Me.uxListViewCampos.View = System.Windows.Forms.View.Details
        '
        'uxColumnCampos
        '
        Me.uxColumnCampos.Text = "Campos"
        Me.uxColumnCampos.Width = 185
        '
        'uxtxtAsunto
        '
        Me.uxtxtAsunto.AllowDrop = True
        Me.uxtxtAsunto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtAsunto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAsunto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAsunto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAsunto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtAsunto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtAsunto.Formato = Nothing
        Me.uxtxtAsunto.Label.AutoSize = True
        Me.uxtxtAsunto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAsunto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtAsunto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAsunto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAsunto.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtAsunto.Label.TabIndex = 0
        Me.uxtxtAsunto.Label.Text = "Asunto"
        Me.uxtxtAsunto.Location = New System.Drawing.Point(208, 225)
        Me.uxtxtAsunto.MargenPanelControles = -72
        Me.uxtxtAsunto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAsunto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAsunto.Name = "uxtxtAsunto"
        Me.uxtxtAsunto.NombreCampo = "Asunto"
        Me.uxtxtAsunto.NombreParametro = "@Asunto"
        Me.uxtxtAsunto.Size = New System.Drawing.Size(782, 24)
        Me.uxtxtAsunto.TabIndex = 11
        Me.uxtxtAsunto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAsunto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtCCO
        '
        Me.uxtxtCCO.AllowDrop = True
        Me.uxtxtCCO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCCO.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCCO.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCCO.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCCO.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCCO.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCCO.Formato = Nothing
        Me.uxtxtCCO.Label.AutoSize = True
        Me.uxtxtCCO.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCCO.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCCO.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCCO.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCCO.Label.Size = New System.Drawing.Size(38, 13)
        Me.uxtxtCCO.Label.TabIndex = 0
        Me.uxtxtCCO.Label.Text = "C.C.O."
        Me.uxtxtCCO.Location = New System.Drawing.Point(740, 193)
        Me.uxtxtCCO.MargenPanelControles = -72
        Me.uxtxtCCO.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCCO.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCCO.Name = "uxtxtCCO"
        Me.uxtxtCCO.NombreCampo = "CCO"
        Me.uxtxtCCO.NombreParametro = "@CCO"
        Me.uxtxtCCO.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtCCO.TabIndex = 10
        Me.uxtxtCCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCCO.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtCC
        '
        Me.uxtxtCC.AllowDrop = True
        Me.uxtxtCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCC.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCC.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCC.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCC.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCC.Formato = Nothing
        Me.uxtxtCC.Label.AutoSize = True
        Me.uxtxtCC.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCC.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCC.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCC.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCC.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxtxtCC.Label.TabIndex = 0
        Me.uxtxtCC.Label.Text = "C.C."
        Me.uxtxtCC.Location = New System.Drawing.Point(473, 193)
        Me.uxtxtCC.MargenPanelControles = -72
        Me.uxtxtCC.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCC.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCC.Name = "uxtxtCC"
        Me.uxtxtCC.NombreCampo = "CC"
        Me.uxtxtCC.NombreParametro = "@CC"
        Me.uxtxtCC.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtCC.TabIndex = 9
        Me.uxtxtCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCC.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtPara
        '
        Me.uxtxtPara.AllowDrop = True
        Me.uxtxtPara.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPara.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPara.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPara.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPara.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPara.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPara.Formato = Nothing
        Me.uxtxtPara.Label.AutoSize = True
        Me.uxtxtPara.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPara.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPara.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPara.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPara.Label.Size = New System.Drawing.Size(29, 13)
        Me.uxtxtPara.Label.TabIndex = 0
        Me.uxtxtPara.Label.Text = "Para"
        Me.uxtxtPara.Location = New System.Drawing.Point(208, 193)
        Me.uxtxtPara.MargenPanelControles = -72
        Me.uxtxtPara.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPara.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPara.Name = "uxtxtPara"
        Me.uxtxtPara.NombreCampo = "Para"
        Me.uxtxtPara.NombreParametro = "@Para"
        Me.uxtxtPara.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtPara.TabIndex = 8
        Me.uxtxtPara.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPara.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(211, 16)
        Me.uxtxtNombre.MargenPanelControles = -65
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(475, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'InformesConfiguracionEnviosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "InformesConfiguracionEnviosModiForm"
        Me.NombreId = "@IdConfiguracionEnvios"
        Me.NombreIdRegistro = "IdConfiguracionEnvios"
        Me.ProcDelete = "up_in_ConfiguracionEnvios_Delete"
        Me.ProcInsert = "up_in_ConfiguracionEnvios_Insert"
        Me.ProcSelect = "up_in_ConfiguracionEnvios_Select"
        Me.ProcUpdate = "up_in_ConfiguracionEnvios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Varios16"
        Me.Text = "Añadir / modificar configuración de envíos"
        ToolTipRow8.Control = Me.uxbtnGuardar
        ToolTipRow8.Texto = "Guarda los cambios realizados."
        ToolTipRow9.Control = Me.uxbtnSalir
        ToolTipRow9.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow8)
        Me.ToolTipColeccion.Add(ToolTipRow9)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        Me.uxpnl5.ResumeLayout(False)
        Me.uxpnl5.PerformLayout()
        CType(Me.uxgrdIncluirAdjuntos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxpnl4.ResumeLayout(False)
        Me.uxpnl3.ResumeLayout(False)
        Me.uxpnl3.PerformLayout()
        Me.uxpnl2.ResumeLayout(False)
        Me.uxpnl2.PerformLayout()
        Me.uxpnl1.ResumeLayout(False)
        Me.uxpnl1.PerformLayout()
        Me.uxpnlTipoEnvio.ResumeLayout(False)
        CType(Me.uxgrdDireccionesEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxoptModuloAvisos As Recursos.RadioButtonI
    Friend WithEvents uxoptOutlook As Recursos.RadioButtonI
    Friend WithEvents uxtxtAsunto As Recursos.LabelText
    Friend WithEvents uxtxtCCO As Recursos.LabelText
    Friend WithEvents uxtxtCC As Recursos.LabelText
    Friend WithEvents uxtxtPara As Recursos.LabelText
    Friend WithEvents uxcmbAsignarAlRegistroTipo As Recursos.LabelCombo
    Friend WithEvents uxchkAsignarAlRegistro As Recursos.CheckBoxI
    Friend WithEvents uxchkEnviarSinVisualizar As Recursos.CheckBoxI
    Friend WithEvents uxchkAgruparEnBlanco As Recursos.CheckBoxI
    Friend WithEvents uxchkIncluirAdjuntos As Recursos.CheckBoxI
    Friend WithEvents uxchkAgruparInformes As Recursos.CheckBoxI
    Friend WithEvents uxchkAgruparEmail As Recursos.CheckBoxI
    Friend WithEvents uxListViewCampos As System.Windows.Forms.ListView
    Friend WithEvents uxgrdDireccionesEmail As System.Windows.Forms.DataGridView
    Friend WithEvents uxchkSolicitarConfirmacionLectura As Recursos.CheckBoxI
    Friend WithEvents uxpckDia As Recursos.LabelDate
    Friend WithEvents uxpckHora As Recursos.LabelDate
    Friend WithEvents uxlblDireccionesEmail As System.Windows.Forms.Label
    Friend WithEvents uxtxtMensaje As Recursos.RichTextBoxI
    Friend WithEvents uxlblMensaje As System.Windows.Forms.Label
    Friend WithEvents uxgrdIncluirAdjuntos As System.Windows.Forms.DataGridView
    Friend WithEvents uxlblIncluirAdjuntosTipos As System.Windows.Forms.Label
    Friend WithEvents uxColumnCampos As System.Windows.Forms.ColumnHeader
    Friend WithEvents uxpnlTipoEnvio As System.Windows.Forms.Panel
    Friend WithEvents uxpnl1 As System.Windows.Forms.Panel
    Friend WithEvents uxpnl4 As System.Windows.Forms.Panel
    Friend WithEvents uxpnl3 As System.Windows.Forms.Panel
    Friend WithEvents uxpnl2 As System.Windows.Forms.Panel
    Friend WithEvents uxpnl5 As System.Windows.Forms.Panel
    Friend WithEvents uxColumnIdOrigenImpresionConsultaEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdOrigenImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdConfiguracionEnvios As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdConfiguracionEnviosOrigenImpresionConsultaEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoDestinatarioEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoDestinatarioEmailTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsignadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreIA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdConfiguracionEnviosTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsignado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbOrigenImpresion As Recursos.LabelCombo
    Friend WithEvents uxchkPredeterminado As Recursos.CheckBoxI

End Class
