<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosConfiguracionGeneralModiForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AvisosConfiguracionGeneralModiForm))
        Dim ToolTipRow10 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow11 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow40 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow41 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow42 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow43 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxtxtExtensionesProhibidasEmail = New Recursos.LabelText
        Me.uxnudReintentosEnvio = New Recursos.LabelNumeric
        Me.uxtxtNombreServidorBaseDatos = New Recursos.LabelText
        Me.uxtxtNombreJobEnvioRegistroAvisos = New Recursos.LabelText
        Me.uxgbxEmail = New System.Windows.Forms.GroupBox
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail = New Recursos.LabelText
        Me.uxlblSegundos = New System.Windows.Forms.Label
        Me.uxnudIntervaloReintentosEnvioEmail = New Recursos.LabelNumeric
        Me.uxfndIdFondoEmail = New Recursos.LabelBuscar
        Me.uxfndIdProveedorServicioEmail = New Recursos.LabelBuscar
        Me.uxfndIdRemitenteEmail = New Recursos.LabelBuscar
        Me.uxlblAccesibleEquipoLocal = New System.Windows.Forms.Label
        Me.uxlblAccesibleBaseDatos = New System.Windows.Forms.Label
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFax = New System.Windows.Forms.GroupBox
        Me.uxfndIdFondoFax = New Recursos.LabelBuscar
        Me.uxfndIdProveedorServicioFax = New Recursos.LabelBuscar
        Me.uxfndIdRemitenteFax = New Recursos.LabelBuscar
        Me.uxgbxSMS = New System.Windows.Forms.GroupBox
        Me.uxfndIdProveedorServicioSMS = New Recursos.LabelBuscar
        Me.uxfndIdRemitenteSMS = New Recursos.LabelBuscar
        Me.uxgbxGeneral = New System.Windows.Forms.GroupBox
        Me.uxcmbIdTipoMetodoEnvio = New Recursos.LabelCombo
        Me.uxfndIdCuentaFTP = New Recursos.LabelBuscar
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxlblNota = New System.Windows.Forms.Label
        Me.uxgbxDatabaseMail = New System.Windows.Forms.GroupBox
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxEmail.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFax.SuspendLayout()
        Me.uxgbxSMS.SuspendLayout()
        Me.uxgbxGeneral.SuspendLayout()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatabaseMail.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(661, 504)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 4
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(727, 504)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxtxtExtensionesProhibidasEmail
        '
        Me.uxtxtExtensionesProhibidasEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtExtensionesProhibidasEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExtensionesProhibidasEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtExtensionesProhibidasEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtExtensionesProhibidasEmail.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtExtensionesProhibidasEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtExtensionesProhibidasEmail.Formato = Nothing
        Me.uxtxtExtensionesProhibidasEmail.Label.AutoSize = True
        Me.uxtxtExtensionesProhibidasEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExtensionesProhibidasEmail.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtExtensionesProhibidasEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtExtensionesProhibidasEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtExtensionesProhibidasEmail.Label.Size = New System.Drawing.Size(181, 13)
        Me.uxtxtExtensionesProhibidasEmail.Label.TabIndex = 0
        Me.uxtxtExtensionesProhibidasEmail.Label.Text = "Ext. de archivo adjunto prohibidas *"
        Me.uxtxtExtensionesProhibidasEmail.Location = New System.Drawing.Point(17, 41)
        Me.uxtxtExtensionesProhibidasEmail.MargenPanelControles = 75
        Me.uxtxtExtensionesProhibidasEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtExtensionesProhibidasEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtExtensionesProhibidasEmail.Name = "uxtxtExtensionesProhibidasEmail"
        Me.uxtxtExtensionesProhibidasEmail.NombreCampo = "ExtensionesProhibidasEmail"
        Me.uxtxtExtensionesProhibidasEmail.NombreParametro = "@ExtensionesProhibidasEmail"
        Me.uxtxtExtensionesProhibidasEmail.Size = New System.Drawing.Size(744, 24)
        Me.uxtxtExtensionesProhibidasEmail.TabIndex = 6
        Me.uxtxtExtensionesProhibidasEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtExtensionesProhibidasEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxnudReintentosEnvio
        '
        Me.uxnudReintentosEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxnudReintentosEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudReintentosEnvio.DecimalPlaces = 0
        Me.uxnudReintentosEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudReintentosEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudReintentosEnvio.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudReintentosEnvio.Label.AutoSize = True
        Me.uxnudReintentosEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudReintentosEnvio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudReintentosEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudReintentosEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxnudReintentosEnvio.Label.Size = New System.Drawing.Size(112, 13)
        Me.uxnudReintentosEnvio.Label.TabIndex = 0
        Me.uxnudReintentosEnvio.Label.Text = "Reintentos de envío *"
        Me.uxnudReintentosEnvio.Location = New System.Drawing.Point(17, 17)
        Me.uxnudReintentosEnvio.MargenPanelControles = 75
        Me.uxnudReintentosEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudReintentosEnvio.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxnudReintentosEnvio.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudReintentosEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudReintentosEnvio.Name = "uxnudReintentosEnvio"
        Me.uxnudReintentosEnvio.NombreCampo = "ReintentosEnvioEmail"
        Me.uxnudReintentosEnvio.NombreParametro = "@ReintentosEnvioEmail"
        Me.uxnudReintentosEnvio.Size = New System.Drawing.Size(248, 24)
        Me.uxnudReintentosEnvio.TabIndex = 3
        Me.uxnudReintentosEnvio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudReintentosEnvio.ThousandsSeparator = False
        Me.uxnudReintentosEnvio.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxtxtNombreServidorBaseDatos
        '
        Me.uxtxtNombreServidorBaseDatos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreServidorBaseDatos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreServidorBaseDatos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreServidorBaseDatos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreServidorBaseDatos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombreServidorBaseDatos.ForeColor = System.Drawing.Color.DimGray
        Me.uxtxtNombreServidorBaseDatos.Formato = Nothing
        Me.uxtxtNombreServidorBaseDatos.Label.AutoSize = True
        Me.uxtxtNombreServidorBaseDatos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreServidorBaseDatos.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreServidorBaseDatos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreServidorBaseDatos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreServidorBaseDatos.Label.Size = New System.Drawing.Size(110, 13)
        Me.uxtxtNombreServidorBaseDatos.Label.TabIndex = 0
        Me.uxtxtNombreServidorBaseDatos.Label.Text = "Nombre servidor y bd"
        Me.uxtxtNombreServidorBaseDatos.Location = New System.Drawing.Point(361, 41)
        Me.uxtxtNombreServidorBaseDatos.MargenPanelControles = 0
        Me.uxtxtNombreServidorBaseDatos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreServidorBaseDatos.MaxLength = 200
        Me.uxtxtNombreServidorBaseDatos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreServidorBaseDatos.Name = "uxtxtNombreServidorBaseDatos"
        Me.uxtxtNombreServidorBaseDatos.NombreCampo = "NombreServidorBaseDatos"
        Me.uxtxtNombreServidorBaseDatos.NombreParametro = "@NombreServidorBaseDatos"
        Me.uxtxtNombreServidorBaseDatos.Size = New System.Drawing.Size(213, 24)
        Me.uxtxtNombreServidorBaseDatos.TabIndex = 2
        Me.uxtxtNombreServidorBaseDatos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreServidorBaseDatos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        Me.uxtxtNombreServidorBaseDatos.Visible = False
        '
        'uxtxtNombreJobEnvioRegistroAvisos
        '
        Me.uxtxtNombreJobEnvioRegistroAvisos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreJobEnvioRegistroAvisos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreJobEnvioRegistroAvisos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreJobEnvioRegistroAvisos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreJobEnvioRegistroAvisos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreJobEnvioRegistroAvisos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombreJobEnvioRegistroAvisos.ForeColor = System.Drawing.Color.DimGray
        Me.uxtxtNombreJobEnvioRegistroAvisos.Formato = Nothing
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.AutoSize = True
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.TabIndex = 0
        Me.uxtxtNombreJobEnvioRegistroAvisos.Label.Text = "Job"
        Me.uxtxtNombreJobEnvioRegistroAvisos.Location = New System.Drawing.Point(588, 41)
        Me.uxtxtNombreJobEnvioRegistroAvisos.MargenPanelControles = -85
        Me.uxtxtNombreJobEnvioRegistroAvisos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreJobEnvioRegistroAvisos.MaxLength = 200
        Me.uxtxtNombreJobEnvioRegistroAvisos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreJobEnvioRegistroAvisos.Name = "uxtxtNombreJobEnvioRegistroAvisos"
        Me.uxtxtNombreJobEnvioRegistroAvisos.NombreCampo = "NombreJobEnvioRegistroAvisos"
        Me.uxtxtNombreJobEnvioRegistroAvisos.NombreParametro = "@NombreJobEnvioRegistroAvisos"
        Me.uxtxtNombreJobEnvioRegistroAvisos.Size = New System.Drawing.Size(173, 24)
        Me.uxtxtNombreJobEnvioRegistroAvisos.TabIndex = 3
        Me.uxtxtNombreJobEnvioRegistroAvisos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreJobEnvioRegistroAvisos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        Me.uxtxtNombreJobEnvioRegistroAvisos.Visible = False
        '
        'uxgbxEmail
        '
        Me.uxgbxEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEmail.Controls.Add(Me.uxfndIdFondoEmail)
        Me.uxgbxEmail.Controls.Add(Me.uxfndIdProveedorServicioEmail)
        Me.uxgbxEmail.Controls.Add(Me.uxfndIdRemitenteEmail)
        Me.uxgbxEmail.Controls.Add(Me.uxlblAccesibleEquipoLocal)
        Me.uxgbxEmail.Controls.Add(Me.uxlblAccesibleBaseDatos)
        Me.uxgbxEmail.Location = New System.Drawing.Point(6, 92)
        Me.uxgbxEmail.Name = "uxgbxEmail"
        Me.uxgbxEmail.Size = New System.Drawing.Size(781, 98)
        Me.uxgbxEmail.TabIndex = 1
        Me.uxgbxEmail.TabStop = False
        Me.uxgbxEmail.Text = "Configuración para correo electrónico"
        '
        'uxtxtRutaTemporalArchivosAdjuntosEmail
        '
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Formato = Nothing
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.AutoSize = True
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.Size = New System.Drawing.Size(187, 13)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.TabIndex = 0
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Label.Text = "Ruta temporal de archivos adjuntos *"
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Location = New System.Drawing.Point(17, 65)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.MargenPanelControles = 75
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Name = "uxtxtRutaTemporalArchivosAdjuntosEmail"
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.NombreCampo = "RutaTemporalArchivosAdjuntosEmail"
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.NombreParametro = "@RutaTemporalArchivosAdjuntosEmail"
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.Size = New System.Drawing.Size(744, 24)
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.TabIndex = 7
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaTemporalArchivosAdjuntosEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxlblSegundos
        '
        Me.uxlblSegundos.AutoSize = True
        Me.uxlblSegundos.Location = New System.Drawing.Point(552, 21)
        Me.uxlblSegundos.Name = "uxlblSegundos"
        Me.uxlblSegundos.Size = New System.Drawing.Size(61, 13)
        Me.uxlblSegundos.TabIndex = 5
        Me.uxlblSegundos.Text = "(segundos)"
        '
        'uxnudIntervaloReintentosEnvioEmail
        '
        Me.uxnudIntervaloReintentosEnvioEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxnudIntervaloReintentosEnvioEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudIntervaloReintentosEnvioEmail.DecimalPlaces = 0
        Me.uxnudIntervaloReintentosEnvioEmail.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudIntervaloReintentosEnvioEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudIntervaloReintentosEnvioEmail.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudIntervaloReintentosEnvioEmail.Label.AutoSize = True
        Me.uxnudIntervaloReintentosEnvioEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudIntervaloReintentosEnvioEmail.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudIntervaloReintentosEnvioEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudIntervaloReintentosEnvioEmail.Label.Name = "uxlblEtiqueta"
        Me.uxnudIntervaloReintentosEnvioEmail.Label.Size = New System.Drawing.Size(185, 13)
        Me.uxnudIntervaloReintentosEnvioEmail.Label.TabIndex = 0
        Me.uxnudIntervaloReintentosEnvioEmail.Label.Text = "Intervalo entre reintentos de envío *"
        Me.uxnudIntervaloReintentosEnvioEmail.Location = New System.Drawing.Point(301, 17)
        Me.uxnudIntervaloReintentosEnvioEmail.MargenPanelControles = 75
        Me.uxnudIntervaloReintentosEnvioEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudIntervaloReintentosEnvioEmail.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.uxnudIntervaloReintentosEnvioEmail.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.uxnudIntervaloReintentosEnvioEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudIntervaloReintentosEnvioEmail.Name = "uxnudIntervaloReintentosEnvioEmail"
        Me.uxnudIntervaloReintentosEnvioEmail.NombreCampo = "IntervaloReintentosEnvioEmail"
        Me.uxnudIntervaloReintentosEnvioEmail.NombreParametro = "@IntervaloReintentosEnvioEmail"
        Me.uxnudIntervaloReintentosEnvioEmail.Size = New System.Drawing.Size(248, 24)
        Me.uxnudIntervaloReintentosEnvioEmail.TabIndex = 4
        Me.uxnudIntervaloReintentosEnvioEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudIntervaloReintentosEnvioEmail.ThousandsSeparator = False
        Me.uxnudIntervaloReintentosEnvioEmail.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfndIdFondoEmail
        '
        Me.uxfndIdFondoEmail.AnchoListBox = 0
        Me.uxfndIdFondoEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdFondoEmail.AutoCargarDatos = True
        Me.uxfndIdFondoEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondoEmail.Buscador = True
        Me.uxfndIdFondoEmail.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdFondoEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdFondoEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdFondoEmail.ControlEnlazado = Nothing
        Me.uxfndIdFondoEmail.DataTable = Nothing
        Me.uxfndIdFondoEmail.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdFondoEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdFondoEmail.Label.AutoSize = True
        Me.uxfndIdFondoEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondoEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdFondoEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdFondoEmail.Label.Name = "uxlblFiltro"
        Me.uxfndIdFondoEmail.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndIdFondoEmail.Label.TabIndex = 0
        Me.uxfndIdFondoEmail.Label.Text = "Plantilla"
        Me.uxfndIdFondoEmail.Location = New System.Drawing.Point(17, 65)
        Me.uxfndIdFondoEmail.MargenPanelControles = 75
        Me.uxfndIdFondoEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdFondoEmail.MiembroMostrar = "Nombre"
        Me.uxfndIdFondoEmail.MiembroValor = "IdFondo"
        Me.uxfndIdFondoEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdFondoEmail.Name = "uxfndIdFondoEmail"
        Me.uxfndIdFondoEmail.NombreCampo = "IdFondoEmail"
        Me.uxfndIdFondoEmail.NombreCampoMostrar = "NombreFondoEmail"
        Me.uxfndIdFondoEmail.NombreParametro = "@IdFondoEmail"
        Me.uxfndIdFondoEmail.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdFondoEmail.ProcSelect = "up_av_Fondos_Select"
        Me.uxfndIdFondoEmail.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdFondoEmail.TabIndex = 2
        Me.uxfndIdFondoEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdFondoEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfndIdProveedorServicioEmail
        '
        Me.uxfndIdProveedorServicioEmail.AnchoListBox = 0
        Me.uxfndIdProveedorServicioEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdProveedorServicioEmail.AutoCargarDatos = True
        Me.uxfndIdProveedorServicioEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicioEmail.Buscador = True
        Me.uxfndIdProveedorServicioEmail.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdProveedorServicioEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdProveedorServicioEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdProveedorServicioEmail.ControlEnlazado = Nothing
        Me.uxfndIdProveedorServicioEmail.DataTable = Nothing
        Me.uxfndIdProveedorServicioEmail.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdProveedorServicioEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdProveedorServicioEmail.Label.AutoSize = True
        Me.uxfndIdProveedorServicioEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicioEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdProveedorServicioEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdProveedorServicioEmail.Label.Name = "uxlblFiltro"
        Me.uxfndIdProveedorServicioEmail.Label.Size = New System.Drawing.Size(112, 13)
        Me.uxfndIdProveedorServicioEmail.Label.TabIndex = 0
        Me.uxfndIdProveedorServicioEmail.Label.Text = "Proveedor del servicio"
        Me.uxfndIdProveedorServicioEmail.Location = New System.Drawing.Point(17, 17)
        Me.uxfndIdProveedorServicioEmail.MargenPanelControles = 75
        Me.uxfndIdProveedorServicioEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdProveedorServicioEmail.MiembroMostrar = "Nombre"
        Me.uxfndIdProveedorServicioEmail.MiembroValor = "IdProveedorServicio"
        Me.uxfndIdProveedorServicioEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdProveedorServicioEmail.Name = "uxfndIdProveedorServicioEmail"
        Me.uxfndIdProveedorServicioEmail.NombreCampo = "IdProveedorServicioEmail"
        Me.uxfndIdProveedorServicioEmail.NombreCampoMostrar = "NombreProveedorServicioEmail"
        Me.uxfndIdProveedorServicioEmail.NombreParametro = "@IdProveedorServicioEmail"
        Me.uxfndIdProveedorServicioEmail.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdProveedorServicioEmail.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "4"))
        Me.uxfndIdProveedorServicioEmail.ProcSelect = "up_av_ProveedoresServicios_Select"
        Me.uxfndIdProveedorServicioEmail.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdProveedorServicioEmail.TabIndex = 0
        Me.uxfndIdProveedorServicioEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdProveedorServicioEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfndIdRemitenteEmail
        '
        Me.uxfndIdRemitenteEmail.AnchoListBox = 0
        Me.uxfndIdRemitenteEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdRemitenteEmail.AutoCargarDatos = True
        Me.uxfndIdRemitenteEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitenteEmail.Buscador = True
        Me.uxfndIdRemitenteEmail.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdRemitenteEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdRemitenteEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdRemitenteEmail.ControlEnlazado = Nothing
        Me.uxfndIdRemitenteEmail.DataTable = Nothing
        Me.uxfndIdRemitenteEmail.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdRemitenteEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdRemitenteEmail.Label.AutoSize = True
        Me.uxfndIdRemitenteEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitenteEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdRemitenteEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdRemitenteEmail.Label.Name = "uxlblFiltro"
        Me.uxfndIdRemitenteEmail.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxfndIdRemitenteEmail.Label.TabIndex = 0
        Me.uxfndIdRemitenteEmail.Label.Text = "Cuenta remitente"
        Me.uxfndIdRemitenteEmail.Location = New System.Drawing.Point(17, 41)
        Me.uxfndIdRemitenteEmail.MargenPanelControles = 75
        Me.uxfndIdRemitenteEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdRemitenteEmail.MiembroMostrar = "NombreYCuenta"
        Me.uxfndIdRemitenteEmail.MiembroValor = "IdRemitente"
        Me.uxfndIdRemitenteEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdRemitenteEmail.Name = "uxfndIdRemitenteEmail"
        Me.uxfndIdRemitenteEmail.NombreCampo = "IdRemitenteEmail"
        Me.uxfndIdRemitenteEmail.NombreCampoMostrar = "CuentaRemitenteEmail"
        Me.uxfndIdRemitenteEmail.NombreParametro = "@IdRemitenteEmail"
        Me.uxfndIdRemitenteEmail.NombreParametroFiltrado = "@NombreYCuenta"
        Me.uxfndIdRemitenteEmail.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "4"))
        Me.uxfndIdRemitenteEmail.ProcSelect = "up_av_Remitentes_Select"
        Me.uxfndIdRemitenteEmail.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdRemitenteEmail.TabIndex = 1
        Me.uxfndIdRemitenteEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdRemitenteEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxlblAccesibleEquipoLocal
        '
        Me.uxlblAccesibleEquipoLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblAccesibleEquipoLocal.BackColor = System.Drawing.Color.Transparent
        Me.uxlblAccesibleEquipoLocal.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAccesibleEquipoLocal.Location = New System.Drawing.Point(721, 137)
        Me.uxlblAccesibleEquipoLocal.Name = "uxlblAccesibleEquipoLocal"
        Me.uxlblAccesibleEquipoLocal.Size = New System.Drawing.Size(18, 20)
        Me.uxlblAccesibleEquipoLocal.TabIndex = 9
        Me.uxlblAccesibleEquipoLocal.Tag = ""
        '
        'uxlblAccesibleBaseDatos
        '
        Me.uxlblAccesibleBaseDatos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblAccesibleBaseDatos.BackColor = System.Drawing.Color.Transparent
        Me.uxlblAccesibleBaseDatos.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAccesibleBaseDatos.Location = New System.Drawing.Point(743, 137)
        Me.uxlblAccesibleBaseDatos.Name = "uxlblAccesibleBaseDatos"
        Me.uxlblAccesibleBaseDatos.Size = New System.Drawing.Size(18, 20)
        Me.uxlblAccesibleBaseDatos.TabIndex = 8
        Me.uxlblAccesibleBaseDatos.Tag = ""
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 100
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFax
        '
        Me.uxgbxFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFax.Controls.Add(Me.uxfndIdFondoFax)
        Me.uxgbxFax.Controls.Add(Me.uxfndIdProveedorServicioFax)
        Me.uxgbxFax.Controls.Add(Me.uxfndIdRemitenteFax)
        Me.uxgbxFax.Location = New System.Drawing.Point(6, 196)
        Me.uxgbxFax.Name = "uxgbxFax"
        Me.uxgbxFax.Size = New System.Drawing.Size(781, 99)
        Me.uxgbxFax.TabIndex = 2
        Me.uxgbxFax.TabStop = False
        Me.uxgbxFax.Text = "Configuración para fax"
        '
        'uxfndIdFondoFax
        '
        Me.uxfndIdFondoFax.AnchoListBox = 0
        Me.uxfndIdFondoFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdFondoFax.AutoCargarDatos = True
        Me.uxfndIdFondoFax.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondoFax.Buscador = True
        Me.uxfndIdFondoFax.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdFondoFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdFondoFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdFondoFax.ControlEnlazado = Nothing
        Me.uxfndIdFondoFax.DataTable = Nothing
        Me.uxfndIdFondoFax.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdFondoFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdFondoFax.Label.AutoSize = True
        Me.uxfndIdFondoFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondoFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdFondoFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdFondoFax.Label.Name = "uxlblFiltro"
        Me.uxfndIdFondoFax.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndIdFondoFax.Label.TabIndex = 0
        Me.uxfndIdFondoFax.Label.Text = "Plantilla"
        Me.uxfndIdFondoFax.Location = New System.Drawing.Point(17, 65)
        Me.uxfndIdFondoFax.MargenPanelControles = 75
        Me.uxfndIdFondoFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdFondoFax.MiembroMostrar = "Nombre"
        Me.uxfndIdFondoFax.MiembroValor = "IdFondo"
        Me.uxfndIdFondoFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdFondoFax.Name = "uxfndIdFondoFax"
        Me.uxfndIdFondoFax.NombreCampo = "IdFondoFax"
        Me.uxfndIdFondoFax.NombreCampoMostrar = "NombreFondoFax"
        Me.uxfndIdFondoFax.NombreParametro = "@IdFondoFax"
        Me.uxfndIdFondoFax.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdFondoFax.ProcSelect = "up_av_Fondos_Select"
        Me.uxfndIdFondoFax.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdFondoFax.TabIndex = 2
        Me.uxfndIdFondoFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdFondoFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfndIdProveedorServicioFax
        '
        Me.uxfndIdProveedorServicioFax.AnchoListBox = 0
        Me.uxfndIdProveedorServicioFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdProveedorServicioFax.AutoCargarDatos = True
        Me.uxfndIdProveedorServicioFax.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicioFax.Buscador = True
        Me.uxfndIdProveedorServicioFax.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdProveedorServicioFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdProveedorServicioFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdProveedorServicioFax.ControlEnlazado = Nothing
        Me.uxfndIdProveedorServicioFax.DataTable = Nothing
        Me.uxfndIdProveedorServicioFax.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdProveedorServicioFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdProveedorServicioFax.Label.AutoSize = True
        Me.uxfndIdProveedorServicioFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicioFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdProveedorServicioFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdProveedorServicioFax.Label.Name = "uxlblFiltro"
        Me.uxfndIdProveedorServicioFax.Label.Size = New System.Drawing.Size(112, 13)
        Me.uxfndIdProveedorServicioFax.Label.TabIndex = 0
        Me.uxfndIdProveedorServicioFax.Label.Text = "Proveedor del servicio"
        Me.uxfndIdProveedorServicioFax.Location = New System.Drawing.Point(17, 17)
        Me.uxfndIdProveedorServicioFax.MargenPanelControles = 75
        Me.uxfndIdProveedorServicioFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdProveedorServicioFax.MiembroMostrar = "Nombre"
        Me.uxfndIdProveedorServicioFax.MiembroValor = "IdProveedorServicio"
        Me.uxfndIdProveedorServicioFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdProveedorServicioFax.Name = "uxfndIdProveedorServicioFax"
        Me.uxfndIdProveedorServicioFax.NombreCampo = "IdProveedorServicioFax"
        Me.uxfndIdProveedorServicioFax.NombreCampoMostrar = "NombreProveedorServicioFax"
        Me.uxfndIdProveedorServicioFax.NombreParametro = "@IdProveedorServicioFax"
        Me.uxfndIdProveedorServicioFax.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdProveedorServicioFax.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "5"))
        Me.uxfndIdProveedorServicioFax.ProcSelect = "up_av_ProveedoresServicios_Select"
        Me.uxfndIdProveedorServicioFax.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdProveedorServicioFax.TabIndex = 0
        Me.uxfndIdProveedorServicioFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdProveedorServicioFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfndIdRemitenteFax
        '
        Me.uxfndIdRemitenteFax.AnchoListBox = 0
        Me.uxfndIdRemitenteFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdRemitenteFax.AutoCargarDatos = True
        Me.uxfndIdRemitenteFax.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitenteFax.Buscador = True
        Me.uxfndIdRemitenteFax.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdRemitenteFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdRemitenteFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdRemitenteFax.ControlEnlazado = Nothing
        Me.uxfndIdRemitenteFax.DataTable = Nothing
        Me.uxfndIdRemitenteFax.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdRemitenteFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdRemitenteFax.Label.AutoSize = True
        Me.uxfndIdRemitenteFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitenteFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdRemitenteFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdRemitenteFax.Label.Name = "uxlblFiltro"
        Me.uxfndIdRemitenteFax.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxfndIdRemitenteFax.Label.TabIndex = 0
        Me.uxfndIdRemitenteFax.Label.Text = "Cuenta remitente"
        Me.uxfndIdRemitenteFax.Location = New System.Drawing.Point(17, 41)
        Me.uxfndIdRemitenteFax.MargenPanelControles = 75
        Me.uxfndIdRemitenteFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdRemitenteFax.MiembroMostrar = "NombreYCuenta"
        Me.uxfndIdRemitenteFax.MiembroValor = "IdRemitente"
        Me.uxfndIdRemitenteFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdRemitenteFax.Name = "uxfndIdRemitenteFax"
        Me.uxfndIdRemitenteFax.NombreCampo = "IdRemitenteFax"
        Me.uxfndIdRemitenteFax.NombreCampoMostrar = "CuentaRemitenteFax"
        Me.uxfndIdRemitenteFax.NombreParametro = "@IdRemitenteFax"
        Me.uxfndIdRemitenteFax.NombreParametroFiltrado = "@NombreYCuenta"
        Me.uxfndIdRemitenteFax.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "5"))
        Me.uxfndIdRemitenteFax.ProcSelect = "up_av_Remitentes_Select"
        Me.uxfndIdRemitenteFax.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdRemitenteFax.TabIndex = 1
        Me.uxfndIdRemitenteFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdRemitenteFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxgbxSMS
        '
        Me.uxgbxSMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxSMS.Controls.Add(Me.uxfndIdProveedorServicioSMS)
        Me.uxgbxSMS.Controls.Add(Me.uxfndIdRemitenteSMS)
        Me.uxgbxSMS.Location = New System.Drawing.Point(6, 301)
        Me.uxgbxSMS.Name = "uxgbxSMS"
        Me.uxgbxSMS.Size = New System.Drawing.Size(781, 76)
        Me.uxgbxSMS.TabIndex = 3
        Me.uxgbxSMS.TabStop = False
        Me.uxgbxSMS.Text = "Configuración para SMS"
        '
        'uxfndIdProveedorServicioSMS
        '
        Me.uxfndIdProveedorServicioSMS.AnchoListBox = 0
        Me.uxfndIdProveedorServicioSMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdProveedorServicioSMS.AutoCargarDatos = True
        Me.uxfndIdProveedorServicioSMS.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicioSMS.Buscador = True
        Me.uxfndIdProveedorServicioSMS.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdProveedorServicioSMS.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdProveedorServicioSMS.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdProveedorServicioSMS.ControlEnlazado = Nothing
        Me.uxfndIdProveedorServicioSMS.DataTable = Nothing
        Me.uxfndIdProveedorServicioSMS.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdProveedorServicioSMS.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdProveedorServicioSMS.Label.AutoSize = True
        Me.uxfndIdProveedorServicioSMS.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicioSMS.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdProveedorServicioSMS.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdProveedorServicioSMS.Label.Name = "uxlblFiltro"
        Me.uxfndIdProveedorServicioSMS.Label.Size = New System.Drawing.Size(112, 13)
        Me.uxfndIdProveedorServicioSMS.Label.TabIndex = 0
        Me.uxfndIdProveedorServicioSMS.Label.Text = "Proveedor del servicio"
        Me.uxfndIdProveedorServicioSMS.Location = New System.Drawing.Point(17, 17)
        Me.uxfndIdProveedorServicioSMS.MargenPanelControles = 75
        Me.uxfndIdProveedorServicioSMS.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdProveedorServicioSMS.MiembroMostrar = "Nombre"
        Me.uxfndIdProveedorServicioSMS.MiembroValor = "IdProveedorServicio"
        Me.uxfndIdProveedorServicioSMS.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdProveedorServicioSMS.Name = "uxfndIdProveedorServicioSMS"
        Me.uxfndIdProveedorServicioSMS.NombreCampo = "IdProveedorServicioSMS"
        Me.uxfndIdProveedorServicioSMS.NombreCampoMostrar = "NombreProveedorServicioSMS"
        Me.uxfndIdProveedorServicioSMS.NombreParametro = "@IdProveedorServicioSMS"
        Me.uxfndIdProveedorServicioSMS.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdProveedorServicioSMS.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "6"))
        Me.uxfndIdProveedorServicioSMS.ProcSelect = "up_av_ProveedoresServicios_Select"
        Me.uxfndIdProveedorServicioSMS.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdProveedorServicioSMS.TabIndex = 0
        Me.uxfndIdProveedorServicioSMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdProveedorServicioSMS.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfndIdRemitenteSMS
        '
        Me.uxfndIdRemitenteSMS.AnchoListBox = 0
        Me.uxfndIdRemitenteSMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdRemitenteSMS.AutoCargarDatos = True
        Me.uxfndIdRemitenteSMS.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitenteSMS.Buscador = True
        Me.uxfndIdRemitenteSMS.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdRemitenteSMS.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdRemitenteSMS.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdRemitenteSMS.ControlEnlazado = Nothing
        Me.uxfndIdRemitenteSMS.DataTable = Nothing
        Me.uxfndIdRemitenteSMS.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdRemitenteSMS.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdRemitenteSMS.Label.AutoSize = True
        Me.uxfndIdRemitenteSMS.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitenteSMS.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdRemitenteSMS.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdRemitenteSMS.Label.Name = "uxlblFiltro"
        Me.uxfndIdRemitenteSMS.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxfndIdRemitenteSMS.Label.TabIndex = 0
        Me.uxfndIdRemitenteSMS.Label.Text = "Cuenta remitente"
        Me.uxfndIdRemitenteSMS.Location = New System.Drawing.Point(17, 41)
        Me.uxfndIdRemitenteSMS.MargenPanelControles = 75
        Me.uxfndIdRemitenteSMS.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdRemitenteSMS.MiembroMostrar = "NombreYCuenta"
        Me.uxfndIdRemitenteSMS.MiembroValor = "IdRemitente"
        Me.uxfndIdRemitenteSMS.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdRemitenteSMS.Name = "uxfndIdRemitenteSMS"
        Me.uxfndIdRemitenteSMS.NombreCampo = "IdRemitenteSMS"
        Me.uxfndIdRemitenteSMS.NombreCampoMostrar = "CuentaRemitenteSMS"
        Me.uxfndIdRemitenteSMS.NombreParametro = "@IdRemitenteSMS"
        Me.uxfndIdRemitenteSMS.NombreParametroFiltrado = "@NombreYCuenta"
        Me.uxfndIdRemitenteSMS.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "6"))
        Me.uxfndIdRemitenteSMS.ProcSelect = "up_av_Remitentes_Select"
        Me.uxfndIdRemitenteSMS.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdRemitenteSMS.TabIndex = 1
        Me.uxfndIdRemitenteSMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdRemitenteSMS.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxgbxGeneral
        '
        Me.uxgbxGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxGeneral.Controls.Add(Me.uxtxtNombreJobEnvioRegistroAvisos)
        Me.uxgbxGeneral.Controls.Add(Me.uxtxtNombreServidorBaseDatos)
        Me.uxgbxGeneral.Controls.Add(Me.uxcmbIdTipoMetodoEnvio)
        Me.uxgbxGeneral.Controls.Add(Me.uxfndIdCuentaFTP)
        Me.uxgbxGeneral.Location = New System.Drawing.Point(6, 10)
        Me.uxgbxGeneral.Name = "uxgbxGeneral"
        Me.uxgbxGeneral.Size = New System.Drawing.Size(781, 76)
        Me.uxgbxGeneral.TabIndex = 0
        Me.uxgbxGeneral.TabStop = False
        Me.uxgbxGeneral.Text = "Configuración general"
        '
        'uxcmbIdTipoMetodoEnvio
        '
        Me.uxcmbIdTipoMetodoEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbIdTipoMetodoEnvio.AutoCargarDatos = True
        Me.uxcmbIdTipoMetodoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoMetodoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoMetodoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoMetodoEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbIdTipoMetodoEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIdTipoMetodoEnvio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxcmbIdTipoMetodoEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxcmbIdTipoMetodoEnvio.Label.AutoSize = True
        Me.uxcmbIdTipoMetodoEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoMetodoEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoMetodoEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoMetodoEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoMetodoEnvio.Label.Size = New System.Drawing.Size(89, 13)
        Me.uxcmbIdTipoMetodoEnvio.Label.TabIndex = 0
        Me.uxcmbIdTipoMetodoEnvio.Label.Text = "Método de envío"
        Me.uxcmbIdTipoMetodoEnvio.Location = New System.Drawing.Point(17, 41)
        Me.uxcmbIdTipoMetodoEnvio.MargenPanelControles = 75
        Me.uxcmbIdTipoMetodoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoMetodoEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoMetodoEnvio.MiembroValor = "IdTipo"
        Me.uxcmbIdTipoMetodoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoMetodoEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Contiene
        Me.uxcmbIdTipoMetodoEnvio.Name = "uxcmbIdTipoMetodoEnvio"
        Me.uxcmbIdTipoMetodoEnvio.NombreCampo = "IdTipoMetodoEnvio"
        Me.uxcmbIdTipoMetodoEnvio.NombreParametro = "@IdTipoMetodoEnvio"
        Me.uxcmbIdTipoMetodoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "6"))
        Me.uxcmbIdTipoMetodoEnvio.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbIdTipoMetodoEnvio.SeleccionarSiempre = True
        Me.uxcmbIdTipoMetodoEnvio.Size = New System.Drawing.Size(329, 24)
        Me.uxcmbIdTipoMetodoEnvio.TabIndex = 1
        '
        'uxfndIdCuentaFTP
        '
        Me.uxfndIdCuentaFTP.AnchoListBox = 0
        Me.uxfndIdCuentaFTP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdCuentaFTP.AutoCargarDatos = True
        Me.uxfndIdCuentaFTP.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdCuentaFTP.Buscador = True
        Me.uxfndIdCuentaFTP.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DeFichero
        Me.uxfndIdCuentaFTP.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdCuentaFTP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdCuentaFTP.ControlEnlazado = Nothing
        Me.uxfndIdCuentaFTP.DataTable = Nothing
        Me.uxfndIdCuentaFTP.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdCuentaFTP.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdCuentaFTP.Label.AutoSize = True
        Me.uxfndIdCuentaFTP.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdCuentaFTP.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdCuentaFTP.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdCuentaFTP.Label.Name = "uxlblFiltro"
        Me.uxfndIdCuentaFTP.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxfndIdCuentaFTP.Label.TabIndex = 0
        Me.uxfndIdCuentaFTP.Label.Text = "Cuenta FTP"
        Me.uxfndIdCuentaFTP.Location = New System.Drawing.Point(17, 17)
        Me.uxfndIdCuentaFTP.MargenPanelControles = 75
        Me.uxfndIdCuentaFTP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdCuentaFTP.MiembroMostrar = "Direccion"
        Me.uxfndIdCuentaFTP.MiembroValor = "IdCuentaFTP"
        Me.uxfndIdCuentaFTP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdCuentaFTP.Name = "uxfndIdCuentaFTP"
        Me.uxfndIdCuentaFTP.NombreCampo = "IdCuentaFTP"
        Me.uxfndIdCuentaFTP.NombreCampoMostrar = "CuentaFTP"
        Me.uxfndIdCuentaFTP.NombreParametro = "@IdCuentaFTP"
        Me.uxfndIdCuentaFTP.NombreParametroFiltrado = "@Direccion"
        Me.uxfndIdCuentaFTP.ProcSelect = "up_av_CuentasFTP_Select"
        Me.uxfndIdCuentaFTP.Size = New System.Drawing.Size(744, 24)
        Me.uxfndIdCuentaFTP.TabIndex = 0
        Me.uxfndIdCuentaFTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdCuentaFTP.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 100
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'uxlblNota
        '
        Me.uxlblNota.ForeColor = System.Drawing.Color.DarkRed
        Me.uxlblNota.Location = New System.Drawing.Point(3, 503)
        Me.uxlblNota.Name = "uxlblNota"
        Me.uxlblNota.Size = New System.Drawing.Size(473, 56)
        Me.uxlblNota.TabIndex = 6
        Me.uxlblNota.Text = resources.GetString("uxlblNota.Text")
        Me.uxlblNota.Visible = False
        '
        'uxgbxDatabaseMail
        '
        Me.uxgbxDatabaseMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatabaseMail.Controls.Add(Me.uxtxtRutaTemporalArchivosAdjuntosEmail)
        Me.uxgbxDatabaseMail.Controls.Add(Me.uxnudReintentosEnvio)
        Me.uxgbxDatabaseMail.Controls.Add(Me.uxtxtExtensionesProhibidasEmail)
        Me.uxgbxDatabaseMail.Controls.Add(Me.uxnudIntervaloReintentosEnvioEmail)
        Me.uxgbxDatabaseMail.Controls.Add(Me.uxlblSegundos)
        Me.uxgbxDatabaseMail.ForeColor = System.Drawing.Color.DimGray
        Me.uxgbxDatabaseMail.Location = New System.Drawing.Point(6, 383)
        Me.uxgbxDatabaseMail.Name = "uxgbxDatabaseMail"
        Me.uxgbxDatabaseMail.Size = New System.Drawing.Size(781, 99)
        Me.uxgbxDatabaseMail.TabIndex = 7
        Me.uxgbxDatabaseMail.TabStop = False
        Me.uxgbxDatabaseMail.Text = "Configuración para correo electrónico (Database Mail)"
        Me.uxgbxDatabaseMail.Visible = False
        '
        'AvisosConfiguracionGeneralModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 562)
        Me.Controls.Add(Me.uxgbxDatabaseMail)
        Me.Controls.Add(Me.uxlblNota)
        Me.Controls.Add(Me.uxgbxGeneral)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxgbxEmail)
        Me.Controls.Add(Me.uxgbxSMS)
        Me.Controls.Add(Me.uxgbxFax)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(640, 550)
        Me.Name = "AvisosConfiguracionGeneralModiForm"
        Me.NombreId = "@IdConfiguracionGeneralAviso"
        Me.NombreIdRegistro = "IdConfiguracionGeneralAviso"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_av_ConfiguracionGeneralAvisos_Insert"
        Me.ProcSelect = "up_av_ConfiguracionGeneralAvisos_Select"
        Me.ProcUpdate = "up_av_ConfiguracionGeneralAvisos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Varios16"
        Me.Text = "Modificar configuración general de los avisos"
        ToolTipRow10.Control = Me.uxbtnGuardar
        ToolTipRow10.Texto = "Guarda los cambios realizados."
        ToolTipRow11.Control = Me.uxbtnSalir
        ToolTipRow11.Texto = "Cierra el formulario actual."
        ToolTipRow40.Control = Me.uxtxtExtensionesProhibidasEmail
        ToolTipRow40.Texto = "Lista de extensiones de archivo adjunto no admitidas, separadas por comas."
        ToolTipRow41.Control = Me.uxnudReintentosEnvio
        ToolTipRow41.Texto = "Número de veces que se reintenta el envío en caso de error."
        ToolTipRow42.Control = Me.uxtxtNombreServidorBaseDatos
        ToolTipRow42.Texto = "Nombre que se muestra en el asunto o texto de algunos avisos para identificar su " & _
            "procedencia."
        ToolTipRow43.Control = Me.uxtxtNombreJobEnvioRegistroAvisos
        ToolTipRow43.Texto = "Nombre del job de SQL Server que envía a partir del registro de avisos."
        Me.ToolTipColeccion.Add(ToolTipRow10)
        Me.ToolTipColeccion.Add(ToolTipRow11)
        Me.ToolTipColeccion.Add(ToolTipRow40)
        Me.ToolTipColeccion.Add(ToolTipRow41)
        Me.ToolTipColeccion.Add(ToolTipRow42)
        Me.ToolTipColeccion.Add(ToolTipRow43)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxEmail.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFax.ResumeLayout(False)
        Me.uxgbxSMS.ResumeLayout(False)
        Me.uxgbxGeneral.ResumeLayout(False)
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatabaseMail.ResumeLayout(False)
        Me.uxgbxDatabaseMail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbxEmail As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndIdRemitenteEmail As Recursos.LabelBuscar
    Friend WithEvents uxfndIdProveedorServicioEmail As Recursos.LabelBuscar
    Friend WithEvents uxfndIdFondoEmail As Recursos.LabelBuscar
    Friend WithEvents uxgbxFax As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndIdFondoFax As Recursos.LabelBuscar
    Friend WithEvents uxfndIdProveedorServicioFax As Recursos.LabelBuscar
    Friend WithEvents uxfndIdRemitenteFax As Recursos.LabelBuscar
    Friend WithEvents uxgbxSMS As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndIdProveedorServicioSMS As Recursos.LabelBuscar
    Friend WithEvents uxfndIdRemitenteSMS As Recursos.LabelBuscar
    Friend WithEvents uxgbxGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndIdCuentaFTP As Recursos.LabelBuscar
    Friend WithEvents uxcmbIdTipoMetodoEnvio As Recursos.LabelCombo
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxnudReintentosEnvio As Recursos.LabelNumeric
    Friend WithEvents uxlblSegundos As System.Windows.Forms.Label
    Friend WithEvents uxnudIntervaloReintentosEnvioEmail As Recursos.LabelNumeric
    Friend WithEvents uxtxtExtensionesProhibidasEmail As Recursos.LabelText
    Friend WithEvents uxtxtNombreServidorBaseDatos As Recursos.LabelText
    Friend WithEvents uxlblNota As System.Windows.Forms.Label
    Friend WithEvents uxtxtRutaTemporalArchivosAdjuntosEmail As Recursos.LabelText
    Friend WithEvents uxtxtNombreJobEnvioRegistroAvisos As Recursos.LabelText
    Friend WithEvents uxlblAccesibleEquipoLocal As System.Windows.Forms.Label
    Friend WithEvents uxlblAccesibleBaseDatos As System.Windows.Forms.Label
    Friend WithEvents uxgbxDatabaseMail As System.Windows.Forms.GroupBox
End Class
