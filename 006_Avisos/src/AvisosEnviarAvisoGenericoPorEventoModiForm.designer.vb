<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosEnviarAvisoGenericoPorEventoModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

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
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnEnviar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnAdjuntarArchivos = New System.Windows.Forms.Button
        Me.uxbtnPrevisualizar = New System.Windows.Forms.Button
        Me.uxbtnDestinatarios = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxbtnEnviarPrueba = New System.Windows.Forms.Button
        Me.uxlblAsunto = New System.Windows.Forms.Label
        Me.uxlblTexto = New System.Windows.Forms.Label
        Me.uxgbxTexto = New System.Windows.Forms.GroupBox
        Me.uxfndIdRemitentePersonalizado = New Recursos.LabelBuscar
        Me.uxfndIdFondoPersonalizado = New Recursos.LabelBuscar
        Me.uxlblNumeroCaracteres = New System.Windows.Forms.Label
        Me.uxtxtAsunto = New Recursos.LabelText
        Me.uxtxtTextoConFormato = New Recursos.RichTextBoxI
        Me.uxtxtTextoSinFormato = New Recursos.LabelText
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxgbxDestinatarios = New System.Windows.Forms.GroupBox
        Me.uxtxtListaCCO = New Recursos.LabelText
        Me.uxtxtListaCC = New Recursos.LabelText
        Me.uxtxtDestinatarios = New Recursos.LabelText
        Me.uxgbxEnviarAPartirDe = New System.Windows.Forms.GroupBox
        Me.uxpckEnviarAPartirDeFecha = New Recursos.LabelDate
        Me.uxpckEnviarAPartirDeHora = New Recursos.LabelDate
        Me.uxgrdArchivosAdjuntos = New System.Windows.Forms.DataGridView
        Me.uxColumnBinarioArchivoAdjunto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRutaArchivoAdjunto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreArchivoAdjunto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEliminarArchivoAdjunto = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxSplitContainerInterior = New System.Windows.Forms.SplitContainer
        Me.uxgbxArchivosAdjuntos = New System.Windows.Forms.GroupBox
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxEnviarPrueba = New System.Windows.Forms.GroupBox
        Me.uxtxtDestinatarioPruebaEnvio = New Recursos.LabelText
        Me.uxSplitContainerExterior = New System.Windows.Forms.SplitContainer
        Me.uxListViewCampos = New System.Windows.Forms.ListView
        Me.uxColumnCampos = New System.Windows.Forms.ColumnHeader
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxTexto.SuspendLayout()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDestinatarios.SuspendLayout()
        Me.uxgbxEnviarAPartirDe.SuspendLayout()
        CType(Me.uxgrdArchivosAdjuntos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxSplitContainerInterior.Panel1.SuspendLayout()
        Me.uxSplitContainerInterior.Panel2.SuspendLayout()
        Me.uxSplitContainerInterior.SuspendLayout()
        Me.uxgbxArchivosAdjuntos.SuspendLayout()
        Me.uxgbxEnviarPrueba.SuspendLayout()
        Me.uxSplitContainerExterior.Panel1.SuspendLayout()
        Me.uxSplitContainerExterior.Panel2.SuspendLayout()
        Me.uxSplitContainerExterior.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnEnviar
        '
        Me.uxbtnEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEnviar.Location = New System.Drawing.Point(885, 676)
        Me.uxbtnEnviar.Name = "uxbtnEnviar"
        Me.uxbtnEnviar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEnviar.TabIndex = 4
        Me.uxbtnEnviar.Tag = "CheckSi"
        Me.uxbtnEnviar.Text = "Enviar"
        Me.uxbtnEnviar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnAdjuntarArchivos
        '
        Me.uxbtnAdjuntarArchivos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAdjuntarArchivos.Location = New System.Drawing.Point(819, 676)
        Me.uxbtnAdjuntarArchivos.Name = "uxbtnAdjuntarArchivos"
        Me.uxbtnAdjuntarArchivos.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnAdjuntarArchivos.TabIndex = 3
        Me.uxbtnAdjuntarArchivos.Tag = "Adjuntar"
        Me.uxbtnAdjuntarArchivos.Text = "Adjuntar"
        Me.uxbtnAdjuntarArchivos.UseVisualStyleBackColor = True
        '
        'uxbtnPrevisualizar
        '
        Me.uxbtnPrevisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnPrevisualizar.Location = New System.Drawing.Point(753, 676)
        Me.uxbtnPrevisualizar.Name = "uxbtnPrevisualizar"
        Me.uxbtnPrevisualizar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnPrevisualizar.TabIndex = 2
        Me.uxbtnPrevisualizar.Tag = "BuscarImagen"
        Me.uxbtnPrevisualizar.Text = "V. previa"
        Me.uxbtnPrevisualizar.UseVisualStyleBackColor = True
        '
        'uxbtnDestinatarios
        '
        Me.uxbtnDestinatarios.Location = New System.Drawing.Point(3, 17)
        Me.uxbtnDestinatarios.Name = "uxbtnDestinatarios"
        Me.uxbtnDestinatarios.Size = New System.Drawing.Size(104, 22)
        Me.uxbtnDestinatarios.TabIndex = 0
        Me.uxbtnDestinatarios.Tag = ""
        Me.uxbtnDestinatarios.Text = "Destinatarios "
        Me.uxbtnDestinatarios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnDestinatarios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.uxbtnDestinatarios.UseVisualStyleBackColor = True
        Me.uxbtnDestinatarios.Visible = False
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxbtnEnviarPrueba
        '
        Me.uxbtnEnviarPrueba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxErrorProvider.SetIconAlignment(Me.uxbtnEnviarPrueba, System.Windows.Forms.ErrorIconAlignment.TopLeft)
        Me.uxbtnEnviarPrueba.Location = New System.Drawing.Point(169, 10)
        Me.uxbtnEnviarPrueba.Name = "uxbtnEnviarPrueba"
        Me.uxbtnEnviarPrueba.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEnviarPrueba.TabIndex = 1
        Me.uxbtnEnviarPrueba.Tag = "AvisosEnviarPruebaAviso"
        Me.uxbtnEnviarPrueba.Text = "Prueba"
        Me.uxbtnEnviarPrueba.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxbtnEnviarPrueba.UseVisualStyleBackColor = True
        '
        'uxlblAsunto
        '
        Me.uxlblAsunto.AutoSize = True
        Me.uxlblAsunto.Location = New System.Drawing.Point(7, 14)
        Me.uxlblAsunto.Name = "uxlblAsunto"
        Me.uxlblAsunto.Size = New System.Drawing.Size(41, 13)
        Me.uxlblAsunto.TabIndex = 0
        Me.uxlblAsunto.Text = "Asunto"
        '
        'uxlblTexto
        '
        Me.uxlblTexto.AutoSize = True
        Me.uxlblTexto.Location = New System.Drawing.Point(7, 54)
        Me.uxlblTexto.Name = "uxlblTexto"
        Me.uxlblTexto.Size = New System.Drawing.Size(35, 13)
        Me.uxlblTexto.TabIndex = 1
        Me.uxlblTexto.Text = "Texto"
        '
        'uxgbxTexto
        '
        Me.uxgbxTexto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTexto.Controls.Add(Me.uxfndIdRemitentePersonalizado)
        Me.uxgbxTexto.Controls.Add(Me.uxfndIdFondoPersonalizado)
        Me.uxgbxTexto.Controls.Add(Me.uxlblNumeroCaracteres)
        Me.uxgbxTexto.Controls.Add(Me.uxlblTexto)
        Me.uxgbxTexto.Controls.Add(Me.uxlblAsunto)
        Me.uxgbxTexto.Controls.Add(Me.uxtxtAsunto)
        Me.uxgbxTexto.Controls.Add(Me.uxtxtTextoConFormato)
        Me.uxgbxTexto.Controls.Add(Me.uxtxtTextoSinFormato)
        Me.uxgbxTexto.Location = New System.Drawing.Point(3, 152)
        Me.uxgbxTexto.Name = "uxgbxTexto"
        Me.uxgbxTexto.Size = New System.Drawing.Size(729, 354)
        Me.uxgbxTexto.TabIndex = 2
        Me.uxgbxTexto.TabStop = False
        '
        'uxfndIdRemitentePersonalizado
        '
        Me.uxfndIdRemitentePersonalizado.AnchoListBox = 0
        Me.uxfndIdRemitentePersonalizado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdRemitentePersonalizado.AutoCargarDatos = True
        Me.uxfndIdRemitentePersonalizado.AutoCubrir = False
        Me.uxfndIdRemitentePersonalizado.AutoGuardar = False
        Me.uxfndIdRemitentePersonalizado.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitentePersonalizado.Buscador = True
        Me.uxfndIdRemitentePersonalizado.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.No
        Me.uxfndIdRemitentePersonalizado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdRemitentePersonalizado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdRemitentePersonalizado.ControlEnlazado = Nothing
        Me.uxfndIdRemitentePersonalizado.DataTable = Nothing
        Me.uxfndIdRemitentePersonalizado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdRemitentePersonalizado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdRemitentePersonalizado.Label.AutoSize = True
        Me.uxfndIdRemitentePersonalizado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitentePersonalizado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdRemitentePersonalizado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdRemitentePersonalizado.Label.Name = "uxlblFiltro"
        Me.uxfndIdRemitentePersonalizado.Label.Size = New System.Drawing.Size(55, 13)
        Me.uxfndIdRemitentePersonalizado.Label.TabIndex = 0
        Me.uxfndIdRemitentePersonalizado.Label.Text = "Remitente"
        Me.uxfndIdRemitentePersonalizado.Location = New System.Drawing.Point(392, 327)
        Me.uxfndIdRemitentePersonalizado.MargenPanelControles = -30
        Me.uxfndIdRemitentePersonalizado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdRemitentePersonalizado.MiembroMostrar = "Cuenta"
        Me.uxfndIdRemitentePersonalizado.MiembroValor = "IdRemitente"
        Me.uxfndIdRemitentePersonalizado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdRemitentePersonalizado.Name = "uxfndIdRemitentePersonalizado"
        Me.uxfndIdRemitentePersonalizado.NombreCampo = ""
        Me.uxfndIdRemitentePersonalizado.NombreCampoMostrar = ""
        Me.uxfndIdRemitentePersonalizado.NombreParametro = ""
        Me.uxfndIdRemitentePersonalizado.NombreParametroFiltrado = "@Cuenta"
        Me.uxfndIdRemitentePersonalizado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int))
        Me.uxfndIdRemitentePersonalizado.ProcSelect = "up_av_Remitentes_Select"
        Me.uxfndIdRemitentePersonalizado.Size = New System.Drawing.Size(331, 24)
        Me.uxfndIdRemitentePersonalizado.TabIndex = 4
        Me.uxfndIdRemitentePersonalizado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdRemitentePersonalizado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndIdFondoPersonalizado
        '
        Me.uxfndIdFondoPersonalizado.AnchoListBox = 0
        Me.uxfndIdFondoPersonalizado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdFondoPersonalizado.AutoCargarDatos = True
        Me.uxfndIdFondoPersonalizado.AutoCubrir = False
        Me.uxfndIdFondoPersonalizado.AutoGuardar = False
        Me.uxfndIdFondoPersonalizado.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondoPersonalizado.Buscador = True
        Me.uxfndIdFondoPersonalizado.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.No
        Me.uxfndIdFondoPersonalizado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdFondoPersonalizado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdFondoPersonalizado.ControlEnlazado = Nothing
        Me.uxfndIdFondoPersonalizado.DataTable = Nothing
        Me.uxfndIdFondoPersonalizado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdFondoPersonalizado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdFondoPersonalizado.Label.AutoSize = True
        Me.uxfndIdFondoPersonalizado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondoPersonalizado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdFondoPersonalizado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdFondoPersonalizado.Label.Name = "uxlblFiltro"
        Me.uxfndIdFondoPersonalizado.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndIdFondoPersonalizado.Label.TabIndex = 0
        Me.uxfndIdFondoPersonalizado.Label.Text = "Plantilla"
        Me.uxfndIdFondoPersonalizado.Location = New System.Drawing.Point(6, 327)
        Me.uxfndIdFondoPersonalizado.MargenPanelControles = -30
        Me.uxfndIdFondoPersonalizado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdFondoPersonalizado.MiembroMostrar = "Nombre"
        Me.uxfndIdFondoPersonalizado.MiembroValor = "IdFondo"
        Me.uxfndIdFondoPersonalizado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdFondoPersonalizado.Name = "uxfndIdFondoPersonalizado"
        Me.uxfndIdFondoPersonalizado.NombreCampo = ""
        Me.uxfndIdFondoPersonalizado.NombreCampoMostrar = ""
        Me.uxfndIdFondoPersonalizado.NombreParametro = ""
        Me.uxfndIdFondoPersonalizado.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdFondoPersonalizado.ProcSelect = "up_av_Fondos_Select"
        Me.uxfndIdFondoPersonalizado.Size = New System.Drawing.Size(331, 24)
        Me.uxfndIdFondoPersonalizado.TabIndex = 3
        Me.uxfndIdFondoPersonalizado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdFondoPersonalizado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxlblNumeroCaracteres
        '
        Me.uxlblNumeroCaracteres.Location = New System.Drawing.Point(880, 54)
        Me.uxlblNumeroCaracteres.Name = "uxlblNumeroCaracteres"
        Me.uxlblNumeroCaracteres.Size = New System.Drawing.Size(113, 13)
        Me.uxlblNumeroCaracteres.TabIndex = 22
        Me.uxlblNumeroCaracteres.Text = "0"
        Me.uxlblNumeroCaracteres.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.uxlblNumeroCaracteres.Visible = False
        '
        'uxtxtAsunto
        '
        Me.uxtxtAsunto.AllowDrop = True
        Me.uxtxtAsunto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtAsunto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAsunto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAsunto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAsunto.Estilo = Recursos.LabelBase.EstiloControl.Vertical
        Me.uxtxtAsunto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtAsunto.Formato = Nothing
        Me.uxtxtAsunto.Label.AutoSize = True
        Me.uxtxtAsunto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAsunto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtAsunto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAsunto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAsunto.Label.Size = New System.Drawing.Size(41, 13)
        Me.uxtxtAsunto.Label.TabIndex = 0
        Me.uxtxtAsunto.Label.Text = "Asunto"
        Me.uxtxtAsunto.Location = New System.Drawing.Point(6, 12)
        Me.uxtxtAsunto.MargenPanelControles = -65
        Me.uxtxtAsunto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAsunto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAsunto.Name = "uxtxtAsunto"
        Me.uxtxtAsunto.NombreCampo = Nothing
        Me.uxtxtAsunto.NombreParametro = Nothing
        Me.uxtxtAsunto.Size = New System.Drawing.Size(717, 40)
        Me.uxtxtAsunto.TabIndex = 0
        Me.uxtxtAsunto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAsunto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtTextoConFormato
        '
        Me.uxtxtTextoConFormato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTextoConFormato.Location = New System.Drawing.Point(6, 69)
        Me.uxtxtTextoConFormato.MinimumSize = New System.Drawing.Size(329, 100)
        Me.uxtxtTextoConFormato.Name = "uxtxtTextoConFormato"
        Me.uxtxtTextoConFormato.Size = New System.Drawing.Size(717, 258)
        Me.uxtxtTextoConFormato.TabIndex = 2
        Me.uxtxtTextoConFormato.Valor = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sa" & _
            "ns Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'uxtxtTextoSinFormato
        '
        Me.uxtxtTextoSinFormato.AllowDrop = True
        Me.uxtxtTextoSinFormato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTextoSinFormato.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTextoSinFormato.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTextoSinFormato.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTextoSinFormato.Estilo = Recursos.LabelBase.EstiloControl.Vertical
        Me.uxtxtTextoSinFormato.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTextoSinFormato.Formato = Nothing
        Me.uxtxtTextoSinFormato.Label.AutoSize = True
        Me.uxtxtTextoSinFormato.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTextoSinFormato.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtTextoSinFormato.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTextoSinFormato.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTextoSinFormato.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtTextoSinFormato.Label.TabIndex = 0
        Me.uxtxtTextoSinFormato.Label.Text = "Texto"
        Me.uxtxtTextoSinFormato.Location = New System.Drawing.Point(6, 52)
        Me.uxtxtTextoSinFormato.MargenPanelControles = 0
        Me.uxtxtTextoSinFormato.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTextoSinFormato.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTextoSinFormato.Multiline = True
        Me.uxtxtTextoSinFormato.Name = "uxtxtTextoSinFormato"
        Me.uxtxtTextoSinFormato.NombreCampo = Nothing
        Me.uxtxtTextoSinFormato.NombreParametro = Nothing
        Me.uxtxtTextoSinFormato.Size = New System.Drawing.Size(717, 275)
        Me.uxtxtTextoSinFormato.TabIndex = 1
        Me.uxtxtTextoSinFormato.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTextoSinFormato.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxtxtTextoSinFormato.Visible = False
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        Me.uxErrorProviderSugerencias.Tag = "Bombilla16"
        '
        'uxgbxDestinatarios
        '
        Me.uxgbxDestinatarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDestinatarios.Controls.Add(Me.uxbtnDestinatarios)
        Me.uxgbxDestinatarios.Controls.Add(Me.uxtxtListaCCO)
        Me.uxgbxDestinatarios.Controls.Add(Me.uxtxtListaCC)
        Me.uxgbxDestinatarios.Controls.Add(Me.uxtxtDestinatarios)
        Me.uxgbxDestinatarios.Location = New System.Drawing.Point(3, -7)
        Me.uxgbxDestinatarios.Name = "uxgbxDestinatarios"
        Me.uxgbxDestinatarios.Size = New System.Drawing.Size(729, 99)
        Me.uxgbxDestinatarios.TabIndex = 0
        Me.uxgbxDestinatarios.TabStop = False
        '
        'uxtxtListaCCO
        '
        Me.uxtxtListaCCO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtListaCCO.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCCO.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtListaCCO.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtListaCCO.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtListaCCO.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtListaCCO.Formato = Nothing
        Me.uxtxtListaCCO.Label.AutoSize = True
        Me.uxtxtListaCCO.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCCO.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtListaCCO.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtListaCCO.Label.Name = "uxlblEtiqueta"
        Me.uxtxtListaCCO.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxtxtListaCCO.Label.TabIndex = 0
        Me.uxtxtListaCCO.Label.Text = "C. C. O."
        Me.uxtxtListaCCO.Location = New System.Drawing.Point(6, 65)
        Me.uxtxtListaCCO.MargenPanelControles = 8
        Me.uxtxtListaCCO.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtListaCCO.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtListaCCO.Name = "uxtxtListaCCO"
        Me.uxtxtListaCCO.NombreCampo = Nothing
        Me.uxtxtListaCCO.NombreParametro = Nothing
        Me.uxtxtListaCCO.Size = New System.Drawing.Size(700, 24)
        Me.uxtxtListaCCO.TabIndex = 3
        Me.uxtxtListaCCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtListaCCO.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtListaCC
        '
        Me.uxtxtListaCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtListaCC.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtListaCC.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtListaCC.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtListaCC.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtListaCC.Formato = Nothing
        Me.uxtxtListaCC.Label.AutoSize = True
        Me.uxtxtListaCC.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCC.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtListaCC.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtListaCC.Label.Name = "uxlblEtiqueta"
        Me.uxtxtListaCC.Label.Size = New System.Drawing.Size(32, 13)
        Me.uxtxtListaCC.Label.TabIndex = 0
        Me.uxtxtListaCC.Label.Text = "C. C."
        Me.uxtxtListaCC.Location = New System.Drawing.Point(6, 41)
        Me.uxtxtListaCC.MargenPanelControles = 8
        Me.uxtxtListaCC.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtListaCC.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtListaCC.Name = "uxtxtListaCC"
        Me.uxtxtListaCC.NombreCampo = Nothing
        Me.uxtxtListaCC.NombreParametro = Nothing
        Me.uxtxtListaCC.Size = New System.Drawing.Size(700, 24)
        Me.uxtxtListaCC.TabIndex = 2
        Me.uxtxtListaCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtListaCC.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtDestinatarios
        '
        Me.uxtxtDestinatarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDestinatarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDestinatarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDestinatarios.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDestinatarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDestinatarios.Formato = Nothing
        Me.uxtxtDestinatarios.Label.AutoSize = True
        Me.uxtxtDestinatarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatarios.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDestinatarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDestinatarios.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDestinatarios.Label.Size = New System.Drawing.Size(65, 13)
        Me.uxtxtDestinatarios.Label.TabIndex = 0
        Me.uxtxtDestinatarios.Label.Text = "Destinatario"
        Me.uxtxtDestinatarios.Location = New System.Drawing.Point(6, 17)
        Me.uxtxtDestinatarios.MargenPanelControles = 8
        Me.uxtxtDestinatarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDestinatarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDestinatarios.Name = "uxtxtDestinatarios"
        Me.uxtxtDestinatarios.NombreCampo = Nothing
        Me.uxtxtDestinatarios.NombreParametro = Nothing
        Me.uxtxtDestinatarios.Size = New System.Drawing.Size(700, 24)
        Me.uxtxtDestinatarios.TabIndex = 1
        Me.uxtxtDestinatarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDestinatarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxgbxEnviarAPartirDe
        '
        Me.uxgbxEnviarAPartirDe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEnviarAPartirDe.Controls.Add(Me.uxpckEnviarAPartirDeFecha)
        Me.uxgbxEnviarAPartirDe.Controls.Add(Me.uxpckEnviarAPartirDeHora)
        Me.uxgbxEnviarAPartirDe.Location = New System.Drawing.Point(3, 98)
        Me.uxgbxEnviarAPartirDe.Name = "uxgbxEnviarAPartirDe"
        Me.uxgbxEnviarAPartirDe.Size = New System.Drawing.Size(729, 48)
        Me.uxgbxEnviarAPartirDe.TabIndex = 1
        Me.uxgbxEnviarAPartirDe.TabStop = False
        '
        'uxpckEnviarAPartirDeFecha
        '
        Me.uxpckEnviarAPartirDeFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckEnviarAPartirDeFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckEnviarAPartirDeFecha.DateChecked = False
        Me.uxpckEnviarAPartirDeFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckEnviarAPartirDeFecha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckEnviarAPartirDeFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckEnviarAPartirDeFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckEnviarAPartirDeFecha.Label.AutoSize = True
        Me.uxpckEnviarAPartirDeFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckEnviarAPartirDeFecha.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckEnviarAPartirDeFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckEnviarAPartirDeFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckEnviarAPartirDeFecha.Label.Size = New System.Drawing.Size(92, 13)
        Me.uxpckEnviarAPartirDeFecha.Label.TabIndex = 0
        Me.uxpckEnviarAPartirDeFecha.Label.Text = "Enviar a partir del"
        Me.uxpckEnviarAPartirDeFecha.Location = New System.Drawing.Point(7, 16)
        Me.uxpckEnviarAPartirDeFecha.MargenPanelControles = 8
        Me.uxpckEnviarAPartirDeFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckEnviarAPartirDeFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckEnviarAPartirDeFecha.Name = "uxpckEnviarAPartirDeFecha"
        Me.uxpckEnviarAPartirDeFecha.NombreCampo = "EnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeFecha.NombreParametro = "@EnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeFecha.Size = New System.Drawing.Size(219, 24)
        Me.uxpckEnviarAPartirDeFecha.TabIndex = 0
        '
        'uxpckEnviarAPartirDeHora
        '
        Me.uxpckEnviarAPartirDeHora.BackColor = System.Drawing.Color.Transparent
        Me.uxpckEnviarAPartirDeHora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckEnviarAPartirDeHora.DateChecked = False
        Me.uxpckEnviarAPartirDeHora.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckEnviarAPartirDeHora.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckEnviarAPartirDeHora.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckEnviarAPartirDeHora.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckEnviarAPartirDeHora.Label.AutoSize = True
        Me.uxpckEnviarAPartirDeHora.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckEnviarAPartirDeHora.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckEnviarAPartirDeHora.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckEnviarAPartirDeHora.Label.Name = "uxlblEtiqueta"
        Me.uxpckEnviarAPartirDeHora.Label.Size = New System.Drawing.Size(106, 13)
        Me.uxpckEnviarAPartirDeHora.Label.TabIndex = 0
        Me.uxpckEnviarAPartirDeHora.Label.Text = "Enviar a partir de las"
        Me.uxpckEnviarAPartirDeHora.Location = New System.Drawing.Point(236, 16)
        Me.uxpckEnviarAPartirDeHora.MargenPanelControles = -3
        Me.uxpckEnviarAPartirDeHora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckEnviarAPartirDeHora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckEnviarAPartirDeHora.Name = "uxpckEnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeHora.NombreCampo = "EnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeHora.NombreParametro = "@EnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeHora.Size = New System.Drawing.Size(188, 24)
        Me.uxpckEnviarAPartirDeHora.TabIndex = 1
        '
        'uxgrdArchivosAdjuntos
        '
        Me.uxgrdArchivosAdjuntos.AllowUserToAddRows = False
        Me.uxgrdArchivosAdjuntos.AllowUserToDeleteRows = False
        Me.uxgrdArchivosAdjuntos.AllowUserToResizeRows = False
        Me.uxgrdArchivosAdjuntos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdArchivosAdjuntos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdArchivosAdjuntos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdArchivosAdjuntos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdArchivosAdjuntos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnBinarioArchivoAdjunto, Me.uxColumnRutaArchivoAdjunto, Me.uxColumnNombreArchivoAdjunto, Me.uxColumnEliminarArchivoAdjunto})
        Me.uxgrdArchivosAdjuntos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdArchivosAdjuntos.Location = New System.Drawing.Point(6, 20)
        Me.uxgrdArchivosAdjuntos.Name = "uxgrdArchivosAdjuntos"
        Me.uxgrdArchivosAdjuntos.ReadOnly = True
        Me.uxgrdArchivosAdjuntos.Size = New System.Drawing.Size(717, 113)
        Me.uxgrdArchivosAdjuntos.TabIndex = 0
        '
        'uxColumnBinarioArchivoAdjunto
        '
        Me.uxColumnBinarioArchivoAdjunto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnBinarioArchivoAdjunto.DataPropertyName = "BinarioArchivoAdjunto"
        Me.uxColumnBinarioArchivoAdjunto.HeaderText = "Binario"
        Me.uxColumnBinarioArchivoAdjunto.Name = "uxColumnBinarioArchivoAdjunto"
        Me.uxColumnBinarioArchivoAdjunto.ReadOnly = True
        Me.uxColumnBinarioArchivoAdjunto.Visible = False
        '
        'uxColumnRutaArchivoAdjunto
        '
        Me.uxColumnRutaArchivoAdjunto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnRutaArchivoAdjunto.DataPropertyName = "RutaArchivoAdjunto"
        Me.uxColumnRutaArchivoAdjunto.HeaderText = "Ruta al archivo"
        Me.uxColumnRutaArchivoAdjunto.Name = "uxColumnRutaArchivoAdjunto"
        Me.uxColumnRutaArchivoAdjunto.ReadOnly = True
        '
        'uxColumnNombreArchivoAdjunto
        '
        Me.uxColumnNombreArchivoAdjunto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnNombreArchivoAdjunto.DataPropertyName = "NombreArchivoAdjunto"
        Me.uxColumnNombreArchivoAdjunto.HeaderText = "Nombre del archivo"
        Me.uxColumnNombreArchivoAdjunto.Name = "uxColumnNombreArchivoAdjunto"
        Me.uxColumnNombreArchivoAdjunto.ReadOnly = True
        Me.uxColumnNombreArchivoAdjunto.Visible = False
        '
        'uxColumnEliminarArchivoAdjunto
        '
        Me.uxColumnEliminarArchivoAdjunto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEliminarArchivoAdjunto.HeaderText = ""
        Me.uxColumnEliminarArchivoAdjunto.Name = "uxColumnEliminarArchivoAdjunto"
        Me.uxColumnEliminarArchivoAdjunto.ReadOnly = True
        Me.uxColumnEliminarArchivoAdjunto.Width = 20
        '
        'uxSplitContainerInterior
        '
        Me.uxSplitContainerInterior.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxSplitContainerInterior.Location = New System.Drawing.Point(3, 3)
        Me.uxSplitContainerInterior.Name = "uxSplitContainerInterior"
        Me.uxSplitContainerInterior.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'uxSplitContainerInterior.Panel1
        '
        Me.uxSplitContainerInterior.Panel1.Controls.Add(Me.uxgbxDestinatarios)
        Me.uxSplitContainerInterior.Panel1.Controls.Add(Me.uxgbxTexto)
        Me.uxSplitContainerInterior.Panel1.Controls.Add(Me.uxgbxEnviarAPartirDe)
        Me.uxSplitContainerInterior.Panel1MinSize = 320
        '
        'uxSplitContainerInterior.Panel2
        '
        Me.uxSplitContainerInterior.Panel2.Controls.Add(Me.uxgbxArchivosAdjuntos)
        Me.uxSplitContainerInterior.Panel2MinSize = 80
        Me.uxSplitContainerInterior.Size = New System.Drawing.Size(739, 658)
        Me.uxSplitContainerInterior.SplitterDistance = 509
        Me.uxSplitContainerInterior.TabIndex = 0
        '
        'uxgbxArchivosAdjuntos
        '
        Me.uxgbxArchivosAdjuntos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxArchivosAdjuntos.Controls.Add(Me.uxgrdArchivosAdjuntos)
        Me.uxgbxArchivosAdjuntos.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxArchivosAdjuntos.Name = "uxgbxArchivosAdjuntos"
        Me.uxgbxArchivosAdjuntos.Size = New System.Drawing.Size(729, 139)
        Me.uxgbxArchivosAdjuntos.TabIndex = 0
        Me.uxgbxArchivosAdjuntos.TabStop = False
        Me.uxgbxArchivosAdjuntos.Text = "Archivos adjuntos"
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 308)
        '
        'uxgbxEnviarPrueba
        '
        Me.uxgbxEnviarPrueba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEnviarPrueba.Controls.Add(Me.uxtxtDestinatarioPruebaEnvio)
        Me.uxgbxEnviarPrueba.Controls.Add(Me.uxbtnEnviarPrueba)
        Me.uxgbxEnviarPrueba.Location = New System.Drawing.Point(517, 666)
        Me.uxgbxEnviarPrueba.Name = "uxgbxEnviarPrueba"
        Me.uxgbxEnviarPrueba.Size = New System.Drawing.Size(233, 66)
        Me.uxgbxEnviarPrueba.TabIndex = 1
        Me.uxgbxEnviarPrueba.TabStop = False
        '
        'uxtxtDestinatarioPruebaEnvio
        '
        Me.uxtxtDestinatarioPruebaEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDestinatarioPruebaEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatarioPruebaEnvio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDestinatarioPruebaEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDestinatarioPruebaEnvio.Estilo = Recursos.LabelBase.EstiloControl.Vertical
        Me.uxtxtDestinatarioPruebaEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDestinatarioPruebaEnvio.Formato = Nothing
        Me.uxtxtDestinatarioPruebaEnvio.Label.AutoSize = True
        Me.uxtxtDestinatarioPruebaEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatarioPruebaEnvio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDestinatarioPruebaEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDestinatarioPruebaEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDestinatarioPruebaEnvio.Label.Size = New System.Drawing.Size(128, 13)
        Me.uxtxtDestinatarioPruebaEnvio.Label.TabIndex = 0
        Me.uxtxtDestinatarioPruebaEnvio.Label.Text = "Destinatario de la prueba"
        Me.uxtxtDestinatarioPruebaEnvio.Location = New System.Drawing.Point(6, 17)
        Me.uxtxtDestinatarioPruebaEnvio.MargenPanelControles = 0
        Me.uxtxtDestinatarioPruebaEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDestinatarioPruebaEnvio.MaxLength = 320
        Me.uxtxtDestinatarioPruebaEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDestinatarioPruebaEnvio.Name = "uxtxtDestinatarioPruebaEnvio"
        Me.uxtxtDestinatarioPruebaEnvio.NombreCampo = Nothing
        Me.uxtxtDestinatarioPruebaEnvio.NombreParametro = Nothing
        Me.uxtxtDestinatarioPruebaEnvio.Size = New System.Drawing.Size(160, 38)
        Me.uxtxtDestinatarioPruebaEnvio.TabIndex = 0
        Me.uxtxtDestinatarioPruebaEnvio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDestinatarioPruebaEnvio.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxSplitContainerExterior
        '
        Me.uxSplitContainerExterior.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxSplitContainerExterior.Location = New System.Drawing.Point(2, 6)
        Me.uxSplitContainerExterior.Name = "uxSplitContainerExterior"
        '
        'uxSplitContainerExterior.Panel1
        '
        Me.uxSplitContainerExterior.Panel1.Controls.Add(Me.uxListViewCampos)
        '
        'uxSplitContainerExterior.Panel2
        '
        Me.uxSplitContainerExterior.Panel2.Controls.Add(Me.uxSplitContainerInterior)
        Me.uxSplitContainerExterior.Size = New System.Drawing.Size(1009, 664)
        Me.uxSplitContainerExterior.SplitterDistance = 260
        Me.uxSplitContainerExterior.TabIndex = 0
        '
        'uxListViewCampos
        '
        Me.uxListViewCampos.AllowDrop = True
        Me.uxListViewCampos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxListViewCampos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.uxColumnCampos})
        Me.uxListViewCampos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxListViewCampos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.uxListViewCampos.Location = New System.Drawing.Point(3, 0)
        Me.uxListViewCampos.MultiSelect = False
        Me.uxListViewCampos.Name = "uxListViewCampos"
        Me.uxListViewCampos.Size = New System.Drawing.Size(254, 658)
        Me.uxListViewCampos.TabIndex = 0
        Me.uxListViewCampos.UseCompatibleStateImageBehavior = False
        Me.uxListViewCampos.View = System.Windows.Forms.View.Details
        '
        'uxColumnCampos
        '
        Me.uxColumnCampos.Text = "Campos"
        Me.uxColumnCampos.Width = 250
        '
        'AvisosEnviarAvisoGenericoPorEventoModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxbtnPrevisualizar)
        Me.Controls.Add(Me.uxbtnAdjuntarArchivos)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnEnviar)
        Me.Controls.Add(Me.uxSplitContainerExterior)
        Me.Controls.Add(Me.uxgbxEnviarPrueba)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AvisosEnviarAvisoGenericoPorEventoModiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "AvisosEnviarAviso16"
        Me.Text = "Enviar"
        ToolTipRow4.Control = Me.uxbtnEnviar
        ToolTipRow4.Texto = "Guarda los datos y realiza el envío."
        ToolTipRow8.Control = Me.uxbtnSalir
        ToolTipRow8.Texto = "Cierra el formulario actual."
        ToolTipRow3.Control = Me.uxbtnAdjuntarArchivos
        ToolTipRow3.Texto = "Muestra el formulario de archivos para ver, añadir y eliminar los adjuntos a este" & _
            " envío."
        ToolTipRow7.Control = Me.uxbtnPrevisualizar
        ToolTipRow7.Texto = "Previsualizar el texto del aviso (al primer destinatario)."
        ToolTipRow2.Control = Me.uxbtnDestinatarios
        ToolTipRow2.Texto = "Haga click aquí para ver la lista."
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow8)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxTexto.ResumeLayout(False)
        Me.uxgbxTexto.PerformLayout()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDestinatarios.ResumeLayout(False)
        Me.uxgbxEnviarAPartirDe.ResumeLayout(False)
        CType(Me.uxgrdArchivosAdjuntos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxSplitContainerInterior.Panel1.ResumeLayout(False)
        Me.uxSplitContainerInterior.Panel2.ResumeLayout(False)
        Me.uxSplitContainerInterior.ResumeLayout(False)
        Me.uxgbxArchivosAdjuntos.ResumeLayout(False)
        Me.uxgbxEnviarPrueba.ResumeLayout(False)
        Me.uxSplitContainerExterior.Panel1.ResumeLayout(False)
        Me.uxSplitContainerExterior.Panel2.ResumeLayout(False)
        Me.uxSplitContainerExterior.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEnviar As System.Windows.Forms.Button
    Friend WithEvents uxgbxTexto As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtTextoSinFormato As Recursos.LabelText
    Friend WithEvents uxtxtAsunto As Recursos.LabelText
    Friend WithEvents uxlblTexto As System.Windows.Forms.Label
    Friend WithEvents uxlblAsunto As System.Windows.Forms.Label
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxgbxDestinatarios As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtDestinatarios As Recursos.LabelText
    Friend WithEvents uxtxtListaCC As Recursos.LabelText
    Friend WithEvents uxtxtListaCCO As Recursos.LabelText
    Friend WithEvents uxpckEnviarAPartirDeFecha As Recursos.LabelDate
    Friend WithEvents uxpckEnviarAPartirDeHora As Recursos.LabelDate
    Friend WithEvents uxgbxEnviarAPartirDe As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnAdjuntarArchivos As System.Windows.Forms.Button
    Friend WithEvents uxgrdArchivosAdjuntos As System.Windows.Forms.DataGridView
    Friend WithEvents uxSplitContainerInterior As System.Windows.Forms.SplitContainer
    Friend WithEvents uxgbxArchivosAdjuntos As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblNumeroCaracteres As System.Windows.Forms.Label
    Friend WithEvents uxbtnPrevisualizar As System.Windows.Forms.Button
    Friend WithEvents uxgbxEnviarPrueba As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtDestinatarioPruebaEnvio As Recursos.LabelText
    Friend WithEvents uxbtnEnviarPrueba As System.Windows.Forms.Button
    Friend WithEvents uxfndIdFondoPersonalizado As Recursos.LabelBuscar
    Friend WithEvents uxtxtTextoConFormato As Recursos.RichTextBoxI
    Friend WithEvents uxSplitContainerExterior As System.Windows.Forms.SplitContainer
    Friend WithEvents uxListViewCampos As System.Windows.Forms.ListView
    Friend WithEvents uxColumnCampos As System.Windows.Forms.ColumnHeader
    Friend WithEvents uxColumnBinarioArchivoAdjunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaArchivoAdjunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreArchivoAdjunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEliminarArchivoAdjunto As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxbtnDestinatarios As System.Windows.Forms.Button
    Friend WithEvents uxfndIdRemitentePersonalizado As Recursos.LabelBuscar
End Class
