Partial Class OrdenEnvioMaterialesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow6 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnAñadirManual = New System.Windows.Forms.Button
        Me.uxbtnAñadirTipoEnvio = New System.Windows.Forms.Button
        Me.uxbtnEliminarTipoEnvio = New System.Windows.Forms.Button
        Me.uxbtnEliminarManual = New System.Windows.Forms.Button
        Me.uxbtnModificarManual = New System.Windows.Forms.Button
        Me.uxbtnAñadirAutomaticamente = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxgbxMateriales = New System.Windows.Forms.GroupBox
        Me.uxnudCantidad = New Recursos.LabelNumeric
        Me.uxfndManual = New Recursos.LabelBuscar
        Me.uxgrdManuales = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxDatosEnvio = New System.Windows.Forms.GroupBox
        Me.uxtxtTelefonoEnvioMaterial = New Recursos.LabelText
        Me.uxtxtNombreEnvioMaterial = New Recursos.LabelText
        Me.uxcmbPaisEnvioMaterial = New Recursos.LabelCombo
        Me.uxcmbProvinciaEnvioMaterial = New Recursos.LabelCombo
        Me.uxtxtCodigoPaisEnvioMaterial = New Recursos.LabelText
        Me.uxtxtCodigoPostalEnvioMaterial = New Recursos.LabelText
        Me.uxtxtCodigoPoblacionEnvioMaterial = New Recursos.LabelText
        Me.uxtxtPoblacionEnvioMaterial = New Recursos.LabelText
        Me.uxtxtDireccionEnvioMaterial = New Recursos.LabelText
        Me.uxpckFechaExpedicion = New Recursos.LabelDate
        Me.uxgrdMateriales = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxcmbTipoEnvio = New Recursos.LabelCombo
        Me.uxgrdTiposEnvio = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxDireccionEnvio = New System.Windows.Forms.GroupBox
        Me.uxtxtTelefono = New Recursos.LabelText
        Me.uxtxtNombreEnvio = New Recursos.LabelText
        Me.uxcmbPais = New Recursos.LabelCombo
        Me.uxcmbProvincia = New Recursos.LabelCombo
        Me.uxtxtCodigoPais = New Recursos.LabelText
        Me.uxtxtCodigoPostal = New Recursos.LabelText
        Me.uxtxtCodigoPoblacion = New Recursos.LabelText
        Me.uxtxtPoblacion = New Recursos.LabelText
        Me.uxtxtDireccion = New Recursos.LabelText
        Me.uxfndContratoFormacion = New Recursos.LabelBuscar
        Me.uxcmbTipoDireccionEnvio = New Recursos.LabelCombo
        Me.uxpckFechaEnvio = New Recursos.LabelDate
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxMateriales.SuspendLayout()
        CType(Me.uxgrdManuales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatosEnvio.SuspendLayout()
        CType(Me.uxgrdMateriales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdTiposEnvio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDireccionEnvio.SuspendLayout()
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
        'uxbtnAñadirManual
        '
        Me.uxbtnAñadirManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirManual.Location = New System.Drawing.Point(845, 23)
        Me.uxbtnAñadirManual.Name = "uxbtnAñadirManual"
        Me.uxbtnAñadirManual.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirManual.TabIndex = 2
        Me.uxbtnAñadirManual.Tag = "Anadir16"
        Me.uxbtnAñadirManual.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirTipoEnvio
        '
        Me.uxbtnAñadirTipoEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirTipoEnvio.Location = New System.Drawing.Point(532, 222)
        Me.uxbtnAñadirTipoEnvio.Name = "uxbtnAñadirTipoEnvio"
        Me.uxbtnAñadirTipoEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirTipoEnvio.TabIndex = 5
        Me.uxbtnAñadirTipoEnvio.Tag = "Anadir16"
        Me.uxbtnAñadirTipoEnvio.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarTipoEnvio
        '
        Me.uxbtnEliminarTipoEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarTipoEnvio.Location = New System.Drawing.Point(532, 252)
        Me.uxbtnEliminarTipoEnvio.Name = "uxbtnEliminarTipoEnvio"
        Me.uxbtnEliminarTipoEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarTipoEnvio.TabIndex = 6
        Me.uxbtnEliminarTipoEnvio.Tag = "CheckNo16"
        Me.uxbtnEliminarTipoEnvio.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarManual
        '
        Me.uxbtnEliminarManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarManual.Location = New System.Drawing.Point(917, 23)
        Me.uxbtnEliminarManual.Name = "uxbtnEliminarManual"
        Me.uxbtnEliminarManual.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarManual.TabIndex = 4
        Me.uxbtnEliminarManual.Tag = "CheckNo16"
        Me.uxbtnEliminarManual.UseVisualStyleBackColor = True
        '
        'uxbtnModificarManual
        '
        Me.uxbtnModificarManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarManual.Location = New System.Drawing.Point(881, 23)
        Me.uxbtnModificarManual.Name = "uxbtnModificarManual"
        Me.uxbtnModificarManual.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarManual.TabIndex = 3
        Me.uxbtnModificarManual.Tag = "Modificar16"
        Me.uxbtnModificarManual.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirAutomaticamente
        '
        Me.uxbtnAñadirAutomaticamente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirAutomaticamente.Location = New System.Drawing.Point(733, 23)
        Me.uxbtnAñadirAutomaticamente.Name = "uxbtnAñadirAutomaticamente"
        Me.uxbtnAñadirAutomaticamente.Size = New System.Drawing.Size(105, 28)
        Me.uxbtnAñadirAutomaticamente.TabIndex = 6
        Me.uxbtnAñadirAutomaticamente.Tag = "Refrescar16"
        Me.uxbtnAñadirAutomaticamente.Text = "Añadir autom."
        Me.uxbtnAñadirAutomaticamente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnAñadirAutomaticamente.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxgbxMateriales)
        Me.uxgbx.Controls.Add(Me.uxgbxDatosEnvio)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoEnvio)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadirTipoEnvio)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminarTipoEnvio)
        Me.uxgbx.Controls.Add(Me.uxgrdTiposEnvio)
        Me.uxgbx.Controls.Add(Me.uxgbxDireccionEnvio)
        Me.uxgbx.Controls.Add(Me.uxfndContratoFormacion)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoDireccionEnvio)
        Me.uxgbx.Controls.Add(Me.uxpckFechaEnvio)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(997, 662)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la orden de envío de material"
        '
        'uxgbxMateriales
        '
        Me.uxgbxMateriales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnAñadirAutomaticamente)
        Me.uxgbxMateriales.Controls.Add(Me.uxnudCantidad)
        Me.uxgbxMateriales.Controls.Add(Me.uxfndManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnEliminarManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnAñadirManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnModificarManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxgrdManuales)
        Me.uxgbxMateriales.Location = New System.Drawing.Point(15, 348)
        Me.uxgbxMateriales.Name = "uxgbxMateriales"
        Me.uxgbxMateriales.Size = New System.Drawing.Size(973, 137)
        Me.uxgbxMateriales.TabIndex = 10
        Me.uxgbxMateriales.TabStop = False
        Me.uxgbxMateriales.Text = "Materiales a expedir"
        '
        'uxnudCantidad
        '
        Me.uxnudCantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudCantidad.AutoCubrir = False
        Me.uxnudCantidad.AutoGuardar = False
        Me.uxnudCantidad.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudCantidad.DecimalPlaces = 0
        Me.uxnudCantidad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudCantidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudCantidad.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudCantidad.Label.AutoSize = True
        Me.uxnudCantidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudCantidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudCantidad.Label.Name = "uxlblEtiqueta"
        Me.uxnudCantidad.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxnudCantidad.Label.TabIndex = 0
        Me.uxnudCantidad.Label.Text = "Cantidad"
        Me.uxnudCantidad.Location = New System.Drawing.Point(612, 23)
        Me.uxnudCantidad.MargenPanelControles = -60
        Me.uxnudCantidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudCantidad.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.uxnudCantidad.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.uxnudCantidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudCantidad.Name = "uxnudCantidad"
        Me.uxnudCantidad.NombreCampo = "Cantidad"
        Me.uxnudCantidad.NombreParametro = "@Cantidad"
        Me.uxnudCantidad.Size = New System.Drawing.Size(112, 24)
        Me.uxnudCantidad.TabIndex = 1
        Me.uxnudCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudCantidad.ThousandsSeparator = False
        Me.uxnudCantidad.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfndManual
        '
        Me.uxfndManual.AnchoListBox = 0
        Me.uxfndManual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndManual.AutoCargarDatos = True
        Me.uxfndManual.AutoCubrir = False
        Me.uxfndManual.AutoGuardar = False
        Me.uxfndManual.BackColor = System.Drawing.Color.Transparent
        Me.uxfndManual.Buscador = True
        Me.uxfndManual.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CargarPrimeraVez
        Me.uxfndManual.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndManual.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndManual.ControlEnlazado = Nothing
        Me.uxfndManual.DataTable = Nothing
        Me.uxfndManual.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndManual.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndManual.Habilitado = True
        Me.uxfndManual.IgnorarAcentos = False
        Me.uxfndManual.Label.AutoSize = True
        Me.uxfndManual.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndManual.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndManual.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndManual.Label.Name = "uxlblFiltro"
        Me.uxfndManual.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxfndManual.Label.TabIndex = 0
        Me.uxfndManual.Label.Text = "Material"
        Me.uxfndManual.Location = New System.Drawing.Point(17, 24)
        Me.uxfndManual.MargenPanelControles = -65
        Me.uxfndManual.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndManual.MiembroFiltrar = Nothing
        Me.uxfndManual.MiembroMostrar = "NumeroNombre"
        Me.uxfndManual.MiembroValor = "IdManual"
        Me.uxfndManual.MiembroValorSecundario = Nothing
        Me.uxfndManual.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndManual.Name = "uxfndManual"
        Me.uxfndManual.NombreCampo = ""
        Me.uxfndManual.NombreCampoMostrar = ""
        Me.uxfndManual.NombreParametro = ""
        Me.uxfndManual.NombreParametroFiltrado = "@NumeroNombre"
        Me.uxfndManual.ProcSelect = "up_fx_Manuales_Select"
        Me.uxfndManual.Size = New System.Drawing.Size(587, 24)
        Me.uxfndManual.TabIndex = 0
        Me.uxfndManual.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndManual.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxgrdManuales
        '
        Me.uxgrdManuales.AllowUserToAddRows = False
        Me.uxgrdManuales.AllowUserToDeleteRows = False
        Me.uxgrdManuales.AllowUserToResizeRows = False
        Me.uxgrdManuales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdManuales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdManuales.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdManuales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdManuales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea, Me.uxColumnIdContratoFormacionOrdenEnvioMaterial, Me.uxColumnIdManual, Me.uxColumnManual, Me.DataGridViewTextBoxColumn2})
        Me.uxgrdManuales.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdManuales.Location = New System.Drawing.Point(18, 52)
        Me.uxgrdManuales.Name = "uxgrdManuales"
        Me.uxgrdManuales.ReadOnly = True
        Me.uxgrdManuales.Size = New System.Drawing.Size(931, 75)
        Me.uxgrdManuales.TabIndex = 5
        '
        'uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea
        '
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea.DataPropertyName = "IdContratoFormacionOrdenEnvioMaterialesLinea"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea.HeaderText = "IdContratoFormacionOrdenEnvioMaterialesLinea"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea.Name = "uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea.ReadOnly = True
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea.Visible = False
        '
        'uxColumnIdContratoFormacionOrdenEnvioMaterial
        '
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.DataPropertyName = "IdContratoFormacionOrdenEnvioMaterial"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.HeaderText = "IdContratoFormacionOrdenEnvioMaterial"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.Name = "uxColumnIdContratoFormacionOrdenEnvioMaterial"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.ReadOnly = True
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterial.Visible = False
        '
        'uxColumnIdManual
        '
        Me.uxColumnIdManual.DataPropertyName = "IdManual"
        Me.uxColumnIdManual.HeaderText = "IdManual"
        Me.uxColumnIdManual.Name = "uxColumnIdManual"
        Me.uxColumnIdManual.ReadOnly = True
        Me.uxColumnIdManual.Visible = False
        '
        'uxColumnManual
        '
        Me.uxColumnManual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnManual.DataPropertyName = "Manual"
        Me.uxColumnManual.HeaderText = "Material"
        Me.uxColumnManual.Name = "uxColumnManual"
        Me.uxColumnManual.ReadOnly = True
        Me.uxColumnManual.Width = 550
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Cantidad"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'uxgbxDatosEnvio
        '
        Me.uxgbxDatosEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxtxtTelefonoEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxtxtNombreEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxcmbPaisEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxcmbProvinciaEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxtxtCodigoPaisEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxtxtCodigoPostalEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxtxtCodigoPoblacionEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxtxtPoblacionEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxtxtDireccionEnvioMaterial)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxpckFechaExpedicion)
        Me.uxgbxDatosEnvio.Controls.Add(Me.uxgrdMateriales)
        Me.uxgbxDatosEnvio.Location = New System.Drawing.Point(15, 488)
        Me.uxgbxDatosEnvio.Name = "uxgbxDatosEnvio"
        Me.uxgbxDatosEnvio.Size = New System.Drawing.Size(974, 168)
        Me.uxgbxDatosEnvio.TabIndex = 9
        Me.uxgbxDatosEnvio.TabStop = False
        Me.uxgbxDatosEnvio.Text = "Datos del envío"
        '
        'uxtxtTelefonoEnvioMaterial
        '
        Me.uxtxtTelefonoEnvioMaterial.AutoGuardar = False
        Me.uxtxtTelefonoEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoEnvioMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefonoEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefonoEnvioMaterial.Enabled = False
        Me.uxtxtTelefonoEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtTelefonoEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTelefonoEnvioMaterial.Formato = Nothing
        Me.uxtxtTelefonoEnvioMaterial.Label.AutoSize = True
        Me.uxtxtTelefonoEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefonoEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefonoEnvioMaterial.Label.Name = "uxlblFiltro"
        Me.uxtxtTelefonoEnvioMaterial.Label.Size = New System.Drawing.Size(22, 13)
        Me.uxtxtTelefonoEnvioMaterial.Label.TabIndex = 0
        Me.uxtxtTelefonoEnvioMaterial.Label.Text = "Tlf."
        Me.uxtxtTelefonoEnvioMaterial.Location = New System.Drawing.Point(360, 67)
        Me.uxtxtTelefonoEnvioMaterial.MargenPanelControles = -85
        Me.uxtxtTelefonoEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefonoEnvioMaterial.MaxLength = 50
        Me.uxtxtTelefonoEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefonoEnvioMaterial.Name = "uxtxtTelefonoEnvioMaterial"
        Me.uxtxtTelefonoEnvioMaterial.NombreCampo = "TelefonoEnvioMaterial"
        Me.uxtxtTelefonoEnvioMaterial.NombreParametro = "@TelefonoEnvioMaterial"
        Me.uxtxtTelefonoEnvioMaterial.Size = New System.Drawing.Size(107, 24)
        Me.uxtxtTelefonoEnvioMaterial.TabIndex = 18
        Me.uxtxtTelefonoEnvioMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefonoEnvioMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numero
        '
        'uxtxtNombreEnvioMaterial
        '
        Me.uxtxtNombreEnvioMaterial.AutoGuardar = False
        Me.uxtxtNombreEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreEnvioMaterial.Bloqueado = True
        Me.uxtxtNombreEnvioMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreEnvioMaterial.Enabled = False
        Me.uxtxtNombreEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombreEnvioMaterial.Formato = Nothing
        Me.uxtxtNombreEnvioMaterial.Label.AutoSize = True
        Me.uxtxtNombreEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreEnvioMaterial.Label.Name = "uxlblFiltro"
        Me.uxtxtNombreEnvioMaterial.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombreEnvioMaterial.Label.TabIndex = 0
        Me.uxtxtNombreEnvioMaterial.Label.Text = "Nombre"
        Me.uxtxtNombreEnvioMaterial.Location = New System.Drawing.Point(13, 42)
        Me.uxtxtNombreEnvioMaterial.MargenPanelControles = -40
        Me.uxtxtNombreEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreEnvioMaterial.MaxLength = 50
        Me.uxtxtNombreEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreEnvioMaterial.Name = "uxtxtNombreEnvioMaterial"
        Me.uxtxtNombreEnvioMaterial.NombreCampo = "NombreEnvioMaterial"
        Me.uxtxtNombreEnvioMaterial.NombreParametro = "@NombreEnvioMaterial"
        Me.uxtxtNombreEnvioMaterial.Size = New System.Drawing.Size(454, 24)
        Me.uxtxtNombreEnvioMaterial.TabIndex = 17
        Me.uxtxtNombreEnvioMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreEnvioMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbPaisEnvioMaterial
        '
        Me.uxcmbPaisEnvioMaterial.AnadirElementoSinAsignar = True
        Me.uxcmbPaisEnvioMaterial.AutoCargarDatos = True
        Me.uxcmbPaisEnvioMaterial.AutoGuardar = False
        Me.uxcmbPaisEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPaisEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPaisEnvioMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPaisEnvioMaterial.Enabled = False
        Me.uxcmbPaisEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPaisEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPaisEnvioMaterial.FormularioLink = Nothing
        Me.uxcmbPaisEnvioMaterial.Label.AutoSize = True
        Me.uxcmbPaisEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPaisEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPaisEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPaisEnvioMaterial.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPaisEnvioMaterial.Label.Size = New System.Drawing.Size(29, 13)
        Me.uxcmbPaisEnvioMaterial.Label.TabIndex = 0
        Me.uxcmbPaisEnvioMaterial.Label.Text = "País"
        Me.uxcmbPaisEnvioMaterial.Location = New System.Drawing.Point(13, 139)
        Me.uxcmbPaisEnvioMaterial.MargenPanelControles = -40
        Me.uxcmbPaisEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPaisEnvioMaterial.MiembroMostrar = "Nombre"
        Me.uxcmbPaisEnvioMaterial.MiembroValor = "IdPais"
        Me.uxcmbPaisEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPaisEnvioMaterial.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Lista
        Me.uxcmbPaisEnvioMaterial.Name = "uxcmbPaisEnvioMaterial"
        Me.uxcmbPaisEnvioMaterial.NombreCampo = "PaisEnvioMaterial"
        Me.uxcmbPaisEnvioMaterial.NombreParametro = "@PaisEnvioMaterial"
        Me.uxcmbPaisEnvioMaterial.ProcSelect = "up_cf_Paises_Select"
        Me.uxcmbPaisEnvioMaterial.Size = New System.Drawing.Size(318, 24)
        Me.uxcmbPaisEnvioMaterial.TabIndex = 15
        '
        'uxcmbProvinciaEnvioMaterial
        '
        Me.uxcmbProvinciaEnvioMaterial.AnadirElementoSinAsignar = True
        Me.uxcmbProvinciaEnvioMaterial.AutoCargarDatos = True
        Me.uxcmbProvinciaEnvioMaterial.AutoGuardar = False
        Me.uxcmbProvinciaEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvinciaEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbProvinciaEnvioMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbProvinciaEnvioMaterial.Enabled = False
        Me.uxcmbProvinciaEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbProvinciaEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbProvinciaEnvioMaterial.FormularioLink = Nothing
        Me.uxcmbProvinciaEnvioMaterial.Label.AutoSize = True
        Me.uxcmbProvinciaEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvinciaEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbProvinciaEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbProvinciaEnvioMaterial.Label.Name = "uxlblEtiqueta"
        Me.uxcmbProvinciaEnvioMaterial.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxcmbProvinciaEnvioMaterial.Label.TabIndex = 0
        Me.uxcmbProvinciaEnvioMaterial.Label.Text = "Provincia"
        Me.uxcmbProvinciaEnvioMaterial.Location = New System.Drawing.Point(13, 115)
        Me.uxcmbProvinciaEnvioMaterial.MargenPanelControles = -40
        Me.uxcmbProvinciaEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbProvinciaEnvioMaterial.MiembroMostrar = "Nombre"
        Me.uxcmbProvinciaEnvioMaterial.MiembroValor = "IdProvincia"
        Me.uxcmbProvinciaEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbProvinciaEnvioMaterial.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbProvinciaEnvioMaterial.Name = "uxcmbProvinciaEnvioMaterial"
        Me.uxcmbProvinciaEnvioMaterial.NombreCampo = "IdProvinciaEnvioMaterial"
        Me.uxcmbProvinciaEnvioMaterial.NombreParametro = "@IdProvinciaEnvioMaterial"
        Me.uxcmbProvinciaEnvioMaterial.ProcSelect = "up_cf_Provincias_Select"
        Me.uxcmbProvinciaEnvioMaterial.Size = New System.Drawing.Size(454, 24)
        Me.uxcmbProvinciaEnvioMaterial.TabIndex = 14
        '
        'uxtxtCodigoPaisEnvioMaterial
        '
        Me.uxtxtCodigoPaisEnvioMaterial.AutoGuardar = False
        Me.uxtxtCodigoPaisEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPaisEnvioMaterial.Bloqueado = True
        Me.uxtxtCodigoPaisEnvioMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPaisEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPaisEnvioMaterial.Enabled = False
        Me.uxtxtCodigoPaisEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPaisEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigoPaisEnvioMaterial.Formato = Nothing
        Me.uxtxtCodigoPaisEnvioMaterial.Label.AutoSize = True
        Me.uxtxtCodigoPaisEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPaisEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPaisEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPaisEnvioMaterial.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPaisEnvioMaterial.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtCodigoPaisEnvioMaterial.Label.TabIndex = 0
        Me.uxtxtCodigoPaisEnvioMaterial.Label.Text = "Cód. país"
        Me.uxtxtCodigoPaisEnvioMaterial.Location = New System.Drawing.Point(337, 139)
        Me.uxtxtCodigoPaisEnvioMaterial.MargenPanelControles = -40
        Me.uxtxtCodigoPaisEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPaisEnvioMaterial.MaxLength = 50
        Me.uxtxtCodigoPaisEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPaisEnvioMaterial.Name = "uxtxtCodigoPaisEnvioMaterial"
        Me.uxtxtCodigoPaisEnvioMaterial.NombreCampo = "CodigoPaisEnvioMaterial"
        Me.uxtxtCodigoPaisEnvioMaterial.NombreParametro = "@CodigoPaisEnvioMaterial"
        Me.uxtxtCodigoPaisEnvioMaterial.Size = New System.Drawing.Size(130, 24)
        Me.uxtxtCodigoPaisEnvioMaterial.TabIndex = 16
        Me.uxtxtCodigoPaisEnvioMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPaisEnvioMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtCodigoPostalEnvioMaterial
        '
        Me.uxtxtCodigoPostalEnvioMaterial.AutoGuardar = False
        Me.uxtxtCodigoPostalEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPostalEnvioMaterial.Bloqueado = True
        Me.uxtxtCodigoPostalEnvioMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPostalEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPostalEnvioMaterial.Enabled = False
        Me.uxtxtCodigoPostalEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPostalEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigoPostalEnvioMaterial.Formato = Nothing
        Me.uxtxtCodigoPostalEnvioMaterial.Label.AutoSize = True
        Me.uxtxtCodigoPostalEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPostalEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPostalEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPostalEnvioMaterial.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPostalEnvioMaterial.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxtxtCodigoPostalEnvioMaterial.Label.TabIndex = 0
        Me.uxtxtCodigoPostalEnvioMaterial.Label.Text = "C. P."
        Me.uxtxtCodigoPostalEnvioMaterial.Location = New System.Drawing.Point(360, 91)
        Me.uxtxtCodigoPostalEnvioMaterial.MargenPanelControles = -80
        Me.uxtxtCodigoPostalEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPostalEnvioMaterial.MaxLength = 50
        Me.uxtxtCodigoPostalEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPostalEnvioMaterial.Name = "uxtxtCodigoPostalEnvioMaterial"
        Me.uxtxtCodigoPostalEnvioMaterial.NombreCampo = "CodigoPostalEnvioMaterial"
        Me.uxtxtCodigoPostalEnvioMaterial.NombreParametro = "@CodigoPostalEnvioMaterial"
        Me.uxtxtCodigoPostalEnvioMaterial.Size = New System.Drawing.Size(107, 24)
        Me.uxtxtCodigoPostalEnvioMaterial.TabIndex = 13
        Me.uxtxtCodigoPostalEnvioMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPostalEnvioMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtCodigoPoblacionEnvioMaterial
        '
        Me.uxtxtCodigoPoblacionEnvioMaterial.AutoGuardar = False
        Me.uxtxtCodigoPoblacionEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPoblacionEnvioMaterial.Bloqueado = True
        Me.uxtxtCodigoPoblacionEnvioMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPoblacionEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPoblacionEnvioMaterial.Enabled = False
        Me.uxtxtCodigoPoblacionEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPoblacionEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigoPoblacionEnvioMaterial.Formato = Nothing
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.AutoSize = True
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.TabIndex = 0
        Me.uxtxtCodigoPoblacionEnvioMaterial.Label.Text = "Cod. población"
        Me.uxtxtCodigoPoblacionEnvioMaterial.Location = New System.Drawing.Point(223, 91)
        Me.uxtxtCodigoPoblacionEnvioMaterial.MargenPanelControles = -40
        Me.uxtxtCodigoPoblacionEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPoblacionEnvioMaterial.MaxLength = 50
        Me.uxtxtCodigoPoblacionEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPoblacionEnvioMaterial.Name = "uxtxtCodigoPoblacionEnvioMaterial"
        Me.uxtxtCodigoPoblacionEnvioMaterial.NombreCampo = "CodigoPoblacionEnvioMaterial"
        Me.uxtxtCodigoPoblacionEnvioMaterial.NombreParametro = "@CodigoPoblacionEnvioMaterial"
        Me.uxtxtCodigoPoblacionEnvioMaterial.Size = New System.Drawing.Size(137, 24)
        Me.uxtxtCodigoPoblacionEnvioMaterial.TabIndex = 12
        Me.uxtxtCodigoPoblacionEnvioMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPoblacionEnvioMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtPoblacionEnvioMaterial
        '
        Me.uxtxtPoblacionEnvioMaterial.AutoGuardar = False
        Me.uxtxtPoblacionEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPoblacionEnvioMaterial.Bloqueado = True
        Me.uxtxtPoblacionEnvioMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPoblacionEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPoblacionEnvioMaterial.Enabled = False
        Me.uxtxtPoblacionEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPoblacionEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPoblacionEnvioMaterial.Formato = Nothing
        Me.uxtxtPoblacionEnvioMaterial.Label.AutoSize = True
        Me.uxtxtPoblacionEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPoblacionEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPoblacionEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPoblacionEnvioMaterial.Label.Name = "uxlblFiltro"
        Me.uxtxtPoblacionEnvioMaterial.Label.Size = New System.Drawing.Size(54, 13)
        Me.uxtxtPoblacionEnvioMaterial.Label.TabIndex = 0
        Me.uxtxtPoblacionEnvioMaterial.Label.Text = "Población"
        Me.uxtxtPoblacionEnvioMaterial.Location = New System.Drawing.Point(13, 91)
        Me.uxtxtPoblacionEnvioMaterial.MargenPanelControles = -40
        Me.uxtxtPoblacionEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPoblacionEnvioMaterial.MaxLength = 50
        Me.uxtxtPoblacionEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPoblacionEnvioMaterial.Name = "uxtxtPoblacionEnvioMaterial"
        Me.uxtxtPoblacionEnvioMaterial.NombreCampo = "PoblacionEnvioMaterial"
        Me.uxtxtPoblacionEnvioMaterial.NombreParametro = "@PoblacionEnvioMaterial"
        Me.uxtxtPoblacionEnvioMaterial.Size = New System.Drawing.Size(197, 24)
        Me.uxtxtPoblacionEnvioMaterial.TabIndex = 11
        Me.uxtxtPoblacionEnvioMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPoblacionEnvioMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtDireccionEnvioMaterial
        '
        Me.uxtxtDireccionEnvioMaterial.AutoGuardar = False
        Me.uxtxtDireccionEnvioMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionEnvioMaterial.Bloqueado = True
        Me.uxtxtDireccionEnvioMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDireccionEnvioMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDireccionEnvioMaterial.Enabled = False
        Me.uxtxtDireccionEnvioMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDireccionEnvioMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDireccionEnvioMaterial.Formato = Nothing
        Me.uxtxtDireccionEnvioMaterial.Label.AutoSize = True
        Me.uxtxtDireccionEnvioMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionEnvioMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDireccionEnvioMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDireccionEnvioMaterial.Label.Name = "uxlblFiltro"
        Me.uxtxtDireccionEnvioMaterial.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxtxtDireccionEnvioMaterial.Label.TabIndex = 0
        Me.uxtxtDireccionEnvioMaterial.Label.Text = "Dirección"
        Me.uxtxtDireccionEnvioMaterial.Location = New System.Drawing.Point(13, 67)
        Me.uxtxtDireccionEnvioMaterial.MargenPanelControles = -40
        Me.uxtxtDireccionEnvioMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDireccionEnvioMaterial.MaxLength = 50
        Me.uxtxtDireccionEnvioMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDireccionEnvioMaterial.Name = "uxtxtDireccionEnvioMaterial"
        Me.uxtxtDireccionEnvioMaterial.NombreCampo = "DireccionEnvioMaterial"
        Me.uxtxtDireccionEnvioMaterial.NombreParametro = "@DireccionEnvioMaterial"
        Me.uxtxtDireccionEnvioMaterial.Size = New System.Drawing.Size(347, 24)
        Me.uxtxtDireccionEnvioMaterial.TabIndex = 10
        Me.uxtxtDireccionEnvioMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDireccionEnvioMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxpckFechaExpedicion
        '
        Me.uxpckFechaExpedicion.AutoGuardar = False
        Me.uxpckFechaExpedicion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaExpedicion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaExpedicion.DateChecked = False
        Me.uxpckFechaExpedicion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.DiaActualServidor
        Me.uxpckFechaExpedicion.Enabled = False
        Me.uxpckFechaExpedicion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaExpedicion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaExpedicion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaExpedicion.Label.AutoSize = True
        Me.uxpckFechaExpedicion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaExpedicion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaExpedicion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaExpedicion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaExpedicion.Label.Size = New System.Drawing.Size(90, 13)
        Me.uxpckFechaExpedicion.Label.TabIndex = 0
        Me.uxpckFechaExpedicion.Label.Text = "Fecha expedición"
        Me.uxpckFechaExpedicion.Location = New System.Drawing.Point(13, 15)
        Me.uxpckFechaExpedicion.MargenPanelControles = -20
        Me.uxpckFechaExpedicion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaExpedicion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaExpedicion.Name = "uxpckFechaExpedicion"
        Me.uxpckFechaExpedicion.NombreCampo = "FechaExpedicionEnvioMaterial"
        Me.uxpckFechaExpedicion.NombreParametro = "@FechaExpedicionEnvioMaterial"
        Me.uxpckFechaExpedicion.Size = New System.Drawing.Size(187, 24)
        Me.uxpckFechaExpedicion.TabIndex = 9
        '
        'uxgrdMateriales
        '
        Me.uxgrdMateriales.AllowUserToAddRows = False
        Me.uxgrdMateriales.AllowUserToDeleteRows = False
        Me.uxgrdMateriales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdMateriales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdMateriales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdMateriales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.uxColumnMaterial, Me.uxColumnCantidad})
        Me.uxgrdMateriales.Location = New System.Drawing.Point(480, 15)
        Me.uxgrdMateriales.Name = "uxgrdMateriales"
        Me.uxgrdMateriales.RowHeadersWidth = 23
        Me.uxgrdMateriales.Size = New System.Drawing.Size(476, 143)
        Me.uxgrdMateriales.TabIndex = 8
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IdEnvioManualesLinea"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdContratoFormacionOrdenEnvioMaterialTipoEnvio"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'uxColumnMaterial
        '
        Me.uxColumnMaterial.DataPropertyName = "Manual"
        Me.uxColumnMaterial.HeaderText = "Material"
        Me.uxColumnMaterial.Name = "uxColumnMaterial"
        Me.uxColumnMaterial.ReadOnly = True
        '
        'uxColumnCantidad
        '
        Me.uxColumnCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCantidad.DataPropertyName = "Cantidad"
        Me.uxColumnCantidad.HeaderText = "Cantidad"
        Me.uxColumnCantidad.Name = "uxColumnCantidad"
        Me.uxColumnCantidad.Width = 80
        '
        'uxcmbTipoEnvio
        '
        Me.uxcmbTipoEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbTipoEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoEnvio.AutoCargarDatos = True
        Me.uxcmbTipoEnvio.AutoCubrir = False
        Me.uxcmbTipoEnvio.AutoGuardar = False
        Me.uxcmbTipoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoEnvio.FormularioLink = Nothing
        Me.uxcmbTipoEnvio.Label.AutoSize = True
        Me.uxcmbTipoEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEnvio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoEnvio.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxcmbTipoEnvio.Label.TabIndex = 0
        Me.uxcmbTipoEnvio.Label.Text = "Tipo envío"
        Me.uxcmbTipoEnvio.Location = New System.Drawing.Point(20, 222)
        Me.uxcmbTipoEnvio.MargenPanelControles = -55
        Me.uxcmbTipoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbTipoEnvio.MiembroValor = "IdTipo"
        Me.uxcmbTipoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbTipoEnvio.Name = "uxcmbTipoEnvio"
        Me.uxcmbTipoEnvio.NombreCampo = Nothing
        Me.uxcmbTipoEnvio.NombreParametro = Nothing
        Me.uxcmbTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "23"))
        Me.uxcmbTipoEnvio.ProcSelect = "up_cf_Tipos_Select"
        Me.uxcmbTipoEnvio.SeleccionarSiempre = True
        Me.uxcmbTipoEnvio.Size = New System.Drawing.Size(509, 24)
        Me.uxcmbTipoEnvio.TabIndex = 4
        Me.uxcmbTipoEnvio.UsarComboEscribe = True
        '
        'uxgrdTiposEnvio
        '
        Me.uxgrdTiposEnvio.AllowUserToAddRows = False
        Me.uxgrdTiposEnvio.AllowUserToDeleteRows = False
        Me.uxgrdTiposEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposEnvio.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdTiposEnvio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTiposEnvio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio, Me.uxColumnIdTipoEnvio, Me.uxColumnTipoEnvio})
        Me.uxgrdTiposEnvio.Location = New System.Drawing.Point(20, 247)
        Me.uxgrdTiposEnvio.Name = "uxgrdTiposEnvio"
        Me.uxgrdTiposEnvio.RowHeadersWidth = 23
        Me.uxgrdTiposEnvio.Size = New System.Drawing.Size(509, 88)
        Me.uxgrdTiposEnvio.TabIndex = 7
        '
        'uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio
        '
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio.DataPropertyName = "IdContratoformacionOrdenEnvioMaterialTipoEnvio"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio.HeaderText = "IdContratoFormacionOrdenEnvioMaterialTipoEnvio"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio.Name = "uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio"
        Me.uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio.Visible = False
        '
        'uxColumnIdTipoEnvio
        '
        Me.uxColumnIdTipoEnvio.DataPropertyName = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.HeaderText = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.Name = "uxColumnIdTipoEnvio"
        Me.uxColumnIdTipoEnvio.ReadOnly = True
        Me.uxColumnIdTipoEnvio.Visible = False
        '
        'uxColumnTipoEnvio
        '
        Me.uxColumnTipoEnvio.DataPropertyName = "TipoEnvio"
        Me.uxColumnTipoEnvio.HeaderText = "Tipo de envío"
        Me.uxColumnTipoEnvio.Name = "uxColumnTipoEnvio"
        Me.uxColumnTipoEnvio.ReadOnly = True
        '
        'uxgbxDireccionEnvio
        '
        Me.uxgbxDireccionEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtTelefono)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtNombreEnvio)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxcmbPais)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxcmbProvincia)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtCodigoPais)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtCodigoPostal)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtCodigoPoblacion)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtPoblacion)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtDireccion)
        Me.uxgbxDireccionEnvio.Location = New System.Drawing.Point(15, 70)
        Me.uxgbxDireccionEnvio.Name = "uxgbxDireccionEnvio"
        Me.uxgbxDireccionEnvio.Size = New System.Drawing.Size(975, 142)
        Me.uxgbxDireccionEnvio.TabIndex = 3
        Me.uxgbxDireccionEnvio.TabStop = False
        Me.uxgbxDireccionEnvio.Text = "Dirección de envío"
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTelefono.Formato = Nothing
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblFiltro"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Teléfono"
        Me.uxtxtTelefono.Location = New System.Drawing.Point(599, 39)
        Me.uxtxtTelefono.MargenPanelControles = -40
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MaxLength = 50
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "TelefonoEnvio"
        Me.uxtxtTelefono.NombreParametro = "@TelefonoEnvio"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(351, 24)
        Me.uxtxtTelefono.TabIndex = 8
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numero
        '
        'uxtxtNombreEnvio
        '
        Me.uxtxtNombreEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreEnvio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombreEnvio.Formato = Nothing
        Me.uxtxtNombreEnvio.Label.AutoSize = True
        Me.uxtxtNombreEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreEnvio.Label.Name = "uxlblFiltro"
        Me.uxtxtNombreEnvio.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombreEnvio.Label.TabIndex = 0
        Me.uxtxtNombreEnvio.Label.Text = "Nombre"
        Me.uxtxtNombreEnvio.Location = New System.Drawing.Point(14, 15)
        Me.uxtxtNombreEnvio.MargenPanelControles = -40
        Me.uxtxtNombreEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreEnvio.MaxLength = 50
        Me.uxtxtNombreEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreEnvio.Name = "uxtxtNombreEnvio"
        Me.uxtxtNombreEnvio.NombreCampo = "NombreEnvio"
        Me.uxtxtNombreEnvio.NombreParametro = "@NombreEnvio"
        Me.uxtxtNombreEnvio.Size = New System.Drawing.Size(936, 24)
        Me.uxtxtNombreEnvio.TabIndex = 7
        Me.uxtxtNombreEnvio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreEnvio.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbPais
        '
        Me.uxcmbPais.AnadirElementoSinAsignar = True
        Me.uxcmbPais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPais.AutoCargarDatos = True
        Me.uxcmbPais.AutoGuardar = False
        Me.uxcmbPais.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPais.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPais.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPais.FormularioLink = Nothing
        Me.uxcmbPais.Label.AutoSize = True
        Me.uxcmbPais.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPais.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPais.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPais.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPais.Label.Size = New System.Drawing.Size(29, 13)
        Me.uxcmbPais.Label.TabIndex = 0
        Me.uxcmbPais.Label.Text = "País"
        Me.uxcmbPais.Location = New System.Drawing.Point(14, 111)
        Me.uxcmbPais.MargenPanelControles = -40
        Me.uxcmbPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPais.MiembroMostrar = "Nombre"
        Me.uxcmbPais.MiembroValor = "IdPais"
        Me.uxcmbPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPais.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Lista
        Me.uxcmbPais.Name = "uxcmbPais"
        Me.uxcmbPais.NombreCampo = "PaisEnvio"
        Me.uxcmbPais.NombreParametro = "@PaisEnvio"
        Me.uxcmbPais.ProcSelect = "up_cf_Paises_Select"
        Me.uxcmbPais.Size = New System.Drawing.Size(740, 24)
        Me.uxcmbPais.TabIndex = 5
        Me.uxcmbPais.UsarComboEscribe = True
        '
        'uxcmbProvincia
        '
        Me.uxcmbProvincia.AnadirElementoSinAsignar = True
        Me.uxcmbProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbProvincia.AutoCargarDatos = True
        Me.uxcmbProvincia.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbProvincia.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbProvincia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbProvincia.FormularioLink = Nothing
        Me.uxcmbProvincia.Label.AutoSize = True
        Me.uxcmbProvincia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvincia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbProvincia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbProvincia.Label.Name = "uxlblEtiqueta"
        Me.uxcmbProvincia.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxcmbProvincia.Label.TabIndex = 0
        Me.uxcmbProvincia.Label.Text = "Provincia"
        Me.uxcmbProvincia.Location = New System.Drawing.Point(14, 87)
        Me.uxcmbProvincia.MargenPanelControles = -40
        Me.uxcmbProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbProvincia.MiembroMostrar = "Nombre"
        Me.uxcmbProvincia.MiembroValor = "IdProvincia"
        Me.uxcmbProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbProvincia.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbProvincia.Name = "uxcmbProvincia"
        Me.uxcmbProvincia.NombreCampo = "IdProvinciaEnvio"
        Me.uxcmbProvincia.NombreParametro = "@IdProvinciaEnvio"
        Me.uxcmbProvincia.ProcSelect = "up_cf_Provincias_Select"
        Me.uxcmbProvincia.Size = New System.Drawing.Size(936, 24)
        Me.uxcmbProvincia.TabIndex = 4
        Me.uxcmbProvincia.UsarComboEscribe = True
        '
        'uxtxtCodigoPais
        '
        Me.uxtxtCodigoPais.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPais.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPais.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPais.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPais.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigoPais.Formato = Nothing
        Me.uxtxtCodigoPais.Label.AutoSize = True
        Me.uxtxtCodigoPais.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPais.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPais.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPais.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPais.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtCodigoPais.Label.TabIndex = 0
        Me.uxtxtCodigoPais.Label.Text = "Cód. país"
        Me.uxtxtCodigoPais.Location = New System.Drawing.Point(769, 111)
        Me.uxtxtCodigoPais.MargenPanelControles = -40
        Me.uxtxtCodigoPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPais.MaxLength = 50
        Me.uxtxtCodigoPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPais.Name = "uxtxtCodigoPais"
        Me.uxtxtCodigoPais.NombreCampo = "CodigoPaisEnvio"
        Me.uxtxtCodigoPais.NombreParametro = "@CodigoPaisEnvio"
        Me.uxtxtCodigoPais.Size = New System.Drawing.Size(181, 24)
        Me.uxtxtCodigoPais.TabIndex = 6
        Me.uxtxtCodigoPais.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPais.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtCodigoPostal
        '
        Me.uxtxtCodigoPostal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPostal.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPostal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPostal.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPostal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigoPostal.Formato = Nothing
        Me.uxtxtCodigoPostal.Label.AutoSize = True
        Me.uxtxtCodigoPostal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPostal.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPostal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPostal.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPostal.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxtxtCodigoPostal.Label.TabIndex = 0
        Me.uxtxtCodigoPostal.Label.Text = "C. P."
        Me.uxtxtCodigoPostal.Location = New System.Drawing.Point(769, 63)
        Me.uxtxtCodigoPostal.MargenPanelControles = -40
        Me.uxtxtCodigoPostal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPostal.MaxLength = 50
        Me.uxtxtCodigoPostal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPostal.Name = "uxtxtCodigoPostal"
        Me.uxtxtCodigoPostal.NombreCampo = "CodigoPostalEnvio"
        Me.uxtxtCodigoPostal.NombreParametro = "@CodigoPostalEnvio"
        Me.uxtxtCodigoPostal.Size = New System.Drawing.Size(181, 24)
        Me.uxtxtCodigoPostal.TabIndex = 3
        Me.uxtxtCodigoPostal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPostal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtCodigoPoblacion
        '
        Me.uxtxtCodigoPoblacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPoblacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPoblacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigoPoblacion.Formato = Nothing
        Me.uxtxtCodigoPoblacion.Label.AutoSize = True
        Me.uxtxtCodigoPoblacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPoblacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPoblacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPoblacion.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPoblacion.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtCodigoPoblacion.Label.TabIndex = 0
        Me.uxtxtCodigoPoblacion.Label.Text = "Cod. población"
        Me.uxtxtCodigoPoblacion.Location = New System.Drawing.Point(599, 63)
        Me.uxtxtCodigoPoblacion.MargenPanelControles = -40
        Me.uxtxtCodigoPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPoblacion.MaxLength = 50
        Me.uxtxtCodigoPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPoblacion.Name = "uxtxtCodigoPoblacion"
        Me.uxtxtCodigoPoblacion.NombreCampo = "CodigoPoblacionEnvio"
        Me.uxtxtCodigoPoblacion.NombreParametro = "@CodigoPoblacionEnvio"
        Me.uxtxtCodigoPoblacion.Size = New System.Drawing.Size(155, 24)
        Me.uxtxtCodigoPoblacion.TabIndex = 2
        Me.uxtxtCodigoPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtPoblacion
        '
        Me.uxtxtPoblacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPoblacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPoblacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPoblacion.Formato = Nothing
        Me.uxtxtPoblacion.Label.AutoSize = True
        Me.uxtxtPoblacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPoblacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPoblacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPoblacion.Label.Name = "uxlblFiltro"
        Me.uxtxtPoblacion.Label.Size = New System.Drawing.Size(54, 13)
        Me.uxtxtPoblacion.Label.TabIndex = 0
        Me.uxtxtPoblacion.Label.Text = "Población"
        Me.uxtxtPoblacion.Location = New System.Drawing.Point(14, 63)
        Me.uxtxtPoblacion.MargenPanelControles = -40
        Me.uxtxtPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPoblacion.MaxLength = 50
        Me.uxtxtPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPoblacion.Name = "uxtxtPoblacion"
        Me.uxtxtPoblacion.NombreCampo = "PoblacionEnvio"
        Me.uxtxtPoblacion.NombreParametro = "@PoblacionEnvio"
        Me.uxtxtPoblacion.Size = New System.Drawing.Size(580, 24)
        Me.uxtxtPoblacion.TabIndex = 1
        Me.uxtxtPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtDireccion
        '
        Me.uxtxtDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDireccion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDireccion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDireccion.Formato = Nothing
        Me.uxtxtDireccion.Label.AutoSize = True
        Me.uxtxtDireccion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDireccion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDireccion.Label.Name = "uxlblFiltro"
        Me.uxtxtDireccion.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxtxtDireccion.Label.TabIndex = 0
        Me.uxtxtDireccion.Label.Text = "Dirección"
        Me.uxtxtDireccion.Location = New System.Drawing.Point(14, 39)
        Me.uxtxtDireccion.MargenPanelControles = -40
        Me.uxtxtDireccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDireccion.MaxLength = 50
        Me.uxtxtDireccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDireccion.Name = "uxtxtDireccion"
        Me.uxtxtDireccion.NombreCampo = "DireccionEnvio"
        Me.uxtxtDireccion.NombreParametro = "@DireccionEnvio"
        Me.uxtxtDireccion.Size = New System.Drawing.Size(580, 24)
        Me.uxtxtDireccion.TabIndex = 0
        Me.uxtxtDireccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDireccion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxfndContratoFormacion
        '
        Me.uxfndContratoFormacion.AnchoListBox = 0
        Me.uxfndContratoFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndContratoFormacion.AutoCargarDatos = True
        Me.uxfndContratoFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContratoFormacion.Buscador = True
        Me.uxfndContratoFormacion.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CargarPrimeraVez
        Me.uxfndContratoFormacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndContratoFormacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndContratoFormacion.ControlEnlazado = Nothing
        Me.uxfndContratoFormacion.DataTable = Nothing
        Me.uxfndContratoFormacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndContratoFormacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndContratoFormacion.Habilitado = True
        Me.uxfndContratoFormacion.IgnorarAcentos = False
        Me.uxfndContratoFormacion.Label.AutoSize = True
        Me.uxfndContratoFormacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContratoFormacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndContratoFormacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndContratoFormacion.Label.Name = "uxlblFiltro"
        Me.uxfndContratoFormacion.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxfndContratoFormacion.Label.TabIndex = 0
        Me.uxfndContratoFormacion.Label.Text = "Contrato"
        Me.uxfndContratoFormacion.Location = New System.Drawing.Point(15, 17)
        Me.uxfndContratoFormacion.MargenPanelControles = -20
        Me.uxfndContratoFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndContratoFormacion.MiembroFiltrar = Nothing
        Me.uxfndContratoFormacion.MiembroMostrar = "DenominacionContratoFormacion"
        Me.uxfndContratoFormacion.MiembroValor = "IdContratoFormacion"
        Me.uxfndContratoFormacion.MiembroValorSecundario = Nothing
        Me.uxfndContratoFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndContratoFormacion.Name = "uxfndContratoFormacion"
        Me.uxfndContratoFormacion.NombreCampo = "IdContratoFormacion"
        Me.uxfndContratoFormacion.NombreCampoMostrar = "DenominacionContratoFormacion"
        Me.uxfndContratoFormacion.NombreParametro = "@IdContratoFormacion"
        Me.uxfndContratoFormacion.NombreParametroFiltrado = "@DenominacionContratoFormacion"
        Me.uxfndContratoFormacion.ProcSelect = "up_cf_ContratosFormacion_Select_Corto"
        Me.uxfndContratoFormacion.Size = New System.Drawing.Size(759, 24)
        Me.uxfndContratoFormacion.TabIndex = 0
        Me.uxfndContratoFormacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndContratoFormacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbTipoDireccionEnvio
        '
        Me.uxcmbTipoDireccionEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbTipoDireccionEnvio.AutoCargarDatos = True
        Me.uxcmbTipoDireccionEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDireccionEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoDireccionEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoDireccionEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoDireccionEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoDireccionEnvio.FormularioLink = Nothing
        Me.uxcmbTipoDireccionEnvio.Label.AutoSize = True
        Me.uxcmbTipoDireccionEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDireccionEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoDireccionEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoDireccionEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoDireccionEnvio.Label.Size = New System.Drawing.Size(94, 13)
        Me.uxcmbTipoDireccionEnvio.Label.TabIndex = 0
        Me.uxcmbTipoDireccionEnvio.Label.Text = "Tipo direcc. envío"
        Me.uxcmbTipoDireccionEnvio.Location = New System.Drawing.Point(15, 44)
        Me.uxcmbTipoDireccionEnvio.MargenPanelControles = -20
        Me.uxcmbTipoDireccionEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoDireccionEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbTipoDireccionEnvio.MiembroValor = "IdTipo"
        Me.uxcmbTipoDireccionEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoDireccionEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbTipoDireccionEnvio.Name = "uxcmbTipoDireccionEnvio"
        Me.uxcmbTipoDireccionEnvio.NombreCampo = "IdTipoDireccionEnvio"
        Me.uxcmbTipoDireccionEnvio.NombreParametro = "@IdTipoDireccionEnvio"
        Me.uxcmbTipoDireccionEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "31"))
        Me.uxcmbTipoDireccionEnvio.ProcSelect = "up_cf_Tipos_Select"
        Me.uxcmbTipoDireccionEnvio.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbTipoDireccionEnvio.TabIndex = 2
        '
        'uxpckFechaEnvio
        '
        Me.uxpckFechaEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaEnvio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.DiaActualServidor
        Me.uxpckFechaEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaEnvio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaEnvio.Label.AutoSize = True
        Me.uxpckFechaEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaEnvio.Label.Size = New System.Drawing.Size(92, 13)
        Me.uxpckFechaEnvio.Label.TabIndex = 0
        Me.uxpckFechaEnvio.Label.Text = "F. orden de envío"
        Me.uxpckFechaEnvio.Location = New System.Drawing.Point(801, 17)
        Me.uxpckFechaEnvio.MargenPanelControles = -20
        Me.uxpckFechaEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaEnvio.Name = "uxpckFechaEnvio"
        Me.uxpckFechaEnvio.NombreCampo = "FechaOrdenEnvio"
        Me.uxpckFechaEnvio.NombreParametro = "@FechaOrdenEnvio"
        Me.uxpckFechaEnvio.ShowCheckBox = False
        Me.uxpckFechaEnvio.Size = New System.Drawing.Size(171, 24)
        Me.uxpckFechaEnvio.TabIndex = 1
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Alto
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(583, 222)
        Me.uxtxtObservaciones.MargenPanelControles = -50
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(403, 113)
        Me.uxtxtObservaciones.TabIndex = 8
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'OrdenEnvioMaterialesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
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
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "OrdenEnvioMaterialesModiForm"
        Me.NombreId = "@IdContratoFormacionOrdenEnvioMaterial"
        Me.NombreIdRegistro = "IdContratoFormacionOrdenEnvioMaterial"
        Me.ProcDelete = "up_cf_ContratosFormacionOrdenEnvioMateriales_Delete"
        Me.ProcInsert = "up_cf_ContratosFormacionOrdenEnvioMateriales_Insert"
        Me.ProcSelect = "up_cf_ContratosFormacionOrdenEnvioMateriales_Select"
        Me.ProcUpdate = "up_cf_ContratosFormacionOrdenEnvioMateriales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "OrdenFabricacion16"
        Me.Text = "Añadir / modificar orden de envío de material"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        ToolTipRow3.Control = Me.uxbtnAñadirManual
        ToolTipRow3.Texto = "Añadir material"
        ToolTipRow4.Control = Me.uxbtnAñadirTipoEnvio
        ToolTipRow4.Texto = "Añadir tipo de envío"
        ToolTipRow5.Control = Me.uxbtnEliminarTipoEnvio
        ToolTipRow5.Texto = "Eliminar tipo de envío"
        ToolTipRow6.Control = Me.uxbtnEliminarManual
        ToolTipRow6.Texto = "Eliminar material"
        ToolTipRow7.Control = Me.uxbtnModificarManual
        ToolTipRow7.Texto = "Maodificar material"
        ToolTipRow8.Control = Me.uxbtnAñadirAutomaticamente
        ToolTipRow8.Texto = "Añadir automaticamente los materiales según los tipos de envío, borrando los exis" & _
            "tentes"
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        Me.ToolTipColeccion.Add(ToolTipRow6)
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.ToolTipColeccion.Add(ToolTipRow8)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxMateriales.ResumeLayout(False)
        CType(Me.uxgrdManuales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatosEnvio.ResumeLayout(False)
        CType(Me.uxgrdMateriales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdTiposEnvio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDireccionEnvio.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
