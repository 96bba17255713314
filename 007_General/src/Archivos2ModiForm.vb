Imports Recursos
Imports System.Data.SqlClient
Imports System
Imports Recursos.Comun.ControlUX
Imports RecursosInteco.Comun

Partial Public Class Archivos2ModiForm
    Inherits GalvaraFormModi20

#Region " Windows Form Designer generated code "

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow7 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow6 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnAbrir = New System.Windows.Forms.Button()
        Me.uxbtnExaminar = New System.Windows.Forms.Button()
        Me.uxbtnEscanear = New System.Windows.Forms.Button()
        Me.uxbtnAmpliarDescripcion = New System.Windows.Forms.Button()
        Me.uxbtnRestablecerDatos = New System.Windows.Forms.Button()
        Me.uxbtnObtenerOcr = New System.Windows.Forms.Button()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxTabControl = New System.Windows.Forms.TabControl()
        Me.uxTabPageArchivo = New System.Windows.Forms.TabPage()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxpckFechaValidez = New Recursos.LabelDate()
        Me.uxchkConFechaValidez = New Recursos.CheckBoxI()
        Me.uxchkReconocerTextoArchivo = New Recursos.CheckBoxI()
        Me.uxtxtDireccionFtp = New Recursos.LabelText()
        Me.uxtxtDireccionWeb = New Recursos.LabelText()
        Me.uxcmbModoGuardado = New Recursos.LabelCombo()
        Me.uxcmbModoTrabajo = New Recursos.LabelCombo()
        Me.uxnudVersionSecundaria = New Recursos.LabelNumeric()
        Me.uxnudVersionPrincipal = New Recursos.LabelNumeric()
        Me.uxchkIgualarNombre = New System.Windows.Forms.CheckBox()
        Me.uxpckFechaModificacionRegistro = New Recursos.LabelDate()
        Me.uxpckFechaCreacionArchivo = New Recursos.LabelDate()
        Me.uxpckFechaCreacionRegistro = New Recursos.LabelDate()
        Me.uxchkEliminarArchivoOrigen = New System.Windows.Forms.CheckBox()
        Me.uxtxtRutaDestino = New Recursos.LabelText()
        Me.uxpckFechaModificacionArchivo = New Recursos.LabelDate()
        Me.uxgbxVisualizador = New System.Windows.Forms.GroupBox()
        Me.uxtxtArchivoOrigen = New Recursos.LabelText()
        Me.uxcmbTipoArchivo = New Recursos.LabelCombo()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxlblPunto = New System.Windows.Forms.Label()
        Me.uxTabPageOtros = New System.Windows.Forms.TabPage()
        Me.uxgbxEncriptacion = New System.Windows.Forms.GroupBox()
        Me.uxtxtContraseña = New Recursos.LabelText()
        Me.uxbtnVolverACargar = New System.Windows.Forms.Button()
        Me.uxTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.uxTabPageOcr = New System.Windows.Forms.TabPage()
        Me.uxtxtOcr = New Recursos.LabelText()
        Me.uxFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.uxtxtCadenaNombresPropietarios = New Recursos.LabelText()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageArchivo.SuspendLayout()
        Me.uxgbx.SuspendLayout()
        Me.uxTabPageOtros.SuspendLayout()
        Me.uxgbxEncriptacion.SuspendLayout()
        Me.uxTabPageOcr.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnAbrir
        '
        Me.uxbtnAbrir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAbrir.Location = New System.Drawing.Point(773, 40)
        Me.uxbtnAbrir.Name = "uxbtnAbrir"
        Me.uxbtnAbrir.Size = New System.Drawing.Size(32, 24)
        Me.uxbtnAbrir.TabIndex = 18
        Me.uxbtnAbrir.Tag = "Abrir16"
        Me.uxbtnAbrir.UseVisualStyleBackColor = True
        '
        'uxbtnExaminar
        '
        Me.uxbtnExaminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnExaminar.Location = New System.Drawing.Point(738, 67)
        Me.uxbtnExaminar.Name = "uxbtnExaminar"
        Me.uxbtnExaminar.Size = New System.Drawing.Size(32, 24)
        Me.uxbtnExaminar.TabIndex = 7
        Me.uxbtnExaminar.Tag = "CarpetaAmarillaVarios16"
        Me.uxbtnExaminar.UseVisualStyleBackColor = True
        '
        'uxbtnEscanear
        '
        Me.uxbtnEscanear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEscanear.Location = New System.Drawing.Point(773, 67)
        Me.uxbtnEscanear.Name = "uxbtnEscanear"
        Me.uxbtnEscanear.Size = New System.Drawing.Size(32, 24)
        Me.uxbtnEscanear.TabIndex = 8
        Me.uxbtnEscanear.Tag = "Escaner16"
        Me.uxbtnEscanear.UseVisualStyleBackColor = True
        '
        'uxbtnAmpliarDescripcion
        '
        Me.uxbtnAmpliarDescripcion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarDescripcion.Location = New System.Drawing.Point(809, 20)
        Me.uxbtnAmpliarDescripcion.Name = "uxbtnAmpliarDescripcion"
        Me.uxbtnAmpliarDescripcion.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnAmpliarDescripcion.TabIndex = 2
        Me.uxbtnAmpliarDescripcion.TabStop = False
        Me.uxbtnAmpliarDescripcion.Tag = "Ampliar16"
        Me.uxbtnAmpliarDescripcion.UseVisualStyleBackColor = True
        '
        'uxbtnRestablecerDatos
        '
        Me.uxbtnRestablecerDatos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnRestablecerDatos.Location = New System.Drawing.Point(809, 49)
        Me.uxbtnRestablecerDatos.Name = "uxbtnRestablecerDatos"
        Me.uxbtnRestablecerDatos.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnRestablecerDatos.TabIndex = 3
        Me.uxbtnRestablecerDatos.TabStop = False
        Me.uxbtnRestablecerDatos.Tag = "CheckNo16"
        Me.uxbtnRestablecerDatos.UseVisualStyleBackColor = True
        '
        'uxbtnObtenerOcr
        '
        Me.uxbtnObtenerOcr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnObtenerOcr.Enabled = False
        Me.uxbtnObtenerOcr.Location = New System.Drawing.Point(809, 78)
        Me.uxbtnObtenerOcr.Name = "uxbtnObtenerOcr"
        Me.uxbtnObtenerOcr.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnObtenerOcr.TabIndex = 4
        Me.uxbtnObtenerOcr.TabStop = False
        Me.uxbtnObtenerOcr.Tag = "Letras16"
        Me.uxbtnObtenerOcr.UseVisualStyleBackColor = True
        Me.uxbtnObtenerOcr.Visible = False
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(717, 247)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(783, 247)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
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
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageArchivo)
        Me.uxTabControl.Controls.Add(Me.uxTabPageOtros)
        Me.uxTabControl.Controls.Add(Me.uxTabPageOcr)
        Me.uxTabControl.Location = New System.Drawing.Point(3, 8)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(843, 232)
        Me.uxTabControl.TabIndex = 0
        '
        'uxTabPageArchivo
        '
        Me.uxTabPageArchivo.Controls.Add(Me.uxgbx)
        Me.uxTabPageArchivo.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageArchivo.Name = "uxTabPageArchivo"
        Me.uxTabPageArchivo.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageArchivo.Size = New System.Drawing.Size(835, 206)
        Me.uxTabPageArchivo.TabIndex = 0
        Me.uxTabPageArchivo.Text = "Datos del archivo"
        Me.uxTabPageArchivo.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxpckFechaValidez)
        Me.uxgbx.Controls.Add(Me.uxchkConFechaValidez)
        Me.uxgbx.Controls.Add(Me.uxchkReconocerTextoArchivo)
        Me.uxgbx.Controls.Add(Me.uxtxtDireccionFtp)
        Me.uxgbx.Controls.Add(Me.uxtxtDireccionWeb)
        Me.uxgbx.Controls.Add(Me.uxcmbModoGuardado)
        Me.uxgbx.Controls.Add(Me.uxcmbModoTrabajo)
        Me.uxgbx.Controls.Add(Me.uxbtnAbrir)
        Me.uxgbx.Controls.Add(Me.uxnudVersionSecundaria)
        Me.uxgbx.Controls.Add(Me.uxnudVersionPrincipal)
        Me.uxgbx.Controls.Add(Me.uxchkIgualarNombre)
        Me.uxgbx.Controls.Add(Me.uxpckFechaModificacionRegistro)
        Me.uxgbx.Controls.Add(Me.uxpckFechaCreacionArchivo)
        Me.uxgbx.Controls.Add(Me.uxpckFechaCreacionRegistro)
        Me.uxgbx.Controls.Add(Me.uxchkEliminarArchivoOrigen)
        Me.uxgbx.Controls.Add(Me.uxtxtRutaDestino)
        Me.uxgbx.Controls.Add(Me.uxbtnEscanear)
        Me.uxgbx.Controls.Add(Me.uxpckFechaModificacionArchivo)
        Me.uxgbx.Controls.Add(Me.uxgbxVisualizador)
        Me.uxgbx.Controls.Add(Me.uxbtnExaminar)
        Me.uxgbx.Controls.Add(Me.uxtxtArchivoOrigen)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoArchivo)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxlblPunto)
        Me.uxgbx.Location = New System.Drawing.Point(7, 5)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(821, 194)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        '
        'uxpckFechaValidez
        '
        Me.uxpckFechaValidez.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaValidez.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaValidez.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaValidez.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaValidez.Enabled = False
        Me.uxpckFechaValidez.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxpckFechaValidez.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxpckFechaValidez.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaValidez.Label.AutoSize = True
        Me.uxpckFechaValidez.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaValidez.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaValidez.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaValidez.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaValidez.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxpckFechaValidez.Label.TabIndex = 0
        Me.uxpckFechaValidez.Label.Text = "F. validez"
        Me.uxpckFechaValidez.Location = New System.Drawing.Point(205, 167)
        Me.uxpckFechaValidez.MargenPanelControles = -5
        Me.uxpckFechaValidez.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaValidez.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaValidez.Name = "uxpckFechaValidez"
        Me.uxpckFechaValidez.NombreCampo = "FechaValidez"
        Me.uxpckFechaValidez.NombreParametro = "@FechaValidez"
        Me.uxpckFechaValidez.Size = New System.Drawing.Size(202, 24)
        Me.uxpckFechaValidez.TabIndex = 26
        '
        'uxchkConFechaValidez
        '
        Me.uxchkConFechaValidez.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkConFechaValidez.Location = New System.Drawing.Point(17, 170)
        Me.uxchkConFechaValidez.Name = "uxchkConFechaValidez"
        Me.uxchkConFechaValidez.Size = New System.Drawing.Size(94, 17)
        Me.uxchkConFechaValidez.TabIndex = 25
        Me.uxchkConFechaValidez.Text = "Con f. validez"
        Me.uxchkConFechaValidez.UseVisualStyleBackColor = True
        '
        'uxchkReconocerTextoArchivo
        '
        Me.uxchkReconocerTextoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkReconocerTextoArchivo.Enabled = False
        Me.uxchkReconocerTextoArchivo.Location = New System.Drawing.Point(629, 118)
        Me.uxchkReconocerTextoArchivo.Name = "uxchkReconocerTextoArchivo"
        Me.uxchkReconocerTextoArchivo.Size = New System.Drawing.Size(175, 17)
        Me.uxchkReconocerTextoArchivo.TabIndex = 24
        Me.uxchkReconocerTextoArchivo.Text = "Reconocer texto del archivo"
        Me.uxchkReconocerTextoArchivo.UseVisualStyleBackColor = True
        '
        'uxtxtDireccionFtp
        '
        Me.uxtxtDireccionFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccionFtp.AutoCubrir = False
        Me.uxtxtDireccionFtp.AutoGuardar = False
        Me.uxtxtDireccionFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDireccionFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDireccionFtp.Enabled = False
        Me.uxtxtDireccionFtp.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtDireccionFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtDireccionFtp.Formato = Nothing
        Me.uxtxtDireccionFtp.Label.AutoSize = True
        Me.uxtxtDireccionFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDireccionFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDireccionFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDireccionFtp.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxtxtDireccionFtp.Label.TabIndex = 0
        Me.uxtxtDireccionFtp.Label.Text = "Dirección ftp"
        Me.uxtxtDireccionFtp.Location = New System.Drawing.Point(15, 115)
        Me.uxtxtDireccionFtp.MargenPanelControles = -30
        Me.uxtxtDireccionFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDireccionFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDireccionFtp.Name = "uxtxtDireccionFtp"
        Me.uxtxtDireccionFtp.NombreCampo = "ServidorFtp"
        Me.uxtxtDireccionFtp.NombreParametro = "ServidorFtp"
        Me.uxtxtDireccionFtp.Size = New System.Drawing.Size(487, 24)
        Me.uxtxtDireccionFtp.TabIndex = 23
        Me.uxtxtDireccionFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDireccionFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxtxtDireccionFtp.Visible = False
        '
        'uxtxtDireccionWeb
        '
        Me.uxtxtDireccionWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccionWeb.AutoCubrir = False
        Me.uxtxtDireccionWeb.AutoGuardar = False
        Me.uxtxtDireccionWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDireccionWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDireccionWeb.Enabled = False
        Me.uxtxtDireccionWeb.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtDireccionWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtDireccionWeb.Formato = Nothing
        Me.uxtxtDireccionWeb.Label.AutoSize = True
        Me.uxtxtDireccionWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionWeb.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDireccionWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDireccionWeb.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDireccionWeb.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxtxtDireccionWeb.Label.TabIndex = 0
        Me.uxtxtDireccionWeb.Label.Text = "Dirección web"
        Me.uxtxtDireccionWeb.Location = New System.Drawing.Point(15, 115)
        Me.uxtxtDireccionWeb.MargenPanelControles = -20
        Me.uxtxtDireccionWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDireccionWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDireccionWeb.Name = "uxtxtDireccionWeb"
        Me.uxtxtDireccionWeb.NombreCampo = "DireccionWeb"
        Me.uxtxtDireccionWeb.NombreParametro = "@DireccionWeb"
        Me.uxtxtDireccionWeb.Size = New System.Drawing.Size(487, 24)
        Me.uxtxtDireccionWeb.TabIndex = 22
        Me.uxtxtDireccionWeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDireccionWeb.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxtxtDireccionWeb.Visible = False
        '
        'uxcmbModoGuardado
        '
        Me.uxcmbModoGuardado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModoGuardado.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Ruta destino"
        CustomTableRow1.Valor = 1
        CustomTableRow2.Nombre = "Base de datos"
        CustomTableRow2.Valor = 2
        CustomTableRow3.Nombre = "Servidor web"
        CustomTableRow3.Valor = 3
        CustomTableRow4.Nombre = "Servidor ftp"
        CustomTableRow4.Valor = 4
        Me.uxcmbModoGuardado.CustomTable.Add(CustomTableRow1)
        Me.uxcmbModoGuardado.CustomTable.Add(CustomTableRow2)
        Me.uxcmbModoGuardado.CustomTable.Add(CustomTableRow3)
        Me.uxcmbModoGuardado.CustomTable.Add(CustomTableRow4)
        Me.uxcmbModoGuardado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbModoGuardado.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxcmbModoGuardado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxcmbModoGuardado.FormularioLink = Nothing
        Me.uxcmbModoGuardado.Label.AutoSize = True
        Me.uxcmbModoGuardado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModoGuardado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbModoGuardado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbModoGuardado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbModoGuardado.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbModoGuardado.Label.TabIndex = 0
        Me.uxcmbModoGuardado.Label.Text = "Modo guardado"
        Me.uxcmbModoGuardado.Location = New System.Drawing.Point(15, 91)
        Me.uxcmbModoGuardado.MargenPanelControles = -30
        Me.uxcmbModoGuardado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbModoGuardado.MiembroMostrar = ""
        Me.uxcmbModoGuardado.MiembroValor = ""
        Me.uxcmbModoGuardado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbModoGuardado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbModoGuardado.Name = "uxcmbModoGuardado"
        Me.uxcmbModoGuardado.NombreCampo = "ModoGuardado"
        Me.uxcmbModoGuardado.NombreParametro = "@ModoGuardado"
        Me.uxcmbModoGuardado.ProcSelect = ""
        Me.uxcmbModoGuardado.SeleccionarSiempre = True
        Me.uxcmbModoGuardado.Size = New System.Drawing.Size(292, 24)
        Me.uxcmbModoGuardado.TabIndex = 21
        Me.uxcmbModoGuardado.UsarCustomTable = True
        '
        'uxcmbModoTrabajo
        '
        Me.uxcmbModoTrabajo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbModoTrabajo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModoTrabajo.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow5.Nombre = "Copiado de archivo"
        CustomTableRow5.Valor = 1
        CustomTableRow6.Nombre = "Acceso directo"
        CustomTableRow6.Valor = 2
        CustomTableRow7.Nombre = "Carpeta trabajo"
        CustomTableRow7.Valor = 3
        Me.uxcmbModoTrabajo.CustomTable.Add(CustomTableRow5)
        Me.uxcmbModoTrabajo.CustomTable.Add(CustomTableRow6)
        Me.uxcmbModoTrabajo.CustomTable.Add(CustomTableRow7)
        Me.uxcmbModoTrabajo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbModoTrabajo.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxcmbModoTrabajo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxcmbModoTrabajo.FormularioLink = Nothing
        Me.uxcmbModoTrabajo.Label.AutoSize = True
        Me.uxcmbModoTrabajo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModoTrabajo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbModoTrabajo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbModoTrabajo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbModoTrabajo.Label.Size = New System.Drawing.Size(84, 13)
        Me.uxcmbModoTrabajo.Label.TabIndex = 0
        Me.uxcmbModoTrabajo.Label.Text = "Modo de trabajo"
        Me.uxcmbModoTrabajo.Location = New System.Drawing.Point(452, 15)
        Me.uxcmbModoTrabajo.MargenPanelControles = -30
        Me.uxcmbModoTrabajo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbModoTrabajo.MiembroMostrar = ""
        Me.uxcmbModoTrabajo.MiembroValor = ""
        Me.uxcmbModoTrabajo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbModoTrabajo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbModoTrabajo.Name = "uxcmbModoTrabajo"
        Me.uxcmbModoTrabajo.NombreCampo = "ModoTrabajo"
        Me.uxcmbModoTrabajo.NombreParametro = "@ModoTrabajo"
        Me.uxcmbModoTrabajo.ProcSelect = ""
        Me.uxcmbModoTrabajo.Size = New System.Drawing.Size(353, 24)
        Me.uxcmbModoTrabajo.TabIndex = 20
        Me.uxcmbModoTrabajo.UsarCustomTable = True
        '
        'uxnudVersionSecundaria
        '
        Me.uxnudVersionSecundaria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudVersionSecundaria.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVersionSecundaria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudVersionSecundaria.DecimalPlaces = 0
        Me.uxnudVersionSecundaria.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxnudVersionSecundaria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxnudVersionSecundaria.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudVersionSecundaria.Label.AutoSize = True
        Me.uxnudVersionSecundaria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVersionSecundaria.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudVersionSecundaria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudVersionSecundaria.Label.Name = "uxlblEtiqueta"
        Me.uxnudVersionSecundaria.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxnudVersionSecundaria.Label.TabIndex = 0
        Me.uxnudVersionSecundaria.Label.Text = "(Nombre descriptivo)"
        Me.uxnudVersionSecundaria.Location = New System.Drawing.Point(395, 19)
        Me.uxnudVersionSecundaria.MargenPanelControles = -110
        Me.uxnudVersionSecundaria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudVersionSecundaria.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.uxnudVersionSecundaria.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudVersionSecundaria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudVersionSecundaria.Name = "uxnudVersionSecundaria"
        Me.uxnudVersionSecundaria.NombreCampo = "VersionSecundaria"
        Me.uxnudVersionSecundaria.NombreParametro = "@VersionSecundaria"
        Me.uxnudVersionSecundaria.Size = New System.Drawing.Size(37, 24)
        Me.uxnudVersionSecundaria.TabIndex = 17
        Me.uxnudVersionSecundaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudVersionSecundaria.ThousandsSeparator = False
        Me.uxnudVersionSecundaria.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudVersionPrincipal
        '
        Me.uxnudVersionPrincipal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudVersionPrincipal.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVersionPrincipal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudVersionPrincipal.DecimalPlaces = 0
        Me.uxnudVersionPrincipal.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxnudVersionPrincipal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxnudVersionPrincipal.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudVersionPrincipal.Label.AutoSize = True
        Me.uxnudVersionPrincipal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVersionPrincipal.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudVersionPrincipal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudVersionPrincipal.Label.Name = "uxlblEtiqueta"
        Me.uxnudVersionPrincipal.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxnudVersionPrincipal.Label.TabIndex = 0
        Me.uxnudVersionPrincipal.Label.Text = "Versión"
        Me.uxnudVersionPrincipal.Location = New System.Drawing.Point(316, 19)
        Me.uxnudVersionPrincipal.MargenPanelControles = -70
        Me.uxnudVersionPrincipal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudVersionPrincipal.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.uxnudVersionPrincipal.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudVersionPrincipal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudVersionPrincipal.Name = "uxnudVersionPrincipal"
        Me.uxnudVersionPrincipal.NombreCampo = "VersionPrincipal"
        Me.uxnudVersionPrincipal.NombreParametro = "@VersionPrincipal"
        Me.uxnudVersionPrincipal.Size = New System.Drawing.Size(76, 24)
        Me.uxnudVersionPrincipal.TabIndex = 15
        Me.uxnudVersionPrincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudVersionPrincipal.ThousandsSeparator = False
        Me.uxnudVersionPrincipal.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxchkIgualarNombre
        '
        Me.uxchkIgualarNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkIgualarNombre.AutoSize = True
        Me.uxchkIgualarNombre.Enabled = False
        Me.uxchkIgualarNombre.Location = New System.Drawing.Point(450, 45)
        Me.uxchkIgualarNombre.Name = "uxchkIgualarNombre"
        Me.uxchkIgualarNombre.Size = New System.Drawing.Size(165, 17)
        Me.uxchkIgualarNombre.TabIndex = 4
        Me.uxchkIgualarNombre.Text = "Igualar el nombre del archivo"
        Me.uxchkIgualarNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkIgualarNombre.UseVisualStyleBackColor = True
        '
        'uxpckFechaModificacionRegistro
        '
        Me.uxpckFechaModificacionRegistro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaModificacionRegistro.AutoGuardar = False
        Me.uxpckFechaModificacionRegistro.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaModificacionRegistro.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaModificacionRegistro.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaModificacionRegistro.Enabled = False
        Me.uxpckFechaModificacionRegistro.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxpckFechaModificacionRegistro.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxpckFechaModificacionRegistro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaModificacionRegistro.Label.AutoSize = True
        Me.uxpckFechaModificacionRegistro.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaModificacionRegistro.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaModificacionRegistro.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaModificacionRegistro.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaModificacionRegistro.Label.Size = New System.Drawing.Size(99, 13)
        Me.uxpckFechaModificacionRegistro.Label.TabIndex = 0
        Me.uxpckFechaModificacionRegistro.Label.Text = "F. modificación reg."
        Me.uxpckFechaModificacionRegistro.Location = New System.Drawing.Point(206, 145)
        Me.uxpckFechaModificacionRegistro.MargenPanelControles = -5
        Me.uxpckFechaModificacionRegistro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaModificacionRegistro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaModificacionRegistro.Name = "uxpckFechaModificacionRegistro"
        Me.uxpckFechaModificacionRegistro.NombreCampo = "FechaModificacionRegistro"
        Me.uxpckFechaModificacionRegistro.NombreParametro = "@FechaModificacionRegistro"
        Me.uxpckFechaModificacionRegistro.Size = New System.Drawing.Size(202, 24)
        Me.uxpckFechaModificacionRegistro.TabIndex = 12
        '
        'uxpckFechaCreacionArchivo
        '
        Me.uxpckFechaCreacionArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaCreacionArchivo.AutoGuardar = False
        Me.uxpckFechaCreacionArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacionArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaCreacionArchivo.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaCreacionArchivo.Enabled = False
        Me.uxpckFechaCreacionArchivo.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxpckFechaCreacionArchivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxpckFechaCreacionArchivo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCreacionArchivo.Label.AutoSize = True
        Me.uxpckFechaCreacionArchivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacionArchivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaCreacionArchivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaCreacionArchivo.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaCreacionArchivo.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxpckFechaCreacionArchivo.Label.TabIndex = 0
        Me.uxpckFechaCreacionArchivo.Label.Text = "F. creación arch."
        Me.uxpckFechaCreacionArchivo.Location = New System.Drawing.Point(414, 145)
        Me.uxpckFechaCreacionArchivo.MargenPanelControles = -20
        Me.uxpckFechaCreacionArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaCreacionArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaCreacionArchivo.Name = "uxpckFechaCreacionArchivo"
        Me.uxpckFechaCreacionArchivo.NombreCampo = "FechaCreacionArchivo"
        Me.uxpckFechaCreacionArchivo.NombreParametro = "@FechaCreacionArchivo"
        Me.uxpckFechaCreacionArchivo.Size = New System.Drawing.Size(186, 24)
        Me.uxpckFechaCreacionArchivo.TabIndex = 13
        '
        'uxpckFechaCreacionRegistro
        '
        Me.uxpckFechaCreacionRegistro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaCreacionRegistro.AutoGuardar = False
        Me.uxpckFechaCreacionRegistro.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacionRegistro.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaCreacionRegistro.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaCreacionRegistro.Enabled = False
        Me.uxpckFechaCreacionRegistro.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxpckFechaCreacionRegistro.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxpckFechaCreacionRegistro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCreacionRegistro.Label.AutoSize = True
        Me.uxpckFechaCreacionRegistro.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacionRegistro.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaCreacionRegistro.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaCreacionRegistro.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaCreacionRegistro.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxpckFechaCreacionRegistro.Label.TabIndex = 0
        Me.uxpckFechaCreacionRegistro.Label.Text = "F. creación reg."
        Me.uxpckFechaCreacionRegistro.Location = New System.Drawing.Point(15, 145)
        Me.uxpckFechaCreacionRegistro.MargenPanelControles = -30
        Me.uxpckFechaCreacionRegistro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaCreacionRegistro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaCreacionRegistro.Name = "uxpckFechaCreacionRegistro"
        Me.uxpckFechaCreacionRegistro.NombreCampo = "FechaCreacionRegistro"
        Me.uxpckFechaCreacionRegistro.NombreParametro = "@FechaCreacionRegistro"
        Me.uxpckFechaCreacionRegistro.Size = New System.Drawing.Size(186, 24)
        Me.uxpckFechaCreacionRegistro.TabIndex = 11
        '
        'uxchkEliminarArchivoOrigen
        '
        Me.uxchkEliminarArchivoOrigen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkEliminarArchivoOrigen.AutoSize = True
        Me.uxchkEliminarArchivoOrigen.Location = New System.Drawing.Point(629, 47)
        Me.uxchkEliminarArchivoOrigen.Name = "uxchkEliminarArchivoOrigen"
        Me.uxchkEliminarArchivoOrigen.Size = New System.Drawing.Size(133, 17)
        Me.uxchkEliminarArchivoOrigen.TabIndex = 5
        Me.uxchkEliminarArchivoOrigen.Text = "Eliminar archivo origen"
        Me.uxchkEliminarArchivoOrigen.UseVisualStyleBackColor = True
        '
        'uxtxtRutaDestino
        '
        Me.uxtxtRutaDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaDestino.AutoCubrir = False
        Me.uxtxtRutaDestino.AutoGuardar = False
        Me.uxtxtRutaDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDestino.Bloqueado = True
        Me.uxtxtRutaDestino.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaDestino.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtRutaDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtRutaDestino.Formato = Nothing
        Me.uxtxtRutaDestino.Label.AutoSize = True
        Me.uxtxtRutaDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDestino.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaDestino.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaDestino.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxtxtRutaDestino.Label.TabIndex = 0
        Me.uxtxtRutaDestino.Label.Text = "Ruta destino"
        Me.uxtxtRutaDestino.Location = New System.Drawing.Point(317, 91)
        Me.uxtxtRutaDestino.MargenPanelControles = -30
        Me.uxtxtRutaDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaDestino.Name = "uxtxtRutaDestino"
        Me.uxtxtRutaDestino.NombreCampo = "RutaDestino"
        Me.uxtxtRutaDestino.NombreParametro = ""
        Me.uxtxtRutaDestino.Size = New System.Drawing.Size(487, 24)
        Me.uxtxtRutaDestino.TabIndex = 9
        Me.uxtxtRutaDestino.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaDestino.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxtxtRutaDestino.Visible = False
        '
        'uxpckFechaModificacionArchivo
        '
        Me.uxpckFechaModificacionArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaModificacionArchivo.AutoGuardar = False
        Me.uxpckFechaModificacionArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaModificacionArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaModificacionArchivo.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaModificacionArchivo.Enabled = False
        Me.uxpckFechaModificacionArchivo.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxpckFechaModificacionArchivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxpckFechaModificacionArchivo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaModificacionArchivo.Label.AutoSize = True
        Me.uxpckFechaModificacionArchivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaModificacionArchivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaModificacionArchivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaModificacionArchivo.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaModificacionArchivo.Label.Size = New System.Drawing.Size(105, 13)
        Me.uxpckFechaModificacionArchivo.Label.TabIndex = 0
        Me.uxpckFechaModificacionArchivo.Label.Text = "F. modificación arch."
        Me.uxpckFechaModificacionArchivo.Location = New System.Drawing.Point(603, 145)
        Me.uxpckFechaModificacionArchivo.MargenPanelControles = -5
        Me.uxpckFechaModificacionArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaModificacionArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaModificacionArchivo.Name = "uxpckFechaModificacionArchivo"
        Me.uxpckFechaModificacionArchivo.NombreCampo = "FechaModificacionArchivo"
        Me.uxpckFechaModificacionArchivo.NombreParametro = "@FechaModificacionArchivo"
        Me.uxpckFechaModificacionArchivo.Size = New System.Drawing.Size(202, 24)
        Me.uxpckFechaModificacionArchivo.TabIndex = 14
        '
        'uxgbxVisualizador
        '
        Me.uxgbxVisualizador.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxVisualizador.Location = New System.Drawing.Point(14, 149)
        Me.uxgbxVisualizador.Name = "uxgbxVisualizador"
        Me.uxgbxVisualizador.Size = New System.Drawing.Size(791, 0)
        Me.uxgbxVisualizador.TabIndex = 10
        Me.uxgbxVisualizador.TabStop = False
        Me.uxgbxVisualizador.Text = "Visualizador"
        '
        'uxtxtArchivoOrigen
        '
        Me.uxtxtArchivoOrigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtArchivoOrigen.AutoGuardar = False
        Me.uxtxtArchivoOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtArchivoOrigen.Bloqueado = True
        Me.uxtxtArchivoOrigen.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtArchivoOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtArchivoOrigen.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtArchivoOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtArchivoOrigen.Formato = Nothing
        Me.uxtxtArchivoOrigen.Label.AutoSize = True
        Me.uxtxtArchivoOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtArchivoOrigen.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtArchivoOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtArchivoOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxtxtArchivoOrigen.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxtxtArchivoOrigen.Label.TabIndex = 0
        Me.uxtxtArchivoOrigen.Label.Text = "Archivo"
        Me.uxtxtArchivoOrigen.Location = New System.Drawing.Point(15, 67)
        Me.uxtxtArchivoOrigen.MargenPanelControles = -30
        Me.uxtxtArchivoOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtArchivoOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtArchivoOrigen.Name = "uxtxtArchivoOrigen"
        Me.uxtxtArchivoOrigen.NombreCampo = "Documento"
        Me.uxtxtArchivoOrigen.NombreParametro = ""
        Me.uxtxtArchivoOrigen.Size = New System.Drawing.Size(706, 24)
        Me.uxtxtArchivoOrigen.TabIndex = 6
        Me.uxtxtArchivoOrigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtArchivoOrigen.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxcmbTipoArchivo
        '
        Me.uxcmbTipoArchivo.AnadirElementoSinAsignar = True
        Me.uxcmbTipoArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoArchivo.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxcmbTipoArchivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxcmbTipoArchivo.FormularioLink = Nothing
        Me.uxcmbTipoArchivo.Label.AutoSize = True
        Me.uxcmbTipoArchivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoArchivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoArchivo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoArchivo.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbTipoArchivo.Label.TabIndex = 0
        Me.uxcmbTipoArchivo.Label.Text = "Tipo de archivo"
        Me.uxcmbTipoArchivo.Location = New System.Drawing.Point(15, 19)
        Me.uxcmbTipoArchivo.MargenPanelControles = -30
        Me.uxcmbTipoArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoArchivo.MiembroMostrar = "Nombre"
        Me.uxcmbTipoArchivo.MiembroValor = "IdArchivoTipo"
        Me.uxcmbTipoArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoArchivo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbTipoArchivo.Name = "uxcmbTipoArchivo"
        Me.uxcmbTipoArchivo.NombreCampo = "IdArchivoTipo"
        Me.uxcmbTipoArchivo.NombreParametro = "@IdArchivoTipo"
        Me.uxcmbTipoArchivo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdIdentidadConAcceso", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoArchivo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoArchivo.ProcSelect = "up_ArchivosTipos_Select"
        Me.uxcmbTipoArchivo.Size = New System.Drawing.Size(279, 24)
        Me.uxcmbTipoArchivo.TabIndex = 0
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 43)
        Me.uxtxtNombre.MargenPanelControles = -30
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(417, 24)
        Me.uxtxtNombre.TabIndex = 3
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxlblPunto
        '
        Me.uxlblPunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblPunto.AutoSize = True
        Me.uxlblPunto.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblPunto.Location = New System.Drawing.Point(387, 20)
        Me.uxlblPunto.Name = "uxlblPunto"
        Me.uxlblPunto.Size = New System.Drawing.Size(14, 19)
        Me.uxlblPunto.TabIndex = 16
        Me.uxlblPunto.Text = "."
        '
        'uxTabPageOtros
        '
        Me.uxTabPageOtros.Controls.Add(Me.uxgbxEncriptacion)
        Me.uxTabPageOtros.Controls.Add(Me.uxTableLayoutPanel)
        Me.uxTabPageOtros.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageOtros.Name = "uxTabPageOtros"
        Me.uxTabPageOtros.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageOtros.Size = New System.Drawing.Size(836, 202)
        Me.uxTabPageOtros.TabIndex = 1
        Me.uxTabPageOtros.Text = "Campos específicos"
        Me.uxTabPageOtros.UseVisualStyleBackColor = True
        '
        'uxgbxEncriptacion
        '
        Me.uxgbxEncriptacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEncriptacion.Controls.Add(Me.uxtxtContraseña)
        Me.uxgbxEncriptacion.Controls.Add(Me.uxbtnVolverACargar)
        Me.uxgbxEncriptacion.Location = New System.Drawing.Point(3, 634)
        Me.uxgbxEncriptacion.Name = "uxgbxEncriptacion"
        Me.uxgbxEncriptacion.Size = New System.Drawing.Size(318, 48)
        Me.uxgbxEncriptacion.TabIndex = 5
        Me.uxgbxEncriptacion.TabStop = False
        Me.uxgbxEncriptacion.Text = "Introduzca la contraseña para ver los datos encriptados"
        '
        'uxtxtContraseña
        '
        Me.uxtxtContraseña.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContraseña.AutoCubrir = False
        Me.uxtxtContraseña.AutoGuardar = False
        Me.uxtxtContraseña.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseña.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtContraseña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtContraseña.Formato = Nothing
        Me.uxtxtContraseña.Label.AutoSize = True
        Me.uxtxtContraseña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseña.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseña.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtContraseña.Label.TabIndex = 0
        Me.uxtxtContraseña.Label.Text = "Contraseña"
        Me.uxtxtContraseña.Location = New System.Drawing.Point(6, 17)
        Me.uxtxtContraseña.MargenPanelControles = -45
        Me.uxtxtContraseña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseña.Name = "uxtxtContraseña"
        Me.uxtxtContraseña.NombreCampo = ""
        Me.uxtxtContraseña.NombreParametro = ""
        Me.uxtxtContraseña.RealizarSeguimientoDeCambios = False
        Me.uxtxtContraseña.Size = New System.Drawing.Size(275, 24)
        Me.uxtxtContraseña.TabIndex = 5
        Me.uxtxtContraseña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnVolverACargar
        '
        Me.uxbtnVolverACargar.Location = New System.Drawing.Point(285, 18)
        Me.uxbtnVolverACargar.Name = "uxbtnVolverACargar"
        Me.uxbtnVolverACargar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnVolverACargar.TabIndex = 7
        Me.uxbtnVolverACargar.Tag = "Actualizar16"
        Me.uxbtnVolverACargar.UseVisualStyleBackColor = True
        '
        'uxTableLayoutPanel
        '
        Me.uxTableLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTableLayoutPanel.AutoScroll = True
        Me.uxTableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.uxTableLayoutPanel.ColumnCount = 2
        Me.uxTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel.Location = New System.Drawing.Point(3, 3)
        Me.uxTableLayoutPanel.Margin = New System.Windows.Forms.Padding(50, 3, 50, 3)
        Me.uxTableLayoutPanel.Name = "uxTableLayoutPanel"
        Me.uxTableLayoutPanel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.uxTableLayoutPanel.RowCount = 1
        Me.uxTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 629.0!))
        Me.uxTableLayoutPanel.Size = New System.Drawing.Size(1017, 629)
        Me.uxTableLayoutPanel.TabIndex = 2
        '
        'uxTabPageOcr
        '
        Me.uxTabPageOcr.Controls.Add(Me.uxbtnObtenerOcr)
        Me.uxTabPageOcr.Controls.Add(Me.uxbtnRestablecerDatos)
        Me.uxTabPageOcr.Controls.Add(Me.uxbtnAmpliarDescripcion)
        Me.uxTabPageOcr.Controls.Add(Me.uxtxtOcr)
        Me.uxTabPageOcr.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageOcr.Name = "uxTabPageOcr"
        Me.uxTabPageOcr.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageOcr.Size = New System.Drawing.Size(836, 202)
        Me.uxTabPageOcr.TabIndex = 2
        Me.uxTabPageOcr.Text = "Descripción archivo"
        Me.uxTabPageOcr.UseVisualStyleBackColor = True
        '
        'uxtxtOcr
        '
        Me.uxtxtOcr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtOcr.AutoCubrir = False
        Me.uxtxtOcr.AutoGuardar = False
        Me.uxtxtOcr.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOcr.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtOcr.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtOcr.Estilo = Recursos.LabelBase.EstiloControl.FormularioBusqueda
        Me.uxtxtOcr.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtOcr.Formato = Nothing
        Me.uxtxtOcr.Label.AutoSize = True
        Me.uxtxtOcr.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOcr.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtOcr.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtOcr.Label.Name = "uxlblEtiqueta"
        Me.uxtxtOcr.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtOcr.Label.TabIndex = 0
        Me.uxtxtOcr.Label.Text = "Descripción"
        Me.uxtxtOcr.Location = New System.Drawing.Point(2, 3)
        Me.uxtxtOcr.MargenPanelControles = 0
        Me.uxtxtOcr.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtOcr.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtOcr.Multiline = True
        Me.uxtxtOcr.Name = "uxtxtOcr"
        Me.uxtxtOcr.NombreCampo = "Texto"
        Me.uxtxtOcr.NombreParametro = "@Texto"
        Me.uxtxtOcr.Size = New System.Drawing.Size(804, 193)
        Me.uxtxtOcr.TabIndex = 0
        Me.uxtxtOcr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtOcr.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtCadenaNombresPropietarios
        '
        Me.uxtxtCadenaNombresPropietarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCadenaNombresPropietarios.AutoCubrir = False
        Me.uxtxtCadenaNombresPropietarios.AutoGuardar = False
        Me.uxtxtCadenaNombresPropietarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCadenaNombresPropietarios.Bloqueado = True
        Me.uxtxtCadenaNombresPropietarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCadenaNombresPropietarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCadenaNombresPropietarios.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtCadenaNombresPropietarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.EnLayOut
        Me.uxtxtCadenaNombresPropietarios.Formato = Nothing
        Me.uxtxtCadenaNombresPropietarios.Label.AutoSize = True
        Me.uxtxtCadenaNombresPropietarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCadenaNombresPropietarios.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCadenaNombresPropietarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCadenaNombresPropietarios.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCadenaNombresPropietarios.Label.Size = New System.Drawing.Size(135, 13)
        Me.uxtxtCadenaNombresPropietarios.Label.TabIndex = 0
        Me.uxtxtCadenaNombresPropietarios.Label.Text = "Este archivo se asignará a:"
        Me.uxtxtCadenaNombresPropietarios.Location = New System.Drawing.Point(31, 244)
        Me.uxtxtCadenaNombresPropietarios.MargenPanelControles = 25
        Me.uxtxtCadenaNombresPropietarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCadenaNombresPropietarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCadenaNombresPropietarios.Multiline = True
        Me.uxtxtCadenaNombresPropietarios.Name = "uxtxtCadenaNombresPropietarios"
        Me.uxtxtCadenaNombresPropietarios.NombreCampo = "CadenaNombresPropietarios"
        Me.uxtxtCadenaNombresPropietarios.NombreParametro = ""
        Me.uxtxtCadenaNombresPropietarios.Size = New System.Drawing.Size(618, 39)
        Me.uxtxtCadenaNombresPropietarios.TabIndex = 4
        Me.uxtxtCadenaNombresPropietarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCadenaNombresPropietarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'Archivos2ModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(848, 307)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxtxtCadenaNombresPropietarios)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InformacionInformes.CampoEmail = Nothing
        InformacionInformes.CampoIdentificador = Nothing
        InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 345)
        Me.Name = "Archivos2ModiForm"
        Me.NombreId = "@IdArchivo"
        Me.NombreIdRegistro = "IdArchivo"
        Me.ProcDelete = "up_Archivos_Delete"
        Me.ProcInsert = "up_Archivos_Insert"
        Me.ProcSelect = "up_Archivos_Select_ConVarbinary"
        Me.ProcUpdate = "up_Archivos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Presupuesto16"
        Me.Text = "Añadir / modificar archivos asignados"
        ToolTipRow1.Control = CType(Me.uxbtnAbrir, System.Windows.Forms.Control)
        ToolTipRow1.Texto = "Visualizar"
        ToolTipRow2.Control = CType(Me.uxbtnExaminar, System.Windows.Forms.Control)
        ToolTipRow2.Texto = "Examinar"
        ToolTipRow3.Control = CType(Me.uxbtnEscanear, System.Windows.Forms.Control)
        ToolTipRow3.Texto = "Escanear"
        ToolTipRow4.Control = Nothing
        ToolTipRow4.Texto = "Ver archivo"
        ToolTipRow5.Control = CType(Me.uxbtnAmpliarDescripcion, System.Windows.Forms.Control)
        ToolTipRow5.Texto = "Ampliar la descripción"
        ToolTipRow6.Control = CType(Me.uxbtnRestablecerDatos, System.Windows.Forms.Control)
        ToolTipRow6.Texto = "Borrar la descripción"
        ToolTipRow7.Control = CType(Me.uxbtnObtenerOcr, System.Windows.Forms.Control)
        ToolTipRow7.Texto = "Obtener la descripción del OCR del archivo"
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        Me.ToolTipColeccion.Add(ToolTipRow6)
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageArchivo.ResumeLayout(False)
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        Me.uxTabPageOtros.ResumeLayout(False)
        Me.uxgbxEncriptacion.ResumeLayout(False)
        Me.uxTabPageOcr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
