Imports Recursos


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SociedadesModiForm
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
        Dim ParametrosGuardarGrupo1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametrosGuardarGrupo2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametrosGuardarGrupo3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxTabControl = New System.Windows.Forms.TabControl()
        Me.uxTabPageDatos = New System.Windows.Forms.TabPage()
        Me.uxtxtAbreviatura = New Recursos.LabelText()
        Me.uxPanelDireccion = New Recursos.PanelDireccion()
        Me.uxcmbRetencionFacturasProveedores = New Recursos.LabelCombo()
        Me.uxcmbIvaSoportado = New Recursos.LabelCombo()
        Me.uxcmbRetencionFacturasClientes = New Recursos.LabelCombo()
        Me.uxcmbIvaRepercutido = New Recursos.LabelCombo()
        Me.uxcmbMoneda = New Recursos.LabelCombo()
        Me.uxcmbExportacionAsientos = New Recursos.LabelCombo()
        Me.uxPanelDocumento = New Recursos.PanelDocumento()
        Me.uxbtnRutaDocumentos = New System.Windows.Forms.Button()
        Me.uxtxtDirectorioDocumentosEmpresa = New Recursos.LabelText()
        Me.uxbtnRutaEmp = New System.Windows.Forms.Button()
        Me.uxcmbTipoControlIrpf = New Recursos.LabelCombo()
        Me.uxcmbTipoControlIva = New Recursos.LabelCombo()
        Me.uxcmbExentaIva = New Recursos.LabelCombo()
        Me.uxtxtNombreArchivoAsientos = New Recursos.LabelText()
        Me.uxtxtCodigoINE = New Recursos.LabelText()
        Me.uxtxtRutaDocumentos = New Recursos.LabelText()
        Me.uxtxtWeb = New Recursos.LabelText()
        Me.uxtxtEMail = New Recursos.LabelText()
        Me.uxtxtFax = New Recursos.LabelText()
        Me.uxtxtTelefono = New Recursos.LabelText()
        Me.uxtxtNombreComercial = New Recursos.LabelText()
        Me.uxtxtRazonSocial = New Recursos.LabelText()
        Me.uxcmbHorario = New Recursos.LabelText()
        Me.uxTabPageLogo = New System.Windows.Forms.TabPage()
        Me.uxbtnBorrarLogo = New System.Windows.Forms.Button()
        Me.uxtxtRutaLogo = New Recursos.LabelText()
        Me.uxgbxLogo = New System.Windows.Forms.GroupBox()
        Me.uxPictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.uxbtnRutaLogo = New System.Windows.Forms.Button()
        Me.uxTabPageSello = New System.Windows.Forms.TabPage()
        Me.uxbtnBorrarSello = New System.Windows.Forms.Button()
        Me.uxtxtRutaSello = New Recursos.LabelText()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.uxPictureBoxSello = New System.Windows.Forms.PictureBox()
        Me.uxbtnRutaSello = New System.Windows.Forms.Button()
        Me.uxTabPageGrupo = New System.Windows.Forms.TabPage()
        Me.uxPanelAsignacion = New Recursos.PanelAsignacion()
        Me.uxColumnIdSociedadGrupo = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdSociedadSociedad = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnsIdSociedad1 = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnsNombre1 = New System.Windows.Forms.DataGridViewColumn()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.uxFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageDatos.SuspendLayout()
        Me.uxTabPageLogo.SuspendLayout()
        Me.uxgbxLogo.SuspendLayout()
        CType(Me.uxPictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageSello.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.uxPictureBoxSello, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageGrupo.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(623, 433)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(689, 433)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDatos)
        Me.uxTabControl.Controls.Add(Me.uxTabPageLogo)
        Me.uxTabControl.Controls.Add(Me.uxTabPageSello)
        Me.uxTabControl.Controls.Add(Me.uxTabPageGrupo)
        Me.uxTabControl.Location = New System.Drawing.Point(5, 4)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(744, 460)
        Me.uxTabControl.TabIndex = 0
        '
        'uxTabPageDatos
        '
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtAbreviatura)
        Me.uxTabPageDatos.Controls.Add(Me.uxPanelDireccion)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbRetencionFacturasProveedores)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbIvaSoportado)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbRetencionFacturasClientes)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbIvaRepercutido)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbMoneda)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbExportacionAsientos)
        Me.uxTabPageDatos.Controls.Add(Me.uxPanelDocumento)
        Me.uxTabPageDatos.Controls.Add(Me.uxbtnRutaDocumentos)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtDirectorioDocumentosEmpresa)
        Me.uxTabPageDatos.Controls.Add(Me.uxbtnRutaEmp)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbTipoControlIrpf)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbTipoControlIva)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbExentaIva)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtNombreArchivoAsientos)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtCodigoINE)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtRutaDocumentos)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtWeb)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtEMail)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtFax)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtTelefono)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtNombreComercial)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtRazonSocial)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbHorario)
        Me.uxTabPageDatos.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDatos.Name = "uxTabPageDatos"
        Me.uxTabPageDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDatos.Size = New System.Drawing.Size(736, 434)
        Me.uxTabPageDatos.TabIndex = 0
        Me.uxTabPageDatos.Text = "Datos sociedad"
        Me.uxTabPageDatos.UseVisualStyleBackColor = True
        '
        'uxtxtAbreviatura
        '
        Me.uxtxtAbreviatura.AutoCubrir = False
        Me.uxtxtAbreviatura.AutoGuardar = False
        Me.uxtxtAbreviatura.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAbreviatura.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAbreviatura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAbreviatura.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtAbreviatura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtAbreviatura.Formato = Nothing
        Me.uxtxtAbreviatura.Label.AutoSize = True
        Me.uxtxtAbreviatura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAbreviatura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtAbreviatura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAbreviatura.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAbreviatura.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxtxtAbreviatura.Label.TabIndex = 0
        Me.uxtxtAbreviatura.Label.Text = "Abreviatura"
        Me.uxtxtAbreviatura.Location = New System.Drawing.Point(573, 5)
        Me.uxtxtAbreviatura.MargenPanelControles = -45
        Me.uxtxtAbreviatura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAbreviatura.MaxLength = 10
        Me.uxtxtAbreviatura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAbreviatura.Name = "uxtxtAbreviatura"
        Me.uxtxtAbreviatura.NombreCampo = "Abreviatura"
        Me.uxtxtAbreviatura.NombreParametro = "@Abreviatura"
        Me.uxtxtAbreviatura.Size = New System.Drawing.Size(138, 24)
        Me.uxtxtAbreviatura.TabIndex = 24
        Me.uxtxtAbreviatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAbreviatura.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxtxtAbreviatura.Visible = False
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 1
        Me.uxPanelDireccion.Location = New System.Drawing.Point(13, 80)
        Me.uxPanelDireccion.MargenPanelControles = -25
        Me.uxPanelDireccion.MiembroMostrarPaises = "Nombre"
        Me.uxPanelDireccion.MiembroMostrarProvincias = "Nombre"
        Me.uxPanelDireccion.MiembroValorPaises = "IdPais"
        Me.uxPanelDireccion.MiembroValorProvincias = "IdProvincia"
        Me.uxPanelDireccion.MostrarLongitudLatitud = False
        Me.uxPanelDireccion.MostrarProvinciasCuandoPaisEspana = False
        Me.uxPanelDireccion.Name = "uxPanelDireccion"
        Me.uxPanelDireccion.ProcedimientoPaises = "up_Paises_Select"
        Me.uxPanelDireccion.ProcedimientoProvincias = "up_Provincias_Select"
        Me.uxPanelDireccion.Size = New System.Drawing.Size(698, 92)
        Me.uxPanelDireccion.TabIndex = 0
        '
        'uxcmbRetencionFacturasProveedores
        '
        Me.uxcmbRetencionFacturasProveedores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbRetencionFacturasProveedores.AutoCargarDatos = True
        Me.uxcmbRetencionFacturasProveedores.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRetencionFacturasProveedores.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbRetencionFacturasProveedores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbRetencionFacturasProveedores.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbRetencionFacturasProveedores.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbRetencionFacturasProveedores.FormularioLink = Nothing
        Me.uxcmbRetencionFacturasProveedores.Label.AutoSize = True
        Me.uxcmbRetencionFacturasProveedores.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRetencionFacturasProveedores.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbRetencionFacturasProveedores.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbRetencionFacturasProveedores.Label.Name = "uxlblEtiqueta"
        Me.uxcmbRetencionFacturasProveedores.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbRetencionFacturasProveedores.Label.TabIndex = 0
        Me.uxcmbRetencionFacturasProveedores.Label.Text = "Ret. Fact. Prov."
        Me.uxcmbRetencionFacturasProveedores.Location = New System.Drawing.Point(372, 295)
        Me.uxcmbRetencionFacturasProveedores.MargenPanelControles = -35
        Me.uxcmbRetencionFacturasProveedores.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbRetencionFacturasProveedores.MiembroMostrar = "RetencionCompuesto"
        Me.uxcmbRetencionFacturasProveedores.MiembroValor = "IdRetencion"
        Me.uxcmbRetencionFacturasProveedores.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbRetencionFacturasProveedores.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbRetencionFacturasProveedores.Name = "uxcmbRetencionFacturasProveedores"
        Me.uxcmbRetencionFacturasProveedores.NombreCampo = "IdRetencionFacturasProveedores"
        Me.uxcmbRetencionFacturasProveedores.NombreParametro = "@IdRetencionFacturasProveedores"
        Me.uxcmbRetencionFacturasProveedores.ProcSelect = "up_bp_Retenciones_Select"
        Me.uxcmbRetencionFacturasProveedores.Size = New System.Drawing.Size(338, 24)
        Me.uxcmbRetencionFacturasProveedores.TabIndex = 17
        Me.uxcmbRetencionFacturasProveedores.UsarComboEscribe = True
        '
        'uxcmbIvaSoportado
        '
        Me.uxcmbIvaSoportado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIvaSoportado.AutoCargarDatos = True
        Me.uxcmbIvaSoportado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIvaSoportado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIvaSoportado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbIvaSoportado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbIvaSoportado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbIvaSoportado.FormularioLink = Nothing
        Me.uxcmbIvaSoportado.Label.AutoSize = True
        Me.uxcmbIvaSoportado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIvaSoportado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIvaSoportado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIvaSoportado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIvaSoportado.Label.Size = New System.Drawing.Size(74, 13)
        Me.uxcmbIvaSoportado.Label.TabIndex = 0
        Me.uxcmbIvaSoportado.Label.Text = "IVA soportado"
        Me.uxcmbIvaSoportado.Location = New System.Drawing.Point(372, 271)
        Me.uxcmbIvaSoportado.MargenPanelControles = -35
        Me.uxcmbIvaSoportado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIvaSoportado.MiembroMostrar = "IvaAsociadoCompuesto"
        Me.uxcmbIvaSoportado.MiembroValor = "IdIva"
        Me.uxcmbIvaSoportado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIvaSoportado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbIvaSoportado.Name = "uxcmbIvaSoportado"
        Me.uxcmbIvaSoportado.NombreCampo = "IdIvaSoportado"
        Me.uxcmbIvaSoportado.NombreParametro = "@IdIvaSoportado"
        Me.uxcmbIvaSoportado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Soportado", "1"))
        Me.uxcmbIvaSoportado.ProcSelect = "up_bp_Ivas_Select"
        Me.uxcmbIvaSoportado.Size = New System.Drawing.Size(338, 24)
        Me.uxcmbIvaSoportado.TabIndex = 15
        Me.uxcmbIvaSoportado.UsarComboEscribe = True
        '
        'uxcmbRetencionFacturasClientes
        '
        Me.uxcmbRetencionFacturasClientes.AutoCargarDatos = True
        Me.uxcmbRetencionFacturasClientes.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRetencionFacturasClientes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbRetencionFacturasClientes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbRetencionFacturasClientes.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbRetencionFacturasClientes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbRetencionFacturasClientes.FormularioLink = Nothing
        Me.uxcmbRetencionFacturasClientes.Label.AutoSize = True
        Me.uxcmbRetencionFacturasClientes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRetencionFacturasClientes.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbRetencionFacturasClientes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbRetencionFacturasClientes.Label.Name = "uxlblEtiqueta"
        Me.uxcmbRetencionFacturasClientes.Label.Size = New System.Drawing.Size(71, 13)
        Me.uxcmbRetencionFacturasClientes.Label.TabIndex = 0
        Me.uxcmbRetencionFacturasClientes.Label.Text = "Ret. Fact. Cli."
        Me.uxcmbRetencionFacturasClientes.Location = New System.Drawing.Point(13, 295)
        Me.uxcmbRetencionFacturasClientes.MargenPanelControles = -25
        Me.uxcmbRetencionFacturasClientes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbRetencionFacturasClientes.MiembroMostrar = "RetencionCompuesto"
        Me.uxcmbRetencionFacturasClientes.MiembroValor = "IdRetencion"
        Me.uxcmbRetencionFacturasClientes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbRetencionFacturasClientes.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbRetencionFacturasClientes.Name = "uxcmbRetencionFacturasClientes"
        Me.uxcmbRetencionFacturasClientes.NombreCampo = "IdRetencionFacturasClientes"
        Me.uxcmbRetencionFacturasClientes.NombreParametro = "@IdRetencionFacturasClientes"
        Me.uxcmbRetencionFacturasClientes.ProcSelect = "up_bp_Retenciones_Select"
        Me.uxcmbRetencionFacturasClientes.Size = New System.Drawing.Size(349, 24)
        Me.uxcmbRetencionFacturasClientes.TabIndex = 16
        Me.uxcmbRetencionFacturasClientes.UsarComboEscribe = True
        '
        'uxcmbIvaRepercutido
        '
        Me.uxcmbIvaRepercutido.AutoCargarDatos = True
        Me.uxcmbIvaRepercutido.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIvaRepercutido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIvaRepercutido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbIvaRepercutido.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbIvaRepercutido.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbIvaRepercutido.FormularioLink = Nothing
        Me.uxcmbIvaRepercutido.Label.AutoSize = True
        Me.uxcmbIvaRepercutido.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIvaRepercutido.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIvaRepercutido.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIvaRepercutido.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIvaRepercutido.Label.Size = New System.Drawing.Size(80, 13)
        Me.uxcmbIvaRepercutido.Label.TabIndex = 0
        Me.uxcmbIvaRepercutido.Label.Text = "IVA repercutido"
        Me.uxcmbIvaRepercutido.Location = New System.Drawing.Point(13, 271)
        Me.uxcmbIvaRepercutido.MargenPanelControles = -25
        Me.uxcmbIvaRepercutido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIvaRepercutido.MiembroMostrar = "IvaAsociadoCompuesto"
        Me.uxcmbIvaRepercutido.MiembroValor = "IdIva"
        Me.uxcmbIvaRepercutido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIvaRepercutido.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbIvaRepercutido.Name = "uxcmbIvaRepercutido"
        Me.uxcmbIvaRepercutido.NombreCampo = "IdIvaRepercutido"
        Me.uxcmbIvaRepercutido.NombreParametro = "@IdIvaRepercutido"
        Me.uxcmbIvaRepercutido.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Soportado", "0"))
        Me.uxcmbIvaRepercutido.ProcSelect = "up_bp_Ivas_Select"
        Me.uxcmbIvaRepercutido.Size = New System.Drawing.Size(349, 24)
        Me.uxcmbIvaRepercutido.TabIndex = 14
        Me.uxcmbIvaRepercutido.UsarComboEscribe = True
        '
        'uxcmbMoneda
        '
        Me.uxcmbMoneda.AnadirElementoSinAsignar = True
        Me.uxcmbMoneda.AutoCargarDatos = True
        Me.uxcmbMoneda.AutoCubrir = False
        Me.uxcmbMoneda.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMoneda.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMoneda.Enabled = False
        Me.uxcmbMoneda.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbMoneda.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbMoneda.FormularioLink = Nothing
        Me.uxcmbMoneda.Label.AutoSize = True
        Me.uxcmbMoneda.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMoneda.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMoneda.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMoneda.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMoneda.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbMoneda.Label.TabIndex = 0
        Me.uxcmbMoneda.Label.Text = "Moneda predet."
        Me.uxcmbMoneda.Location = New System.Drawing.Point(13, 319)
        Me.uxcmbMoneda.MargenPanelControles = -25
        Me.uxcmbMoneda.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMoneda.MiembroMostrar = "Nombre"
        Me.uxcmbMoneda.MiembroValor = "IdMoneda"
        Me.uxcmbMoneda.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMoneda.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbMoneda.Name = "uxcmbMoneda"
        Me.uxcmbMoneda.NombreCampo = "IdMoneda"
        Me.uxcmbMoneda.NombreParametro = "@IdMoneda"
        Me.uxcmbMoneda.ProcSelect = "up_Monedas_Select"
        Me.uxcmbMoneda.Size = New System.Drawing.Size(349, 24)
        Me.uxcmbMoneda.TabIndex = 20
        '
        'uxcmbExportacionAsientos
        '
        Me.uxcmbExportacionAsientos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbExportacionAsientos.AutoCargarDatos = True
        Me.uxcmbExportacionAsientos.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExportacionAsientos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbExportacionAsientos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbExportacionAsientos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbExportacionAsientos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbExportacionAsientos.FormularioLink = Nothing
        Me.uxcmbExportacionAsientos.Label.AutoSize = True
        Me.uxcmbExportacionAsientos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExportacionAsientos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbExportacionAsientos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbExportacionAsientos.Label.Name = "uxlblEtiqueta"
        Me.uxcmbExportacionAsientos.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxcmbExportacionAsientos.Label.TabIndex = 0
        Me.uxcmbExportacionAsientos.Label.Text = "Export. Asient."
        Me.uxcmbExportacionAsientos.Location = New System.Drawing.Point(372, 319)
        Me.uxcmbExportacionAsientos.MargenPanelControles = -35
        Me.uxcmbExportacionAsientos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbExportacionAsientos.MiembroMostrar = "Nombre"
        Me.uxcmbExportacionAsientos.MiembroValor = "IdTipo"
        Me.uxcmbExportacionAsientos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbExportacionAsientos.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbExportacionAsientos.Name = "uxcmbExportacionAsientos"
        Me.uxcmbExportacionAsientos.NombreCampo = "IdProgramaExportacion"
        Me.uxcmbExportacionAsientos.NombreParametro = "@IdProgramaExportacion"
        Me.uxcmbExportacionAsientos.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbExportacionAsientos.ProcSelect = "up_TiposCerrados_Select"
        Me.uxcmbExportacionAsientos.Size = New System.Drawing.Size(338, 24)
        Me.uxcmbExportacionAsientos.TabIndex = 19
        Me.uxcmbExportacionAsientos.UsarComboEscribe = True
        '
        'uxPanelDocumento
        '
        Me.uxPanelDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDocumento.IdTipoCif = 29
        Me.uxPanelDocumento.IdTipoDni = 28
        Me.uxPanelDocumento.IdTipoNie = 31
        Me.uxPanelDocumento.IdTipoOtros = 0
        Me.uxPanelDocumento.IdTipoPasaporte = 30
        Me.uxPanelDocumento.IdTipoSinAsignar = 0
        Me.uxPanelDocumento.Location = New System.Drawing.Point(13, 5)
        Me.uxPanelDocumento.Name = "uxPanelDocumento"
        Me.uxPanelDocumento.Size = New System.Drawing.Size(698, 22)
        Me.uxPanelDocumento.TabIndex = 0
        Me.uxPanelDocumento.TipoPersona = Recursos.PanelDocumento.TipoPersonaDocumento.Juridica
        '
        'uxbtnRutaDocumentos
        '
        Me.uxbtnRutaDocumentos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnRutaDocumentos.Location = New System.Drawing.Point(678, 391)
        Me.uxbtnRutaDocumentos.Name = "uxbtnRutaDocumentos"
        Me.uxbtnRutaDocumentos.Size = New System.Drawing.Size(32, 23)
        Me.uxbtnRutaDocumentos.TabIndex = 9
        Me.uxbtnRutaDocumentos.Text = "..."
        Me.uxbtnRutaDocumentos.UseVisualStyleBackColor = True
        '
        'uxtxtDirectorioDocumentosEmpresa
        '
        Me.uxtxtDirectorioDocumentosEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDirectorioDocumentosEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorioDocumentosEmpresa.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDirectorioDocumentosEmpresa.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDirectorioDocumentosEmpresa.Enabled = False
        Me.uxtxtDirectorioDocumentosEmpresa.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDirectorioDocumentosEmpresa.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtDirectorioDocumentosEmpresa.Formato = Nothing
        Me.uxtxtDirectorioDocumentosEmpresa.Label.AutoSize = True
        Me.uxtxtDirectorioDocumentosEmpresa.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorioDocumentosEmpresa.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDirectorioDocumentosEmpresa.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDirectorioDocumentosEmpresa.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDirectorioDocumentosEmpresa.Label.Size = New System.Drawing.Size(76, 13)
        Me.uxtxtDirectorioDocumentosEmpresa.Label.TabIndex = 0
        Me.uxtxtDirectorioDocumentosEmpresa.Label.Text = "Dir. Doc. Emp."
        Me.uxtxtDirectorioDocumentosEmpresa.Location = New System.Drawing.Point(13, 366)
        Me.uxtxtDirectorioDocumentosEmpresa.MargenPanelControles = -25
        Me.uxtxtDirectorioDocumentosEmpresa.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDirectorioDocumentosEmpresa.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDirectorioDocumentosEmpresa.Name = "uxtxtDirectorioDocumentosEmpresa"
        Me.uxtxtDirectorioDocumentosEmpresa.NombreCampo = "DirectorioDocumentosEmpresa"
        Me.uxtxtDirectorioDocumentosEmpresa.NombreParametro = "@DirectorioDocumentosEmpresa"
        Me.uxtxtDirectorioDocumentosEmpresa.Size = New System.Drawing.Size(661, 24)
        Me.uxtxtDirectorioDocumentosEmpresa.TabIndex = 22
        Me.uxtxtDirectorioDocumentosEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDirectorioDocumentosEmpresa.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxtxtDirectorioDocumentosEmpresa.Visible = False
        '
        'uxbtnRutaEmp
        '
        Me.uxbtnRutaEmp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnRutaEmp.Location = New System.Drawing.Point(678, 366)
        Me.uxbtnRutaEmp.Name = "uxbtnRutaEmp"
        Me.uxbtnRutaEmp.Size = New System.Drawing.Size(32, 23)
        Me.uxbtnRutaEmp.TabIndex = 23
        Me.uxbtnRutaEmp.Text = "..."
        Me.uxbtnRutaEmp.UseVisualStyleBackColor = True
        Me.uxbtnRutaEmp.Visible = False
        '
        'uxcmbTipoControlIrpf
        '
        Me.uxcmbTipoControlIrpf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoControlIrpf.AutoCargarDatos = True
        Me.uxcmbTipoControlIrpf.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoControlIrpf.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoControlIrpf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoControlIrpf.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoControlIrpf.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbTipoControlIrpf.FormularioLink = Nothing
        Me.uxcmbTipoControlIrpf.Label.AutoSize = True
        Me.uxcmbTipoControlIrpf.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoControlIrpf.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoControlIrpf.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoControlIrpf.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoControlIrpf.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxcmbTipoControlIrpf.Label.TabIndex = 0
        Me.uxcmbTipoControlIrpf.Label.Text = "Control Reten."
        Me.uxcmbTipoControlIrpf.Location = New System.Drawing.Point(372, 223)
        Me.uxcmbTipoControlIrpf.MargenPanelControles = -35
        Me.uxcmbTipoControlIrpf.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoControlIrpf.MiembroMostrar = "Nombre"
        Me.uxcmbTipoControlIrpf.MiembroValor = "IdTipo"
        Me.uxcmbTipoControlIrpf.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoControlIrpf.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoControlIrpf.Name = "uxcmbTipoControlIrpf"
        Me.uxcmbTipoControlIrpf.NombreCampo = "IdTipoControlIRPF"
        Me.uxcmbTipoControlIrpf.NombreParametro = "@IdTipoControlIRPF"
        Me.uxcmbTipoControlIrpf.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "5"))
        Me.uxcmbTipoControlIrpf.ProcSelect = "up_TiposCerrados_Select"
        Me.uxcmbTipoControlIrpf.Size = New System.Drawing.Size(338, 24)
        Me.uxcmbTipoControlIrpf.TabIndex = 11
        Me.uxcmbTipoControlIrpf.UsarComboEscribe = True
        '
        'uxcmbTipoControlIva
        '
        Me.uxcmbTipoControlIva.AutoCargarDatos = True
        Me.uxcmbTipoControlIva.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoControlIva.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoControlIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoControlIva.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoControlIva.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbTipoControlIva.FormularioLink = Nothing
        Me.uxcmbTipoControlIva.Label.AutoSize = True
        Me.uxcmbTipoControlIva.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoControlIva.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoControlIva.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoControlIva.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoControlIva.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbTipoControlIva.Label.TabIndex = 0
        Me.uxcmbTipoControlIva.Label.Text = "Control de IVAS"
        Me.uxcmbTipoControlIva.Location = New System.Drawing.Point(13, 223)
        Me.uxcmbTipoControlIva.MargenPanelControles = -25
        Me.uxcmbTipoControlIva.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoControlIva.MiembroMostrar = "Nombre"
        Me.uxcmbTipoControlIva.MiembroValor = "IdTipo"
        Me.uxcmbTipoControlIva.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoControlIva.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoControlIva.Name = "uxcmbTipoControlIva"
        Me.uxcmbTipoControlIva.NombreCampo = "IdTipoControlIVA"
        Me.uxcmbTipoControlIva.NombreParametro = "@IdTipoControlIVA"
        Me.uxcmbTipoControlIva.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "4"))
        Me.uxcmbTipoControlIva.ProcSelect = "up_TiposCerrados_Select"
        Me.uxcmbTipoControlIva.Size = New System.Drawing.Size(349, 24)
        Me.uxcmbTipoControlIva.TabIndex = 10
        Me.uxcmbTipoControlIva.UsarComboEscribe = True
        '
        'uxcmbExentaIva
        '
        Me.uxcmbExentaIva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbExentaIva.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExentaIva.CargarConSiNo = True
        Me.uxcmbExentaIva.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbExentaIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbExentaIva.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbExentaIva.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbExentaIva.FormularioLink = Nothing
        Me.uxcmbExentaIva.Label.AutoSize = True
        Me.uxcmbExentaIva.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExentaIva.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbExentaIva.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbExentaIva.Label.Name = "uxlblEtiqueta"
        Me.uxcmbExentaIva.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbExentaIva.Label.TabIndex = 0
        Me.uxcmbExentaIva.Label.Text = "Exenta IVA"
        Me.uxcmbExentaIva.Location = New System.Drawing.Point(372, 247)
        Me.uxcmbExentaIva.MargenPanelControles = -35
        Me.uxcmbExentaIva.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbExentaIva.MiembroMostrar = Nothing
        Me.uxcmbExentaIva.MiembroValor = Nothing
        Me.uxcmbExentaIva.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbExentaIva.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbExentaIva.Name = "uxcmbExentaIva"
        Me.uxcmbExentaIva.NombreCampo = "ExentaIVA"
        Me.uxcmbExentaIva.NombreParametro = "@ExentaIVA"
        Me.uxcmbExentaIva.ProcSelect = Nothing
        Me.uxcmbExentaIva.Size = New System.Drawing.Size(338, 24)
        Me.uxcmbExentaIva.TabIndex = 13
        Me.uxcmbExentaIva.UsarComboEscribe = True
        '
        'uxtxtNombreArchivoAsientos
        '
        Me.uxtxtNombreArchivoAsientos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreArchivoAsientos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreArchivoAsientos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreArchivoAsientos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreArchivoAsientos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtNombreArchivoAsientos.Formato = Nothing
        Me.uxtxtNombreArchivoAsientos.Label.AutoSize = True
        Me.uxtxtNombreArchivoAsientos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreArchivoAsientos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreArchivoAsientos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreArchivoAsientos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreArchivoAsientos.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxtxtNombreArchivoAsientos.Label.TabIndex = 0
        Me.uxtxtNombreArchivoAsientos.Label.Text = "Archivo asientos"
        Me.uxtxtNombreArchivoAsientos.Location = New System.Drawing.Point(13, 343)
        Me.uxtxtNombreArchivoAsientos.MargenPanelControles = -25
        Me.uxtxtNombreArchivoAsientos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreArchivoAsientos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreArchivoAsientos.Name = "uxtxtNombreArchivoAsientos"
        Me.uxtxtNombreArchivoAsientos.NombreCampo = "NombreArchivoAsientos"
        Me.uxtxtNombreArchivoAsientos.NombreParametro = "@NombreArchivoAsientos"
        Me.uxtxtNombreArchivoAsientos.Size = New System.Drawing.Size(349, 24)
        Me.uxtxtNombreArchivoAsientos.TabIndex = 18
        Me.uxtxtNombreArchivoAsientos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreArchivoAsientos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtCodigoINE
        '
        Me.uxtxtCodigoINE.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoINE.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoINE.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoINE.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoINE.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtCodigoINE.Formato = Nothing
        Me.uxtxtCodigoINE.Label.AutoSize = True
        Me.uxtxtCodigoINE.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoINE.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoINE.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoINE.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoINE.Label.Size = New System.Drawing.Size(58, 13)
        Me.uxtxtCodigoINE.Label.TabIndex = 0
        Me.uxtxtCodigoINE.Label.Text = "Código Ine"
        Me.uxtxtCodigoINE.Location = New System.Drawing.Point(13, 247)
        Me.uxtxtCodigoINE.MargenPanelControles = -25
        Me.uxtxtCodigoINE.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoINE.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoINE.Name = "uxtxtCodigoINE"
        Me.uxtxtCodigoINE.NombreCampo = "CodigoIne"
        Me.uxtxtCodigoINE.NombreParametro = "@CodigoIne"
        Me.uxtxtCodigoINE.Size = New System.Drawing.Size(349, 24)
        Me.uxtxtCodigoINE.TabIndex = 12
        Me.uxtxtCodigoINE.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoINE.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtRutaDocumentos
        '
        Me.uxtxtRutaDocumentos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaDocumentos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDocumentos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaDocumentos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaDocumentos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtRutaDocumentos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtRutaDocumentos.Formato = Nothing
        Me.uxtxtRutaDocumentos.Label.AutoSize = True
        Me.uxtxtRutaDocumentos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDocumentos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaDocumentos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaDocumentos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaDocumentos.Label.Size = New System.Drawing.Size(73, 13)
        Me.uxtxtRutaDocumentos.Label.TabIndex = 0
        Me.uxtxtRutaDocumentos.Label.Text = "Ruta archivos"
        Me.uxtxtRutaDocumentos.Location = New System.Drawing.Point(13, 391)
        Me.uxtxtRutaDocumentos.MargenPanelControles = -25
        Me.uxtxtRutaDocumentos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaDocumentos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaDocumentos.Name = "uxtxtRutaDocumentos"
        Me.uxtxtRutaDocumentos.NombreCampo = "RutaDocumentos"
        Me.uxtxtRutaDocumentos.NombreParametro = "@RutaDocumentos"
        Me.uxtxtRutaDocumentos.Size = New System.Drawing.Size(661, 24)
        Me.uxtxtRutaDocumentos.TabIndex = 8
        Me.uxtxtRutaDocumentos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaDocumentos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtWeb
        '
        Me.uxtxtWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtWeb.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtWeb.Formato = Nothing
        Me.uxtxtWeb.Label.AutoSize = True
        Me.uxtxtWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtWeb.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtWeb.Label.Name = "uxlblEtiqueta"
        Me.uxtxtWeb.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxtxtWeb.Label.TabIndex = 0
        Me.uxtxtWeb.Label.Text = "Dirección web"
        Me.uxtxtWeb.Location = New System.Drawing.Point(372, 199)
        Me.uxtxtWeb.MargenPanelControles = -35
        Me.uxtxtWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtWeb.Name = "uxtxtWeb"
        Me.uxtxtWeb.NombreCampo = "Web"
        Me.uxtxtWeb.NombreParametro = "@Web"
        Me.uxtxtWeb.Size = New System.Drawing.Size(338, 24)
        Me.uxtxtWeb.TabIndex = 7
        Me.uxtxtWeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtWeb.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtEMail
        '
        Me.uxtxtEMail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtEMail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEMail.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtEMail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtEMail.Formato = Nothing
        Me.uxtxtEMail.Label.AutoSize = True
        Me.uxtxtEMail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEMail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEMail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEMail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEMail.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxtxtEMail.Label.TabIndex = 0
        Me.uxtxtEMail.Label.Text = "E-Mail"
        Me.uxtxtEMail.Location = New System.Drawing.Point(13, 199)
        Me.uxtxtEMail.MargenPanelControles = -25
        Me.uxtxtEMail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEMail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEMail.Name = "uxtxtEMail"
        Me.uxtxtEMail.NombreCampo = "EMail"
        Me.uxtxtEMail.NombreParametro = "@EMail"
        Me.uxtxtEMail.Size = New System.Drawing.Size(349, 24)
        Me.uxtxtEMail.TabIndex = 6
        Me.uxtxtEMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEMail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtFax
        '
        Me.uxtxtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFax.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFax.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtFax.Formato = Nothing
        Me.uxtxtFax.Label.AutoSize = True
        Me.uxtxtFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFax.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFax.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFax.Label.TabIndex = 0
        Me.uxtxtFax.Label.Text = "Fax"
        Me.uxtxtFax.Location = New System.Drawing.Point(372, 175)
        Me.uxtxtFax.MargenPanelControles = -35
        Me.uxtxtFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFax.Name = "uxtxtFax"
        Me.uxtxtFax.NombreCampo = "Fax"
        Me.uxtxtFax.NombreParametro = "@Fax"
        Me.uxtxtFax.Size = New System.Drawing.Size(338, 24)
        Me.uxtxtFax.TabIndex = 5
        Me.uxtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtTelefono.Formato = Nothing
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Teléfono"
        Me.uxtxtTelefono.Location = New System.Drawing.Point(13, 175)
        Me.uxtxtTelefono.MargenPanelControles = -25
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "Telefono"
        Me.uxtxtTelefono.NombreParametro = "@Telefono"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(349, 24)
        Me.uxtxtTelefono.TabIndex = 4
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtNombreComercial
        '
        Me.uxtxtNombreComercial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreComercial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreComercial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreComercial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreComercial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreComercial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtNombreComercial.Formato = Nothing
        Me.uxtxtNombreComercial.Label.AutoSize = True
        Me.uxtxtNombreComercial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreComercial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreComercial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreComercial.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreComercial.Label.Size = New System.Drawing.Size(86, 13)
        Me.uxtxtNombreComercial.Label.TabIndex = 0
        Me.uxtxtNombreComercial.Label.Text = "Nombre Comerc."
        Me.uxtxtNombreComercial.Location = New System.Drawing.Point(13, 53)
        Me.uxtxtNombreComercial.MargenPanelControles = -25
        Me.uxtxtNombreComercial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreComercial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreComercial.Name = "uxtxtNombreComercial"
        Me.uxtxtNombreComercial.NombreCampo = "NombreComercial"
        Me.uxtxtNombreComercial.NombreParametro = "@NombreComercial"
        Me.uxtxtNombreComercial.Size = New System.Drawing.Size(697, 24)
        Me.uxtxtNombreComercial.TabIndex = 2
        Me.uxtxtNombreComercial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreComercial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtRazonSocial
        '
        Me.uxtxtRazonSocial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRazonSocial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRazonSocial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRazonSocial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRazonSocial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtRazonSocial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtRazonSocial.Formato = Nothing
        Me.uxtxtRazonSocial.Label.AutoSize = True
        Me.uxtxtRazonSocial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRazonSocial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRazonSocial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRazonSocial.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRazonSocial.Label.Size = New System.Drawing.Size(68, 13)
        Me.uxtxtRazonSocial.Label.TabIndex = 0
        Me.uxtxtRazonSocial.Label.Text = "Razón social"
        Me.uxtxtRazonSocial.Location = New System.Drawing.Point(13, 29)
        Me.uxtxtRazonSocial.MargenPanelControles = -25
        Me.uxtxtRazonSocial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRazonSocial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRazonSocial.Name = "uxtxtRazonSocial"
        Me.uxtxtRazonSocial.NombreCampo = "RazonSocial"
        Me.uxtxtRazonSocial.NombreParametro = "@RazonSocial"
        Me.uxtxtRazonSocial.Size = New System.Drawing.Size(698, 24)
        Me.uxtxtRazonSocial.TabIndex = 1
        Me.uxtxtRazonSocial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRazonSocial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbHorario
        '
        Me.uxcmbHorario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbHorario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbHorario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxcmbHorario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbHorario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbHorario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxcmbHorario.Formato = Nothing
        Me.uxcmbHorario.Label.AutoSize = True
        Me.uxcmbHorario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbHorario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbHorario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbHorario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbHorario.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxcmbHorario.Label.TabIndex = 0
        Me.uxcmbHorario.Label.Text = "Horario"
        Me.uxcmbHorario.Location = New System.Drawing.Point(372, 342)
        Me.uxcmbHorario.MargenPanelControles = -35
        Me.uxcmbHorario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbHorario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbHorario.Name = "uxcmbHorario"
        Me.uxcmbHorario.NombreCampo = "Horario"
        Me.uxcmbHorario.NombreParametro = "@Horario"
        Me.uxcmbHorario.Size = New System.Drawing.Size(339, 24)
        Me.uxcmbHorario.TabIndex = 21
        Me.uxcmbHorario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxcmbHorario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxTabPageLogo
        '
        Me.uxTabPageLogo.Controls.Add(Me.uxbtnBorrarLogo)
        Me.uxTabPageLogo.Controls.Add(Me.uxtxtRutaLogo)
        Me.uxTabPageLogo.Controls.Add(Me.uxgbxLogo)
        Me.uxTabPageLogo.Controls.Add(Me.uxbtnRutaLogo)
        Me.uxTabPageLogo.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageLogo.Name = "uxTabPageLogo"
        Me.uxTabPageLogo.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageLogo.Size = New System.Drawing.Size(736, 434)
        Me.uxTabPageLogo.TabIndex = 1
        Me.uxTabPageLogo.Text = "Logotipo"
        Me.uxTabPageLogo.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarLogo
        '
        Me.uxbtnBorrarLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarLogo.Location = New System.Drawing.Point(672, 19)
        Me.uxbtnBorrarLogo.Name = "uxbtnBorrarLogo"
        Me.uxbtnBorrarLogo.Size = New System.Drawing.Size(32, 23)
        Me.uxbtnBorrarLogo.TabIndex = 41
        Me.uxbtnBorrarLogo.Tag = "CheckNo16"
        Me.uxbtnBorrarLogo.UseVisualStyleBackColor = True
        '
        'uxtxtRutaLogo
        '
        Me.uxtxtRutaLogo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaLogo.AutoCubrir = False
        Me.uxtxtRutaLogo.AutoGuardar = False
        Me.uxtxtRutaLogo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaLogo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaLogo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaLogo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtRutaLogo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtRutaLogo.Formato = Nothing
        Me.uxtxtRutaLogo.Label.AutoSize = True
        Me.uxtxtRutaLogo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaLogo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaLogo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaLogo.Label.Name = "uxlblFiltro"
        Me.uxtxtRutaLogo.Label.Size = New System.Drawing.Size(73, 13)
        Me.uxtxtRutaLogo.Label.TabIndex = 0
        Me.uxtxtRutaLogo.Label.Text = "Ruta logotipo:"
        Me.uxtxtRutaLogo.Location = New System.Drawing.Point(18, 19)
        Me.uxtxtRutaLogo.MargenPanelControles = -30
        Me.uxtxtRutaLogo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaLogo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaLogo.Name = "uxtxtRutaLogo"
        Me.uxtxtRutaLogo.NombreCampo = Nothing
        Me.uxtxtRutaLogo.NombreParametro = Nothing
        Me.uxtxtRutaLogo.Size = New System.Drawing.Size(610, 24)
        Me.uxtxtRutaLogo.TabIndex = 40
        Me.uxtxtRutaLogo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaLogo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxgbxLogo
        '
        Me.uxgbxLogo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLogo.Controls.Add(Me.uxPictureBoxLogo)
        Me.uxgbxLogo.Location = New System.Drawing.Point(13, 50)
        Me.uxgbxLogo.Name = "uxgbxLogo"
        Me.uxgbxLogo.Size = New System.Drawing.Size(708, 366)
        Me.uxgbxLogo.TabIndex = 39
        Me.uxgbxLogo.TabStop = False
        Me.uxgbxLogo.Text = "Logotipo"
        '
        'uxPictureBoxLogo
        '
        Me.uxPictureBoxLogo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPictureBoxLogo.Location = New System.Drawing.Point(14, 25)
        Me.uxPictureBoxLogo.Name = "uxPictureBoxLogo"
        Me.uxPictureBoxLogo.Size = New System.Drawing.Size(679, 321)
        Me.uxPictureBoxLogo.TabIndex = 0
        Me.uxPictureBoxLogo.TabStop = False
        '
        'uxbtnRutaLogo
        '
        Me.uxbtnRutaLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnRutaLogo.Location = New System.Drawing.Point(634, 19)
        Me.uxbtnRutaLogo.Name = "uxbtnRutaLogo"
        Me.uxbtnRutaLogo.Size = New System.Drawing.Size(32, 23)
        Me.uxbtnRutaLogo.TabIndex = 38
        Me.uxbtnRutaLogo.Text = "..."
        Me.uxbtnRutaLogo.UseVisualStyleBackColor = True
        '
        'uxTabPageSello
        '
        Me.uxTabPageSello.Controls.Add(Me.uxbtnBorrarSello)
        Me.uxTabPageSello.Controls.Add(Me.uxtxtRutaSello)
        Me.uxTabPageSello.Controls.Add(Me.GroupBox2)
        Me.uxTabPageSello.Controls.Add(Me.uxbtnRutaSello)
        Me.uxTabPageSello.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageSello.Name = "uxTabPageSello"
        Me.uxTabPageSello.Size = New System.Drawing.Size(736, 434)
        Me.uxTabPageSello.TabIndex = 2
        Me.uxTabPageSello.Text = "Sello"
        Me.uxTabPageSello.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarSello
        '
        Me.uxbtnBorrarSello.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarSello.Location = New System.Drawing.Point(676, 19)
        Me.uxbtnBorrarSello.Name = "uxbtnBorrarSello"
        Me.uxbtnBorrarSello.Size = New System.Drawing.Size(32, 23)
        Me.uxbtnBorrarSello.TabIndex = 42
        Me.uxbtnBorrarSello.Tag = "CheckNo16"
        Me.uxbtnBorrarSello.UseVisualStyleBackColor = True
        '
        'uxtxtRutaSello
        '
        Me.uxtxtRutaSello.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaSello.AutoCubrir = False
        Me.uxtxtRutaSello.AutoGuardar = False
        Me.uxtxtRutaSello.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaSello.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaSello.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaSello.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtRutaSello.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelTextbox
        Me.uxtxtRutaSello.Formato = Nothing
        Me.uxtxtRutaSello.Label.AutoSize = True
        Me.uxtxtRutaSello.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaSello.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaSello.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaSello.Label.Name = "uxlblFiltro"
        Me.uxtxtRutaSello.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxtxtRutaSello.Label.TabIndex = 0
        Me.uxtxtRutaSello.Label.Text = "Ruta sello:"
        Me.uxtxtRutaSello.Location = New System.Drawing.Point(18, 19)
        Me.uxtxtRutaSello.MargenPanelControles = -30
        Me.uxtxtRutaSello.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaSello.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaSello.Name = "uxtxtRutaSello"
        Me.uxtxtRutaSello.NombreCampo = Nothing
        Me.uxtxtRutaSello.NombreParametro = Nothing
        Me.uxtxtRutaSello.Size = New System.Drawing.Size(617, 24)
        Me.uxtxtRutaSello.TabIndex = 40
        Me.uxtxtRutaSello.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaSello.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.uxPictureBoxSello)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(706, 370)
        Me.GroupBox2.TabIndex = 39
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sello"
        '
        'uxPictureBoxSello
        '
        Me.uxPictureBoxSello.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPictureBoxSello.Location = New System.Drawing.Point(14, 25)
        Me.uxPictureBoxSello.Name = "uxPictureBoxSello"
        Me.uxPictureBoxSello.Size = New System.Drawing.Size(677, 325)
        Me.uxPictureBoxSello.TabIndex = 0
        Me.uxPictureBoxSello.TabStop = False
        '
        'uxbtnRutaSello
        '
        Me.uxbtnRutaSello.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnRutaSello.Location = New System.Drawing.Point(638, 19)
        Me.uxbtnRutaSello.Name = "uxbtnRutaSello"
        Me.uxbtnRutaSello.Size = New System.Drawing.Size(32, 23)
        Me.uxbtnRutaSello.TabIndex = 38
        Me.uxbtnRutaSello.Text = "..."
        Me.uxbtnRutaSello.UseVisualStyleBackColor = True
        '
        'uxTabPageGrupo
        '
        Me.uxTabPageGrupo.Controls.Add(Me.uxPanelAsignacion)
        Me.uxTabPageGrupo.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageGrupo.Name = "uxTabPageGrupo"
        Me.uxTabPageGrupo.Size = New System.Drawing.Size(736, 434)
        Me.uxTabPageGrupo.TabIndex = 3
        Me.uxTabPageGrupo.Text = "Empresas del grupo"
        Me.uxTabPageGrupo.UseVisualStyleBackColor = True
        '
        'uxPanelAsignacion
        '
        Me.uxPanelAsignacion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelAsignacion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelAsignacion.BotonesAsignacion = Recursos.PanelAsignacion.VisibilidadBotones.Normal
        Me.uxPanelAsignacion.Button = Nothing
        Me.uxPanelAsignacion.CampoIdAsignados = "IdSociedadSociedad"
        Me.uxPanelAsignacion.CargarDatosAlIniciarAsignados = True
        Me.uxPanelAsignacion.CargarDatosAlIniciarDisponibles = True
        Me.uxPanelAsignacion.ColorFondoAsignados = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacion.ColorFondoDisponibles = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacion.ColumnaIntegridadReferencial = "IdSociedad"
        Me.uxPanelAsignacion.ColumnasGridAsignados.Add(Me.uxColumnIdSociedadGrupo)
        Me.uxPanelAsignacion.ColumnasGridAsignados.Add(Me.uxColumnIdSociedad)
        Me.uxPanelAsignacion.ColumnasGridAsignados.Add(Me.uxColumnNombre)
        Me.uxPanelAsignacion.ColumnasGridAsignados.Add(Me.uxColumnIdSociedadSociedad)
        Me.uxPanelAsignacion.ColumnasGridDisponibles.Add(Me.uxColumnsIdSociedad1)
        Me.uxPanelAsignacion.ColumnasGridDisponibles.Add(Me.uxColumnsNombre1)
        Me.uxPanelAsignacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxPanelAsignacion.DataTableAsignados = Nothing
        Me.uxPanelAsignacion.DataTableDisponibles = Nothing
        Me.uxPanelAsignacion.GridAsignadosAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacion.GridAsignadosColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacion.GridAsignadosMinimunWidth = 0
        Me.uxPanelAsignacion.GridDisponiblesAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacion.GridDisponiblesColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacion.GridDisponiblesMinimunWidth = 0
        Me.uxPanelAsignacion.LabelAsignados = "Sociedades asignadas"
        Me.uxPanelAsignacion.LabelDisponibles = "Sociedades disponibles"
        Me.uxPanelAsignacion.Location = New System.Drawing.Point(18, 14)
        Me.uxPanelAsignacion.MinimumSize = New System.Drawing.Size(246, 330)
        Me.uxPanelAsignacion.Name = "uxPanelAsignacion"
        Me.uxPanelAsignacion.ParametroIdAsignados = "@IdSociedadSociedad"
        ParametrosGuardarGrupo1.NombreColumna = "IdSociedadGrupo"
        ParametrosGuardarGrupo1.NombreParametro = "@IdSociedadGrupo"
        ParametrosGuardarGrupo1.TipoDato = System.Data.SqlDbType.Int
        ParametrosGuardarGrupo1.ValorPorDefecto = Nothing
        ParametrosGuardarGrupo2.NombreColumna = "IdSociedad"
        ParametrosGuardarGrupo2.NombreParametro = "@IdSociedad"
        ParametrosGuardarGrupo2.TipoDato = System.Data.SqlDbType.Int
        ParametrosGuardarGrupo2.ValorPorDefecto = Nothing
        ParametrosGuardarGrupo3.NombreColumna = "IdIdentidad"
        ParametrosGuardarGrupo3.NombreParametro = "@IdIdentidad"
        ParametrosGuardarGrupo3.TipoDato = System.Data.SqlDbType.Int
        ParametrosGuardarGrupo3.ValorPorDefecto = Nothing
        Me.uxPanelAsignacion.ParametrosGuardar.Add(ParametrosGuardarGrupo1)
        Me.uxPanelAsignacion.ParametrosGuardar.Add(ParametrosGuardarGrupo2)
        Me.uxPanelAsignacion.ParametrosGuardar.Add(ParametrosGuardarGrupo3)
        Me.uxPanelAsignacion.ProcDeleteAsignados = "up_Sociedades_Sociedades_Delete"
        Me.uxPanelAsignacion.ProcInsertAsignados = "up_Sociedades_Sociedades_Insert"
        Me.uxPanelAsignacion.ProcSelectAsignados = "up_Sociedades_Sociedades_Select_Asignadas"
        Me.uxPanelAsignacion.ProcSelectDisponibles = "up_Sociedades_Sociedades_Select_Disponibles"
        Me.uxPanelAsignacion.Size = New System.Drawing.Size(694, 394)
        Me.uxPanelAsignacion.TabIndex = 2
        '
        'uxColumnIdSociedadGrupo
        '
        Me.uxColumnIdSociedadGrupo.DataPropertyName = "IdSociedadGrupo"
        Me.uxColumnIdSociedadGrupo.HeaderText = "IdSociedadGrupo"
        Me.uxColumnIdSociedadGrupo.Name = "uxColumnIdSociedadGrupo"
        Me.uxColumnIdSociedadGrupo.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Razón social"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        '
        'uxColumnIdSociedadSociedad
        '
        Me.uxColumnIdSociedadSociedad.DataPropertyName = "IdSociedadSociedad"
        Me.uxColumnIdSociedadSociedad.HeaderText = "IdSociedadSociedad"
        Me.uxColumnIdSociedadSociedad.Name = "uxColumnIdSociedadSociedad"
        Me.uxColumnIdSociedadSociedad.Visible = False
        '
        'uxColumnsIdSociedad1
        '
        Me.uxColumnsIdSociedad1.DataPropertyName = "IdSociedad"
        Me.uxColumnsIdSociedad1.HeaderText = "IdSociedad"
        Me.uxColumnsIdSociedad1.Name = "uxColumnsIdSociedad1"
        Me.uxColumnsIdSociedad1.Visible = False
        '
        'uxColumnsNombre1
        '
        Me.uxColumnsNombre1.DataPropertyName = "Nombre"
        Me.uxColumnsNombre1.HeaderText = "Razón social"
        Me.uxColumnsNombre1.Name = "uxColumnsNombre1"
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
        'uxOpenFileDialog
        '
        Me.uxOpenFileDialog.FileName = "OpenFileDialog"
        '
        'SociedadesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(754, 491)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "SociedadesModiForm"
        Me.NombreId = "@IdSociedad"
        Me.NombreIdRegistro = "IdSociedad"
        Me.ProcDelete = "up_Sociedades_Delete"
        Me.ProcInsert = "up_Sociedades_Insert"
        Me.ProcSelect = "up_Sociedades_Select"
        Me.ProcUpdate = "up_Sociedades_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Empresa16"
        Me.Text = "Añadir / modificar sociedades"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageDatos.ResumeLayout(False)
        Me.uxTabPageLogo.ResumeLayout(False)
        Me.uxgbxLogo.ResumeLayout(False)
        CType(Me.uxPictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageSello.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.uxPictureBoxSello, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageGrupo.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As Button
    Friend WithEvents uxbtnGuardar As Button
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPageDatos As System.Windows.Forms.TabPage
    Friend WithEvents uxPanelDocumento As PanelDocumento
    Friend WithEvents uxbtnRutaEmp As Button
    Friend WithEvents uxbtnRutaDocumentos As Button
    Friend WithEvents uxcmbTipoControlIrpf As LabelCombo
    Friend WithEvents uxcmbTipoControlIva As LabelCombo
    Friend WithEvents uxcmbExentaIva As LabelCombo
    Friend WithEvents uxtxtNombreArchivoAsientos As LabelText
    Friend WithEvents uxtxtCodigoINE As LabelText
    Friend WithEvents uxtxtDirectorioDocumentosEmpresa As LabelText
    Friend WithEvents uxtxtRutaDocumentos As LabelText
    Friend WithEvents uxtxtWeb As LabelText
    Friend WithEvents uxtxtEMail As LabelText
    Friend WithEvents uxtxtFax As LabelText
    Friend WithEvents uxtxtTelefono As LabelText
    Friend WithEvents uxtxtNombreComercial As LabelText
    Friend WithEvents uxtxtRazonSocial As LabelText
    Friend WithEvents uxTabPageLogo As System.Windows.Forms.TabPage
    Friend WithEvents uxPanelDireccion As PanelDireccion
    Friend WithEvents uxTabPageSello As TabPage
    Friend WithEvents uxTabPageGrupo As TabPage
    Friend WithEvents uxcmbExportacionAsientos As LabelCombo
    Friend WithEvents uxtxtRutaLogo As LabelText
    Friend WithEvents uxgbxLogo As GroupBox
    Friend WithEvents uxPictureBoxLogo As PictureBox
    Friend WithEvents uxbtnRutaLogo As Button
    Friend WithEvents uxtxtRutaSello As LabelText
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents uxPictureBoxSello As PictureBox
    Friend WithEvents uxbtnRutaSello As Button
    Friend WithEvents uxOpenFileDialog As OpenFileDialog
    Friend WithEvents uxColumnIdSociedadGrupo As DataGridViewColumn
    Friend WithEvents uxColumnIdSociedad As DataGridViewColumn
    Friend WithEvents uxColumnNombre As DataGridViewColumn
    Friend WithEvents uxColumnsIdSociedad1 As DataGridViewColumn
    Friend WithEvents uxColumnsNombre1 As DataGridViewColumn
    Friend WithEvents uxPanelAsignacion As PanelAsignacion
    Friend WithEvents uxColumnIdSociedadSociedad As DataGridViewColumn
    Friend WithEvents uxbtnBorrarLogo As Button
    Friend WithEvents uxbtnBorrarSello As Button
    Friend WithEvents uxcmbMoneda As LabelCombo
    Friend WithEvents uxcmbHorario As LabelText
    Friend WithEvents uxcmbRetencionFacturasClientes As LabelCombo
    Friend WithEvents uxcmbIvaRepercutido As LabelCombo
    Friend WithEvents uxcmbIvaSoportado As LabelCombo
    Friend WithEvents uxcmbRetencionFacturasProveedores As LabelCombo
    Friend WithEvents uxFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents uxtxtAbreviatura As Recursos.LabelText
End Class
