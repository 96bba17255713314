<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModuloCampañasAñadirIntegrantesModiForm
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
        Dim defToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim defToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbCampaña = New Recursos.LabelCombo()
        Me.uxgbxEstadoIntegrantes = New System.Windows.Forms.GroupBox()
        Me.uxbtnImportarExcel = New System.Windows.Forms.Button()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxcmbTipo = New Recursos.LabelCombo()
        Me.uxfndIntegrante = New Recursos.LabelBuscar()
        Me.uxbtnAñadir = New System.Windows.Forms.Button()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCampañaIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCampaña = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRazonSocial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigoPostal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxEstadoIntegrantes.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 674)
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
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbCampaña)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxgbxEstadoIntegrantes)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 703)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de los integrantes"
        '
        'uxcmbCampaña
        '
        Me.uxcmbCampaña.AnadirElementoSinAsignar = True
        Me.uxcmbCampaña.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCampaña.AutoCargarDatos = True
        Me.uxcmbCampaña.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCampaña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCampaña.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCampaña.Enabled = False
        Me.uxcmbCampaña.Estilo = Recursos.LabelBase.EstiloControl.tipoControlLabel
        Me.uxcmbCampaña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.tipoEtiquetaFrase
        Me.uxcmbCampaña.FormularioLink = Nothing
        Me.uxcmbCampaña.Label.AutoSize = True
        Me.uxcmbCampaña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCampaña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbCampaña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCampaña.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCampaña.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbCampaña.Label.TabIndex = 0
        Me.uxcmbCampaña.Label.Text = "Campaña"
        Me.uxcmbCampaña.Location = New System.Drawing.Point(23, 31)
        Me.uxcmbCampaña.MargenPanelControles = -50
        Me.uxcmbCampaña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCampaña.MiembroMostrar = "Nombre"
        Me.uxcmbCampaña.MiembroValor = "IdCampaña"
        Me.uxcmbCampaña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCampaña.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbCampaña.Name = "uxcmbCampaña"
        Me.uxcmbCampaña.NombreCampo = "IdCampaña"
        Me.uxcmbCampaña.NombreParametro = "@IdCampaña"
        Me.uxcmbCampaña.ProcSelect = "up_cp_Campañas_Select"
        Me.uxcmbCampaña.Size = New System.Drawing.Size(949, 24)
        Me.uxcmbCampaña.TabIndex = 3
        '
        'uxgbxEstadoIntegrantes
        '
        Me.uxgbxEstadoIntegrantes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxbtnImportarExcel)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxcmbTipo)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxfndIntegrante)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxgrd)
        Me.uxgbxEstadoIntegrantes.Location = New System.Drawing.Point(6, 68)
        Me.uxgbxEstadoIntegrantes.Name = "uxgbxEstadoIntegrantes"
        Me.uxgbxEstadoIntegrantes.Size = New System.Drawing.Size(993, 629)
        Me.uxgbxEstadoIntegrantes.TabIndex = 7
        Me.uxgbxEstadoIntegrantes.TabStop = False
        Me.uxgbxEstadoIntegrantes.Text = "Integrantes"
        '
        'uxbtnImportarExcel
        '
        Me.uxbtnImportarExcel.Location = New System.Drawing.Point(218, 17)
        Me.uxbtnImportarExcel.Name = "uxbtnImportarExcel"
        Me.uxbtnImportarExcel.Size = New System.Drawing.Size(72, 23)
        Me.uxbtnImportarExcel.TabIndex = 8
        Me.uxbtnImportarExcel.Tag = "Excel16"
        Me.uxbtnImportarExcel.Text = "Importar"
        Me.uxbtnImportarExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnImportarExcel.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(970, 58)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnEliminar.TabIndex = 7
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        Me.uxbtnEliminar.Visible = False
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.AutoCargarDatos = True
        Me.uxcmbTipo.AutoCubrir = False
        Me.uxcmbTipo.AutoGuardar = False
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.tipoControlLabel
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.tipoEtiquetaFrase
        Me.uxcmbTipo.FormularioLink = Nothing
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(17, 17)
        Me.uxcmbTipo.MargenPanelControles = -75
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = "Nombre"
        Me.uxcmbTipo.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipo.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipo.ProcSelect = "up_cp_TiposPropietarios_Select"
        Me.uxcmbTipo.SeleccionarSiempre = True
        Me.uxcmbTipo.Size = New System.Drawing.Size(186, 24)
        Me.uxcmbTipo.TabIndex = 4
        Me.uxcmbTipo.UsarComboEscribe = True
        '
        'uxfndIntegrante
        '
        Me.uxfndIntegrante.AnchoListBox = 0
        Me.uxfndIntegrante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIntegrante.AutoCargarDatos = True
        Me.uxfndIntegrante.AutoCubrir = False
        Me.uxfndIntegrante.AutoGuardar = False
        Me.uxfndIntegrante.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIntegrante.Buscador = True
        Me.uxfndIntegrante.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlCargadoFormulario
        Me.uxfndIntegrante.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIntegrante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIntegrante.ControlEnlazado = Nothing
        Me.uxfndIntegrante.DataTable = Nothing
        Me.uxfndIntegrante.Estilo = Recursos.LabelBase.EstiloControl.tipoControlLabel
        Me.uxfndIntegrante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.tipoEtiquetaFrase
        Me.uxfndIntegrante.Habilitado = True
        Me.uxfndIntegrante.IgnorarAcentos = False
        Me.uxfndIntegrante.Label.AutoSize = True
        Me.uxfndIntegrante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIntegrante.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIntegrante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIntegrante.Label.Name = "uxlblEtiqueta"
        Me.uxfndIntegrante.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxfndIntegrante.Label.TabIndex = 0
        Me.uxfndIntegrante.Label.Text = "(Nombre descriptivo)"
        Me.uxfndIntegrante.Location = New System.Drawing.Point(303, 18)
        Me.uxfndIntegrante.MargenPanelControles = 0
        Me.uxfndIntegrante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIntegrante.MiembroFiltrar = Nothing
        Me.uxfndIntegrante.MiembroMostrar = Nothing
        Me.uxfndIntegrante.MiembroValor = Nothing
        Me.uxfndIntegrante.MiembroValorSecundario = Nothing
        Me.uxfndIntegrante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIntegrante.Name = "uxfndIntegrante"
        Me.uxfndIntegrante.NombreCampo = Nothing
        Me.uxfndIntegrante.NombreCampoMostrar = Nothing
        Me.uxfndIntegrante.NombreParametro = Nothing
        Me.uxfndIntegrante.NombreParametroFiltrado = Nothing
        Me.uxfndIntegrante.ProcSelect = Nothing
        Me.uxfndIntegrante.Size = New System.Drawing.Size(658, 24)
        Me.uxfndIntegrante.TabIndex = 5
        Me.uxfndIntegrante.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIntegrante.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(964, 19)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadir.TabIndex = 1
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCampañaIntegrante, Me.uxColumnIdCampaña, Me.uxColumnIdTipoPropietario, Me.uxColumnIdPropietario, Me.uxColumnTipoPropietario, Me.uxColumnIdTipoDocumento, Me.uxColumnTipoDocumento, Me.uxColumnDocumento, Me.uxColumnRazonSocial, Me.uxColumnNombre, Me.uxColumnDireccion, Me.uxColumnCodigoPostal, Me.uxColumnPoblacion, Me.uxColumnIdProvincia, Me.uxColumnIdPais, Me.uxColumnTelefono, Me.uxColumnMail, Me.uxColumnFax, Me.uxColumnWeb})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(6, 44)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 23
        Me.uxgrd.Size = New System.Drawing.Size(981, 579)
        Me.uxgrd.TabIndex = 6
        '
        'uxColumnIdCampañaIntegrante
        '
        Me.uxColumnIdCampañaIntegrante.DataPropertyName = "IdCampañaIntegrante"
        Me.uxColumnIdCampañaIntegrante.HeaderText = "IdCampañaIntegrante"
        Me.uxColumnIdCampañaIntegrante.Name = "uxColumnIdCampañaIntegrante"
        Me.uxColumnIdCampañaIntegrante.ReadOnly = True
        Me.uxColumnIdCampañaIntegrante.Visible = False
        '
        'uxColumnIdCampaña
        '
        Me.uxColumnIdCampaña.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdCampaña.DataPropertyName = "IdCampaña"
        Me.uxColumnIdCampaña.HeaderText = "IdCampaña"
        Me.uxColumnIdCampaña.Name = "uxColumnIdCampaña"
        Me.uxColumnIdCampaña.ReadOnly = True
        Me.uxColumnIdCampaña.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIdCampaña.Visible = False
        Me.uxColumnIdCampaña.Width = 200
        '
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.ReadOnly = True
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnTipoPropietario
        '
        Me.uxColumnTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnTipoPropietario.HeaderText = "Tipo"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        Me.uxColumnTipoPropietario.Width = 120
        '
        'uxColumnIdTipoDocumento
        '
        Me.uxColumnIdTipoDocumento.DataPropertyName = "IdTipoDocumento"
        Me.uxColumnIdTipoDocumento.HeaderText = "IdTipoDocumento"
        Me.uxColumnIdTipoDocumento.Name = "uxColumnIdTipoDocumento"
        Me.uxColumnIdTipoDocumento.ReadOnly = True
        Me.uxColumnIdTipoDocumento.Visible = False
        '
        'uxColumnTipoDocumento
        '
        Me.uxColumnTipoDocumento.DataPropertyName = "TipoDocumento"
        Me.uxColumnTipoDocumento.HeaderText = "T.Doc."
        Me.uxColumnTipoDocumento.Name = "uxColumnTipoDocumento"
        Me.uxColumnTipoDocumento.ReadOnly = True
        Me.uxColumnTipoDocumento.ToolTipText = "Tipo de documento de identidad"
        Me.uxColumnTipoDocumento.Width = 70
        '
        'uxColumnDocumento
        '
        Me.uxColumnDocumento.DataPropertyName = "Documento"
        Me.uxColumnDocumento.HeaderText = "Documento"
        Me.uxColumnDocumento.Name = "uxColumnDocumento"
        Me.uxColumnDocumento.ReadOnly = True
        Me.uxColumnDocumento.ToolTipText = "Documento de identidad"
        Me.uxColumnDocumento.Width = 90
        '
        'uxColumnRazonSocial
        '
        Me.uxColumnRazonSocial.DataPropertyName = "RazonSocial"
        Me.uxColumnRazonSocial.HeaderText = "R. Social"
        Me.uxColumnRazonSocial.Name = "uxColumnRazonSocial"
        Me.uxColumnRazonSocial.ReadOnly = True
        Me.uxColumnRazonSocial.ToolTipText = "Razon social"
        Me.uxColumnRazonSocial.Width = 120
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 150
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Direccion"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        Me.uxColumnDireccion.Width = 120
        '
        'uxColumnCodigoPostal
        '
        Me.uxColumnCodigoPostal.DataPropertyName = "CodigoPostal"
        Me.uxColumnCodigoPostal.HeaderText = "C.P."
        Me.uxColumnCodigoPostal.Name = "uxColumnCodigoPostal"
        Me.uxColumnCodigoPostal.ReadOnly = True
        Me.uxColumnCodigoPostal.Width = 60
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        '
        'uxColumnIdProvincia
        '
        Me.uxColumnIdProvincia.DataPropertyName = "IdProvincia"
        Me.uxColumnIdProvincia.HeaderText = "IdProvincia"
        Me.uxColumnIdProvincia.Name = "uxColumnIdProvincia"
        Me.uxColumnIdProvincia.ReadOnly = True
        Me.uxColumnIdProvincia.Visible = False
        '
        'uxColumnIdPais
        '
        Me.uxColumnIdPais.DataPropertyName = "IdPais"
        Me.uxColumnIdPais.HeaderText = "IdPais"
        Me.uxColumnIdPais.Name = "uxColumnIdPais"
        Me.uxColumnIdPais.ReadOnly = True
        Me.uxColumnIdPais.Visible = False
        '
        'uxColumnTelefono
        '
        Me.uxColumnTelefono.DataPropertyName = "Telefono"
        Me.uxColumnTelefono.HeaderText = "Teléfono"
        Me.uxColumnTelefono.Name = "uxColumnTelefono"
        Me.uxColumnTelefono.ReadOnly = True
        Me.uxColumnTelefono.Width = 80
        '
        'uxColumnMail
        '
        Me.uxColumnMail.DataPropertyName = "Mail"
        Me.uxColumnMail.HeaderText = "Mail"
        Me.uxColumnMail.Name = "uxColumnMail"
        Me.uxColumnMail.ReadOnly = True
        Me.uxColumnMail.Width = 70
        '
        'uxColumnFax
        '
        Me.uxColumnFax.DataPropertyName = "Fax"
        Me.uxColumnFax.HeaderText = "Fax"
        Me.uxColumnFax.Name = "uxColumnFax"
        Me.uxColumnFax.ReadOnly = True
        Me.uxColumnFax.Width = 70
        '
        'uxColumnWeb
        '
        Me.uxColumnWeb.DataPropertyName = "Web"
        Me.uxColumnWeb.HeaderText = "Web"
        Me.uxColumnWeb.Name = "uxColumnWeb"
        Me.uxColumnWeb.ReadOnly = True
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
        'ModuloCampañasAñadirIntegrantesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ModuloCampañasAñadirIntegrantesModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaRojaVarios16"
        Me.Text = "Añadir integrantes"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Independiente
        defToolTipRow1.Control = Me.uxbtnGuardar
        defToolTipRow1.Texto = "Guarda los cambios realizados."
        defToolTipRow2.Control = Me.uxbtnSalir
        defToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(defToolTipRow1)
        Me.ToolTipColeccion.Add(defToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxEstadoIntegrantes.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbCampaña As Recursos.LabelCombo
    Friend WithEvents uxgbxEstadoIntegrantes As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxfndIntegrante As Recursos.LabelBuscar
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnImportarExcel As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdCampañaIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampaña As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRazonSocial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnWeb As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
