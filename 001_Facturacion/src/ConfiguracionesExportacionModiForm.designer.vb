<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class ConfiguracionesExportacionModiForm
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
        Me.components = New System.ComponentModel.Container
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxtxtDominioExportacionSynergy = New Recursos.LabelText
        Me.uxtxtContraseñaExportacionSynergy = New Recursos.LabelText
        Me.uxtxtUsuarioExportacionSynergy = New Recursos.LabelText
        Me.uxtxtUrlExportacionSynergy = New Recursos.LabelText
        Me.uxtxtContraseña = New Recursos.LabelText
        Me.uxtxtBaseDatosEjecutableImportacion = New Recursos.LabelText
        Me.uxtxtDirectorioEjecutableImportacion = New Recursos.LabelText
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware = New Recursos.LabelText
        Me.uxtxtCodigoCondicionesPagoAsesorias = New Recursos.LabelText
        Me.uxtxtCodigoCondicionesPagoEmpresas = New Recursos.LabelText
        Me.uxtxtCodigoIVAEmpresaSoftware = New Recursos.LabelText
        Me.uxtxtCodigoIVAAsesorias = New Recursos.LabelText
        Me.uxtxtCodigoIVAEmpresas = New Recursos.LabelText
        Me.uxtxtCodigoArticuloEmpresaSoftware2 = New Recursos.LabelText
        Me.uxtxtCodigoArticuloEmpresaSoftware1 = New Recursos.LabelText
        Me.uxtxtCodigoArticuloAsesorias = New Recursos.LabelText
        Me.uxtxtCodigoArticuloClientes = New Recursos.LabelText
        Me.uxtxtCodigoCentroCoste = New Recursos.LabelText
        Me.uxtxtCodigoConsultor = New Recursos.LabelText
        Me.uxtxtDirectorioArchivos = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbEntidadCentroFormacion = New Recursos.LabelCombo
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'uxbtnGuardar
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(493, 563)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        'uxbtnSalir
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(559, 563)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        'uxgbx
        Me.uxgbx.Controls.Add(Me.uxcmbEntidadCentroFormacion)
        Me.uxgbx.Controls.Add(Me.uxtxtDominioExportacionSynergy)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseñaExportacionSynergy)
        Me.uxgbx.Controls.Add(Me.uxtxtUsuarioExportacionSynergy)
        Me.uxgbx.Controls.Add(Me.uxtxtUrlExportacionSynergy)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseña)
        Me.uxgbx.Controls.Add(Me.uxtxtBaseDatosEjecutableImportacion)
        Me.uxgbx.Controls.Add(Me.uxtxtDirectorioEjecutableImportacion)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoCondicionesPagoEmpresaSoftware)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoCondicionesPagoAsesorias)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoCondicionesPagoEmpresas)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoIVAEmpresaSoftware)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoIVAAsesorias)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoIVAEmpresas)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoArticuloEmpresaSoftware2)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoArticuloEmpresaSoftware1)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoArticuloAsesorias)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoArticuloClientes)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoCentroCoste)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoConsultor)
        Me.uxgbx.Controls.Add(Me.uxtxtDirectorioArchivos)
        Me.uxgbx.Location = New System.Drawing.Point(6, 8)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(613, 549)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la exportación a Globe"
        'uxtxtDominioExportacionSynergy
        Me.uxtxtDominioExportacionSynergy.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDominioExportacionSynergy.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDominioExportacionSynergy.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDominioExportacionSynergy.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtDominioExportacionSynergy.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtDominioExportacionSynergy.Formato = Nothing
        Me.uxtxtDominioExportacionSynergy.Label.AutoSize = True
        Me.uxtxtDominioExportacionSynergy.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDominioExportacionSynergy.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDominioExportacionSynergy.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDominioExportacionSynergy.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDominioExportacionSynergy.Label.Size = New System.Drawing.Size(144, 13)
        Me.uxtxtDominioExportacionSynergy.Label.TabIndex = 0
        Me.uxtxtDominioExportacionSynergy.Label.Text = "Dominio exportación Synergy"
        Me.uxtxtDominioExportacionSynergy.Location = New System.Drawing.Point(21, 512)
        Me.uxtxtDominioExportacionSynergy.MargenPanelControles = 140
        Me.uxtxtDominioExportacionSynergy.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDominioExportacionSynergy.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDominioExportacionSynergy.Name = "uxtxtDominioExportacionSynergy"
        Me.uxtxtDominioExportacionSynergy.NombreCampo = "DominioExportacionSynergy"
        Me.uxtxtDominioExportacionSynergy.NombreParametro = "@DominioExportacionSynergy"
        Me.uxtxtDominioExportacionSynergy.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtDominioExportacionSynergy.TabIndex = 20
        Me.uxtxtDominioExportacionSynergy.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDominioExportacionSynergy.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtContraseñaExportacionSynergy
        Me.uxtxtContraseñaExportacionSynergy.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaExportacionSynergy.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseñaExportacionSynergy.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseñaExportacionSynergy.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtContraseñaExportacionSynergy.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtContraseñaExportacionSynergy.Formato = Nothing
        Me.uxtxtContraseñaExportacionSynergy.Label.AutoSize = True
        Me.uxtxtContraseñaExportacionSynergy.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseñaExportacionSynergy.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseñaExportacionSynergy.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseñaExportacionSynergy.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseñaExportacionSynergy.Label.Size = New System.Drawing.Size(160, 13)
        Me.uxtxtContraseñaExportacionSynergy.Label.TabIndex = 0
        Me.uxtxtContraseñaExportacionSynergy.Label.Text = "Contraseña exportación Synergy"
        Me.uxtxtContraseñaExportacionSynergy.Location = New System.Drawing.Point(21, 488)
        Me.uxtxtContraseñaExportacionSynergy.MargenPanelControles = 140
        Me.uxtxtContraseñaExportacionSynergy.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseñaExportacionSynergy.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseñaExportacionSynergy.Name = "uxtxtContraseñaExportacionSynergy"
        Me.uxtxtContraseñaExportacionSynergy.NombreCampo = "ContraseñaExportacionSynergy"
        Me.uxtxtContraseñaExportacionSynergy.NombreParametro = "@ContraseñaExportacionSynergy"
        Me.uxtxtContraseñaExportacionSynergy.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtContraseñaExportacionSynergy.TabIndex = 19
        Me.uxtxtContraseñaExportacionSynergy.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseñaExportacionSynergy.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtUsuarioExportacionSynergy
        Me.uxtxtUsuarioExportacionSynergy.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioExportacionSynergy.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuarioExportacionSynergy.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuarioExportacionSynergy.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtUsuarioExportacionSynergy.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtUsuarioExportacionSynergy.Formato = Nothing
        Me.uxtxtUsuarioExportacionSynergy.Label.AutoSize = True
        Me.uxtxtUsuarioExportacionSynergy.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioExportacionSynergy.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuarioExportacionSynergy.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuarioExportacionSynergy.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuarioExportacionSynergy.Label.Size = New System.Drawing.Size(142, 13)
        Me.uxtxtUsuarioExportacionSynergy.Label.TabIndex = 0
        Me.uxtxtUsuarioExportacionSynergy.Label.Text = "Usuario exportación Synergy"
        Me.uxtxtUsuarioExportacionSynergy.Location = New System.Drawing.Point(21, 464)
        Me.uxtxtUsuarioExportacionSynergy.MargenPanelControles = 140
        Me.uxtxtUsuarioExportacionSynergy.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuarioExportacionSynergy.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuarioExportacionSynergy.Name = "uxtxtUsuarioExportacionSynergy"
        Me.uxtxtUsuarioExportacionSynergy.NombreCampo = "UsuarioExportacionSynergy"
        Me.uxtxtUsuarioExportacionSynergy.NombreParametro = "@UsuarioExportacionSynergy"
        Me.uxtxtUsuarioExportacionSynergy.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtUsuarioExportacionSynergy.TabIndex = 18
        Me.uxtxtUsuarioExportacionSynergy.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuarioExportacionSynergy.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtUrlExportacionSynergy
        Me.uxtxtUrlExportacionSynergy.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUrlExportacionSynergy.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUrlExportacionSynergy.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUrlExportacionSynergy.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtUrlExportacionSynergy.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtUrlExportacionSynergy.Formato = Nothing
        Me.uxtxtUrlExportacionSynergy.Label.AutoSize = True
        Me.uxtxtUrlExportacionSynergy.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUrlExportacionSynergy.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUrlExportacionSynergy.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUrlExportacionSynergy.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUrlExportacionSynergy.Label.Size = New System.Drawing.Size(119, 13)
        Me.uxtxtUrlExportacionSynergy.Label.TabIndex = 0
        Me.uxtxtUrlExportacionSynergy.Label.Text = "Url exportación Synergy"
        Me.uxtxtUrlExportacionSynergy.Location = New System.Drawing.Point(21, 440)
        Me.uxtxtUrlExportacionSynergy.MargenPanelControles = 140
        Me.uxtxtUrlExportacionSynergy.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUrlExportacionSynergy.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUrlExportacionSynergy.Name = "uxtxtUrlExportacionSynergy"
        Me.uxtxtUrlExportacionSynergy.NombreCampo = "UrlExportacionSynergy"
        Me.uxtxtUrlExportacionSynergy.NombreParametro = "@UrlExportacionSynergy"
        Me.uxtxtUrlExportacionSynergy.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtUrlExportacionSynergy.TabIndex = 17
        Me.uxtxtUrlExportacionSynergy.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUrlExportacionSynergy.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtContraseña
        Me.uxtxtContraseña.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseña.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtContraseña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtContraseña.Formato = Nothing
        Me.uxtxtContraseña.Label.AutoSize = True
        Me.uxtxtContraseña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseña.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseña.Label.Size = New System.Drawing.Size(125, 13)
        Me.uxtxtContraseña.Label.TabIndex = 0
        Me.uxtxtContraseña.Label.Text = "Contraseña de seguridad"
        Me.uxtxtContraseña.Location = New System.Drawing.Point(21, 416)
        Me.uxtxtContraseña.MargenPanelControles = 140
        Me.uxtxtContraseña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseña.Name = "uxtxtContraseña"
        Me.uxtxtContraseña.NombreCampo = "Contraseña"
        Me.uxtxtContraseña.NombreParametro = "@Contraseña"
        Me.uxtxtContraseña.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtContraseña.TabIndex = 16
        Me.uxtxtContraseña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtBaseDatosEjecutableImportacion
        Me.uxtxtBaseDatosEjecutableImportacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtBaseDatosEjecutableImportacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtBaseDatosEjecutableImportacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtBaseDatosEjecutableImportacion.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtBaseDatosEjecutableImportacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtBaseDatosEjecutableImportacion.Formato = Nothing
        Me.uxtxtBaseDatosEjecutableImportacion.Label.AutoSize = True
        Me.uxtxtBaseDatosEjecutableImportacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtBaseDatosEjecutableImportacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtBaseDatosEjecutableImportacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtBaseDatosEjecutableImportacion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtBaseDatosEjecutableImportacion.Label.Size = New System.Drawing.Size(216, 13)
        Me.uxtxtBaseDatosEjecutableImportacion.Label.TabIndex = 0
        Me.uxtxtBaseDatosEjecutableImportacion.Label.Text = "Base de datos del ejecutable de importación"
        Me.uxtxtBaseDatosEjecutableImportacion.Location = New System.Drawing.Point(21, 392)
        Me.uxtxtBaseDatosEjecutableImportacion.MargenPanelControles = 140
        Me.uxtxtBaseDatosEjecutableImportacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtBaseDatosEjecutableImportacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtBaseDatosEjecutableImportacion.Name = "uxtxtBaseDatosEjecutableImportacion"
        Me.uxtxtBaseDatosEjecutableImportacion.NombreCampo = "BaseDatosEjecutableImportacion"
        Me.uxtxtBaseDatosEjecutableImportacion.NombreParametro = "@BaseDatosEjecutableImportacion"
        Me.uxtxtBaseDatosEjecutableImportacion.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtBaseDatosEjecutableImportacion.TabIndex = 15
        Me.uxtxtBaseDatosEjecutableImportacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtBaseDatosEjecutableImportacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtDirectorioEjecutableImportacion
        Me.uxtxtDirectorioEjecutableImportacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorioEjecutableImportacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDirectorioEjecutableImportacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDirectorioEjecutableImportacion.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtDirectorioEjecutableImportacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtDirectorioEjecutableImportacion.Formato = Nothing
        Me.uxtxtDirectorioEjecutableImportacion.Label.AutoSize = True
        Me.uxtxtDirectorioEjecutableImportacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorioEjecutableImportacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDirectorioEjecutableImportacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDirectorioEjecutableImportacion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDirectorioEjecutableImportacion.Label.Size = New System.Drawing.Size(193, 13)
        Me.uxtxtDirectorioEjecutableImportacion.Label.TabIndex = 0
        Me.uxtxtDirectorioEjecutableImportacion.Label.Text = "Directorio del ejecutable de importación"
        Me.uxtxtDirectorioEjecutableImportacion.Location = New System.Drawing.Point(21, 368)
        Me.uxtxtDirectorioEjecutableImportacion.MargenPanelControles = 140
        Me.uxtxtDirectorioEjecutableImportacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDirectorioEjecutableImportacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDirectorioEjecutableImportacion.Name = "uxtxtDirectorioEjecutableImportacion"
        Me.uxtxtDirectorioEjecutableImportacion.NombreCampo = "DirectorioEjecutableImportacion"
        Me.uxtxtDirectorioEjecutableImportacion.NombreParametro = "@DirectorioEjecutableImportacion"
        Me.uxtxtDirectorioEjecutableImportacion.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtDirectorioEjecutableImportacion.TabIndex = 14
        Me.uxtxtDirectorioEjecutableImportacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDirectorioEjecutableImportacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoCondicionesPagoEmpresaSoftware
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Formato = Nothing
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.AutoSize = True
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.Size = New System.Drawing.Size(243, 13)
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.TabIndex = 0
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Label.Text = "Código de condiciones de pago empresa software"
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Location = New System.Drawing.Point(21, 344)
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.MargenPanelControles = 140
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Name = "uxtxtCodigoCondicionesPagoEmpresaSoftware"
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.NombreCampo = "CodigoCondicionesPagoEmpresaSoftware"
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.NombreParametro = "@CodigoCondicionesPagoEmpresaSoftware"
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.TabIndex = 13
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoCondicionesPagoEmpresaSoftware.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoCondicionesPagoAsesorias
        Me.uxtxtCodigoCondicionesPagoAsesorias.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCondicionesPagoAsesorias.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoCondicionesPagoAsesorias.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoCondicionesPagoAsesorias.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoCondicionesPagoAsesorias.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoCondicionesPagoAsesorias.Formato = Nothing
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.AutoSize = True
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.Size = New System.Drawing.Size(206, 13)
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.TabIndex = 0
        Me.uxtxtCodigoCondicionesPagoAsesorias.Label.Text = "Código de condiciones de pago asesorías"
        Me.uxtxtCodigoCondicionesPagoAsesorias.Location = New System.Drawing.Point(21, 320)
        Me.uxtxtCodigoCondicionesPagoAsesorias.MargenPanelControles = 140
        Me.uxtxtCodigoCondicionesPagoAsesorias.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoCondicionesPagoAsesorias.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoCondicionesPagoAsesorias.Name = "uxtxtCodigoCondicionesPagoAsesorias"
        Me.uxtxtCodigoCondicionesPagoAsesorias.NombreCampo = "CodigoCondicionesPagoAsesorias"
        Me.uxtxtCodigoCondicionesPagoAsesorias.NombreParametro = "@CodigoCondicionesPagoAsesorias"
        Me.uxtxtCodigoCondicionesPagoAsesorias.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoCondicionesPagoAsesorias.TabIndex = 12
        Me.uxtxtCodigoCondicionesPagoAsesorias.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoCondicionesPagoAsesorias.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoCondicionesPagoEmpresas
        Me.uxtxtCodigoCondicionesPagoEmpresas.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCondicionesPagoEmpresas.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoCondicionesPagoEmpresas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoCondicionesPagoEmpresas.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoCondicionesPagoEmpresas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoCondicionesPagoEmpresas.Formato = Nothing
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.AutoSize = True
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.Size = New System.Drawing.Size(205, 13)
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.TabIndex = 0
        Me.uxtxtCodigoCondicionesPagoEmpresas.Label.Text = "Código de condiciones de pago empresas"
        Me.uxtxtCodigoCondicionesPagoEmpresas.Location = New System.Drawing.Point(21, 296)
        Me.uxtxtCodigoCondicionesPagoEmpresas.MargenPanelControles = 140
        Me.uxtxtCodigoCondicionesPagoEmpresas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoCondicionesPagoEmpresas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoCondicionesPagoEmpresas.Name = "uxtxtCodigoCondicionesPagoEmpresas"
        Me.uxtxtCodigoCondicionesPagoEmpresas.NombreCampo = "CodigoCondicionesPagoEmpresas"
        Me.uxtxtCodigoCondicionesPagoEmpresas.NombreParametro = "@CodigoCondicionesPagoEmpresas"
        Me.uxtxtCodigoCondicionesPagoEmpresas.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoCondicionesPagoEmpresas.TabIndex = 11
        Me.uxtxtCodigoCondicionesPagoEmpresas.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoCondicionesPagoEmpresas.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoIVAEmpresaSoftware
        Me.uxtxtCodigoIVAEmpresaSoftware.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoIVAEmpresaSoftware.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoIVAEmpresaSoftware.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoIVAEmpresaSoftware.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoIVAEmpresaSoftware.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoIVAEmpresaSoftware.Formato = Nothing
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.AutoSize = True
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.Size = New System.Drawing.Size(161, 13)
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.TabIndex = 0
        Me.uxtxtCodigoIVAEmpresaSoftware.Label.Text = "Código de IVA empresa software"
        Me.uxtxtCodigoIVAEmpresaSoftware.Location = New System.Drawing.Point(21, 272)
        Me.uxtxtCodigoIVAEmpresaSoftware.MargenPanelControles = 140
        Me.uxtxtCodigoIVAEmpresaSoftware.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoIVAEmpresaSoftware.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoIVAEmpresaSoftware.Name = "uxtxtCodigoIVAEmpresaSoftware"
        Me.uxtxtCodigoIVAEmpresaSoftware.NombreCampo = "CodigoIVAEmpresaSoftware"
        Me.uxtxtCodigoIVAEmpresaSoftware.NombreParametro = "@CodigoIVAEmpresaSoftware"
        Me.uxtxtCodigoIVAEmpresaSoftware.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoIVAEmpresaSoftware.TabIndex = 10
        Me.uxtxtCodigoIVAEmpresaSoftware.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoIVAEmpresaSoftware.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoIVAAsesorias
        Me.uxtxtCodigoIVAAsesorias.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoIVAAsesorias.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoIVAAsesorias.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoIVAAsesorias.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoIVAAsesorias.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoIVAAsesorias.Formato = Nothing
        Me.uxtxtCodigoIVAAsesorias.Label.AutoSize = True
        Me.uxtxtCodigoIVAAsesorias.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoIVAAsesorias.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoIVAAsesorias.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoIVAAsesorias.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoIVAAsesorias.Label.Size = New System.Drawing.Size(124, 13)
        Me.uxtxtCodigoIVAAsesorias.Label.TabIndex = 0
        Me.uxtxtCodigoIVAAsesorias.Label.Text = "Código de IVA asesorías"
        Me.uxtxtCodigoIVAAsesorias.Location = New System.Drawing.Point(21, 248)
        Me.uxtxtCodigoIVAAsesorias.MargenPanelControles = 140
        Me.uxtxtCodigoIVAAsesorias.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoIVAAsesorias.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoIVAAsesorias.Name = "uxtxtCodigoIVAAsesorias"
        Me.uxtxtCodigoIVAAsesorias.NombreCampo = "CodigoIVAAsesorias"
        Me.uxtxtCodigoIVAAsesorias.NombreParametro = "@CodigoIVAAsesorias"
        Me.uxtxtCodigoIVAAsesorias.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoIVAAsesorias.TabIndex = 9
        Me.uxtxtCodigoIVAAsesorias.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoIVAAsesorias.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoIVAEmpresas
        Me.uxtxtCodigoIVAEmpresas.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoIVAEmpresas.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoIVAEmpresas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoIVAEmpresas.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoIVAEmpresas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoIVAEmpresas.Formato = Nothing
        Me.uxtxtCodigoIVAEmpresas.Label.AutoSize = True
        Me.uxtxtCodigoIVAEmpresas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoIVAEmpresas.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoIVAEmpresas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoIVAEmpresas.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoIVAEmpresas.Label.Size = New System.Drawing.Size(123, 13)
        Me.uxtxtCodigoIVAEmpresas.Label.TabIndex = 0
        Me.uxtxtCodigoIVAEmpresas.Label.Text = "Código de IVA empresas"
        Me.uxtxtCodigoIVAEmpresas.Location = New System.Drawing.Point(21, 224)
        Me.uxtxtCodigoIVAEmpresas.MargenPanelControles = 140
        Me.uxtxtCodigoIVAEmpresas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoIVAEmpresas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoIVAEmpresas.Name = "uxtxtCodigoIVAEmpresas"
        Me.uxtxtCodigoIVAEmpresas.NombreCampo = "CodigoIVAEmpresas"
        Me.uxtxtCodigoIVAEmpresas.NombreParametro = "@CodigoIVAEmpresas"
        Me.uxtxtCodigoIVAEmpresas.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoIVAEmpresas.TabIndex = 8
        Me.uxtxtCodigoIVAEmpresas.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoIVAEmpresas.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoArticuloEmpresaSoftware2
        Me.uxtxtCodigoArticuloEmpresaSoftware2.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloEmpresaSoftware2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoArticuloEmpresaSoftware2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoArticuloEmpresaSoftware2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Formato = Nothing
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.AutoSize = True
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.Size = New System.Drawing.Size(204, 13)
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.TabIndex = 0
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Label.Text = "Código de artículo de empresa software 2"
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Location = New System.Drawing.Point(21, 200)
        Me.uxtxtCodigoArticuloEmpresaSoftware2.MargenPanelControles = 140
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoArticuloEmpresaSoftware2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Name = "uxtxtCodigoArticuloEmpresaSoftware2"
        Me.uxtxtCodigoArticuloEmpresaSoftware2.NombreCampo = "CodigoArticuloEmpresaSoftware2"
        Me.uxtxtCodigoArticuloEmpresaSoftware2.NombreParametro = "@CodigoArticuloEmpresaSoftware2"
        Me.uxtxtCodigoArticuloEmpresaSoftware2.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoArticuloEmpresaSoftware2.TabIndex = 7
        Me.uxtxtCodigoArticuloEmpresaSoftware2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoArticuloEmpresaSoftware2.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoArticuloEmpresaSoftware1
        Me.uxtxtCodigoArticuloEmpresaSoftware1.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloEmpresaSoftware1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoArticuloEmpresaSoftware1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoArticuloEmpresaSoftware1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Formato = Nothing
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.AutoSize = True
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.Size = New System.Drawing.Size(204, 13)
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.TabIndex = 0
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Label.Text = "Código de artículo de empresa software 1"
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Location = New System.Drawing.Point(21, 176)
        Me.uxtxtCodigoArticuloEmpresaSoftware1.MargenPanelControles = 140
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoArticuloEmpresaSoftware1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Name = "uxtxtCodigoArticuloEmpresaSoftware1"
        Me.uxtxtCodigoArticuloEmpresaSoftware1.NombreCampo = "CodigoArticuloEmpresaSoftware1"
        Me.uxtxtCodigoArticuloEmpresaSoftware1.NombreParametro = "@CodigoArticuloEmpresaSoftware1"
        Me.uxtxtCodigoArticuloEmpresaSoftware1.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoArticuloEmpresaSoftware1.TabIndex = 6
        Me.uxtxtCodigoArticuloEmpresaSoftware1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoArticuloEmpresaSoftware1.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoArticuloAsesorias
        Me.uxtxtCodigoArticuloAsesorias.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloAsesorias.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoArticuloAsesorias.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoArticuloAsesorias.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoArticuloAsesorias.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoArticuloAsesorias.Formato = Nothing
        Me.uxtxtCodigoArticuloAsesorias.Label.AutoSize = True
        Me.uxtxtCodigoArticuloAsesorias.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloAsesorias.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoArticuloAsesorias.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoArticuloAsesorias.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoArticuloAsesorias.Label.Size = New System.Drawing.Size(158, 13)
        Me.uxtxtCodigoArticuloAsesorias.Label.TabIndex = 0
        Me.uxtxtCodigoArticuloAsesorias.Label.Text = "Código de artículo de asesorías"
        Me.uxtxtCodigoArticuloAsesorias.Location = New System.Drawing.Point(21, 152)
        Me.uxtxtCodigoArticuloAsesorias.MargenPanelControles = 140
        Me.uxtxtCodigoArticuloAsesorias.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoArticuloAsesorias.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoArticuloAsesorias.Name = "uxtxtCodigoArticuloAsesorias"
        Me.uxtxtCodigoArticuloAsesorias.NombreCampo = "CodigoArticuloAsesorias"
        Me.uxtxtCodigoArticuloAsesorias.NombreParametro = "@CodigoArticuloAsesorias"
        Me.uxtxtCodigoArticuloAsesorias.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoArticuloAsesorias.TabIndex = 5
        Me.uxtxtCodigoArticuloAsesorias.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoArticuloAsesorias.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoArticuloClientes
        Me.uxtxtCodigoArticuloClientes.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloClientes.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoArticuloClientes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoArticuloClientes.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoArticuloClientes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoArticuloClientes.Formato = Nothing
        Me.uxtxtCodigoArticuloClientes.Label.AutoSize = True
        Me.uxtxtCodigoArticuloClientes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoArticuloClientes.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoArticuloClientes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoArticuloClientes.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoArticuloClientes.Label.Size = New System.Drawing.Size(148, 13)
        Me.uxtxtCodigoArticuloClientes.Label.TabIndex = 0
        Me.uxtxtCodigoArticuloClientes.Label.Text = "Código de artículo de clientes"
        Me.uxtxtCodigoArticuloClientes.Location = New System.Drawing.Point(21, 128)
        Me.uxtxtCodigoArticuloClientes.MargenPanelControles = 140
        Me.uxtxtCodigoArticuloClientes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoArticuloClientes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoArticuloClientes.Name = "uxtxtCodigoArticuloClientes"
        Me.uxtxtCodigoArticuloClientes.NombreCampo = "CodigoArticuloClientes"
        Me.uxtxtCodigoArticuloClientes.NombreParametro = "@CodigoArticuloClientes"
        Me.uxtxtCodigoArticuloClientes.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoArticuloClientes.TabIndex = 4
        Me.uxtxtCodigoArticuloClientes.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoArticuloClientes.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoCentroCoste
        Me.uxtxtCodigoCentroCoste.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCentroCoste.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoCentroCoste.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoCentroCoste.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoCentroCoste.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoCentroCoste.Formato = Nothing
        Me.uxtxtCodigoCentroCoste.Label.AutoSize = True
        Me.uxtxtCodigoCentroCoste.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCentroCoste.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoCentroCoste.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoCentroCoste.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoCentroCoste.Label.Size = New System.Drawing.Size(132, 13)
        Me.uxtxtCodigoCentroCoste.Label.TabIndex = 0
        Me.uxtxtCodigoCentroCoste.Label.Text = "Código de centro de coste"
        Me.uxtxtCodigoCentroCoste.Location = New System.Drawing.Point(21, 104)
        Me.uxtxtCodigoCentroCoste.MargenPanelControles = 140
        Me.uxtxtCodigoCentroCoste.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoCentroCoste.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoCentroCoste.Name = "uxtxtCodigoCentroCoste"
        Me.uxtxtCodigoCentroCoste.NombreCampo = "CodigoCentroCoste"
        Me.uxtxtCodigoCentroCoste.NombreParametro = "@CodigoCentroCoste"
        Me.uxtxtCodigoCentroCoste.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoCentroCoste.TabIndex = 3
        Me.uxtxtCodigoCentroCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoCentroCoste.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtCodigoConsultor
        Me.uxtxtCodigoConsultor.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoConsultor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoConsultor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoConsultor.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodigoConsultor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodigoConsultor.Formato = Nothing
        Me.uxtxtCodigoConsultor.Label.AutoSize = True
        Me.uxtxtCodigoConsultor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoConsultor.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoConsultor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoConsultor.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoConsultor.Label.Size = New System.Drawing.Size(101, 13)
        Me.uxtxtCodigoConsultor.Label.TabIndex = 0
        Me.uxtxtCodigoConsultor.Label.Text = "Código de consultor"
        Me.uxtxtCodigoConsultor.Location = New System.Drawing.Point(21, 80)
        Me.uxtxtCodigoConsultor.MargenPanelControles = 140
        Me.uxtxtCodigoConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoConsultor.Name = "uxtxtCodigoConsultor"
        Me.uxtxtCodigoConsultor.NombreCampo = "CodigoConsultor"
        Me.uxtxtCodigoConsultor.NombreParametro = "@CodigoConsultor"
        Me.uxtxtCodigoConsultor.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtCodigoConsultor.TabIndex = 2
        Me.uxtxtCodigoConsultor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoConsultor.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxtxtDirectorioArchivos
        Me.uxtxtDirectorioArchivos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorioArchivos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDirectorioArchivos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDirectorioArchivos.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtDirectorioArchivos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtDirectorioArchivos.Formato = Nothing
        Me.uxtxtDirectorioArchivos.Label.AutoSize = True
        Me.uxtxtDirectorioArchivos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorioArchivos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDirectorioArchivos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDirectorioArchivos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDirectorioArchivos.Label.Size = New System.Drawing.Size(110, 13)
        Me.uxtxtDirectorioArchivos.Label.TabIndex = 0
        Me.uxtxtDirectorioArchivos.Label.Text = "Directorio de archivos"
        Me.uxtxtDirectorioArchivos.Location = New System.Drawing.Point(21, 56)
        Me.uxtxtDirectorioArchivos.MargenPanelControles = 140
        Me.uxtxtDirectorioArchivos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDirectorioArchivos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDirectorioArchivos.Name = "uxtxtDirectorioArchivos"
        Me.uxtxtDirectorioArchivos.NombreCampo = "DirectorioArchivos"
        Me.uxtxtDirectorioArchivos.NombreParametro = "@DirectorioArchivos"
        Me.uxtxtDirectorioArchivos.Size = New System.Drawing.Size(571, 24)
        Me.uxtxtDirectorioArchivos.TabIndex = 1
        Me.uxtxtDirectorioArchivos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDirectorioArchivos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.General
        'uxErrorProvider
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        'uxMenuGrid
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        'uxcmbEntidadCentroFormacion
        Me.uxcmbEntidadCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEntidadCentroFormacion.AutoCargarDatos = True
        Me.uxcmbEntidadCentroFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEntidadCentroFormacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEntidadCentroFormacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEntidadCentroFormacion.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbEntidadCentroFormacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxcmbEntidadCentroFormacion.FormularioLink = Nothing
        Me.uxcmbEntidadCentroFormacion.Label.AutoSize = True
        Me.uxcmbEntidadCentroFormacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEntidadCentroFormacion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEntidadCentroFormacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEntidadCentroFormacion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEntidadCentroFormacion.Label.Size = New System.Drawing.Size(105, 13)
        Me.uxcmbEntidadCentroFormacion.Label.TabIndex = 0
        Me.uxcmbEntidadCentroFormacion.Label.Text = "Centro de formación"
        Me.uxcmbEntidadCentroFormacion.Location = New System.Drawing.Point(21, 22)
        Me.uxcmbEntidadCentroFormacion.MargenPanelControles = 0
        Me.uxcmbEntidadCentroFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEntidadCentroFormacion.MiembroMostrar = "NombreComercial"
        Me.uxcmbEntidadCentroFormacion.MiembroValor = "IdEntidad"
        Me.uxcmbEntidadCentroFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEntidadCentroFormacion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo
        Me.uxcmbEntidadCentroFormacion.Name = "uxcmbEntidadCentroFormacion"
        Me.uxcmbEntidadCentroFormacion.NombreCampo = "IdEntidadCentroFormacion"
        Me.uxcmbEntidadCentroFormacion.NombreParametro = "@IdEntidadCentroFormacion"
        Me.uxcmbEntidadCentroFormacion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicionEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "21"))
        Me.uxcmbEntidadCentroFormacion.ProcSelect = "up_cf_Entidades_Select"
        Me.uxcmbEntidadCentroFormacion.Size = New System.Drawing.Size(571, 24)
        Me.uxcmbEntidadCentroFormacion.TabIndex = 0
        'ConfiguracionesExportacionModiForm
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(624, 621)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxgbx)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ConfiguracionesExportacionModiForm"
        Me.NombreId = "@IdConfiguracionExportacion"
        Me.NombreIdRegistro = "IdConfiguracionExportacion"
        Me.ProcDelete = "up_cf_ConfiguracionesExportacion_Delete"
        Me.ProcInsert = "up_cf_ConfiguracionesExportacion_InsertYUpdate"
        Me.ProcSelect = "up_cf_ConfiguracionesExportacion_Select"
        Me.ProcUpdate = "up_cf_ConfiguracionesExportacion_InsertYUpdate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Configurar16"
        Me.Text = "Configuraciones de exportación"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.AccessProgress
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
    Friend WithEvents uxtxtDirectorioArchivos As Recursos.LabelText
    Friend WithEvents uxtxtCodigoIVAEmpresas As Recursos.LabelText
    Friend WithEvents uxtxtCodigoArticuloEmpresaSoftware2 As Recursos.LabelText
    Friend WithEvents uxtxtCodigoArticuloEmpresaSoftware1 As Recursos.LabelText
    Friend WithEvents uxtxtCodigoArticuloAsesorias As Recursos.LabelText
    Friend WithEvents uxtxtCodigoArticuloClientes As Recursos.LabelText
    Friend WithEvents uxtxtCodigoCentroCoste As Recursos.LabelText
    Friend WithEvents uxtxtCodigoConsultor As Recursos.LabelText
    Friend WithEvents uxtxtCodigoCondicionesPagoEmpresaSoftware As Recursos.LabelText
    Friend WithEvents uxtxtCodigoCondicionesPagoAsesorias As Recursos.LabelText
    Friend WithEvents uxtxtCodigoCondicionesPagoEmpresas As Recursos.LabelText
    Friend WithEvents uxtxtCodigoIVAEmpresaSoftware As Recursos.LabelText
    Friend WithEvents uxtxtCodigoIVAAsesorias As Recursos.LabelText
    Friend WithEvents uxtxtBaseDatosEjecutableImportacion As Recursos.LabelText
    Friend WithEvents uxtxtDirectorioEjecutableImportacion As Recursos.LabelText
    Friend WithEvents uxtxtContraseña As Recursos.LabelText
    Friend WithEvents uxtxtUsuarioExportacionSynergy As Recursos.LabelText
    Friend WithEvents uxtxtUrlExportacionSynergy As Recursos.LabelText
    Friend WithEvents uxtxtDominioExportacionSynergy As Recursos.LabelText
    Friend WithEvents uxtxtContraseñaExportacionSynergy As Recursos.LabelText
    Friend WithEvents uxcmbEntidadCentroFormacion As Recursos.LabelCombo
End Class
