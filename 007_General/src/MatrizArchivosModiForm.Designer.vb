Partial Class MatrizArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante = New System.Windows.Forms.CheckBox()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo()
        Me.uxfndPropietario = New Recursos.LabelBuscar()
        Me.uxcmbTipoPropietarioIntegrantes = New Recursos.LabelCombo()
        Me.uxchkActivarAviso = New System.Windows.Forms.CheckBox()
        Me.uxgbxTiposArchivo = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipoArchivo = New Recursos.LabelCombo()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxcmbPublicar = New Recursos.LabelCombo()
        Me.uxtxtObservacionesWeb = New Recursos.LabelText()
        Me.uxcmbTipoArchivoEnMatriz = New Recursos.LabelCombo()
        Me.uxbtnAnadirTipoArchivo = New System.Windows.Forms.Button()
        Me.uxbtnModificarTipoArchivo = New System.Windows.Forms.Button()
        Me.uxbtnEliminarTipoArchivo = New System.Windows.Forms.Button()
        Me.uxgrdTiposArchivos = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdMatrizArchivoTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcionArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPublicar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPublicarTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnObservacionesWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoArchivoEnMatriz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoArchivoEnMatriz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxTiposArchivoEnMatriz = New System.Windows.Forms.GroupBox()
        Me.uxtxtTipoArchivoEnMatriz = New Recursos.LabelText()
        Me.uxbtnAñadirTipoArchivoEnMatriz = New System.Windows.Forms.Button()
        Me.uxbtnBorrarTipoArchivoEnMatriz = New System.Windows.Forms.Button()
        Me.uxgrdTiposArchivoEnMatriz = New System.Windows.Forms.DataGridView()
        Me.uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoArchivoEnMatriz_Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoArchivoEnMatriz_IdMatrizArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxgbxMatricesRelacionadas = New System.Windows.Forms.GroupBox()
        Me.uxcmbMatrizRelacionada = New Recursos.LabelCombo()
        Me.uxbtnAñadirMatrizRelacionada = New System.Windows.Forms.Button()
        Me.uxbtnBorrarMatrizRelacionada = New System.Windows.Forms.Button()
        Me.uxgrdMatricesRelacionadas = New System.Windows.Forms.DataGridView()
        Me.uxColumnRelacionadas_IdMatrizArchivoRelacionadas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRelacionadas_MatrizArchivoDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRelacionadas_IdMatrizArchivoDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxgbxTiposIntegrantes = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.uxtxtNombreTipo = New Recursos.LabelText()
        Me.uxbtnAñadirTipo = New System.Windows.Forms.Button()
        Me.uxbtnEliminarTipo = New System.Windows.Forms.Button()
        Me.uxgrdTipos = New System.Windows.Forms.DataGridView()
        Me.uxColumnTiposIdMatrizArchivoTipoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTiposNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTiposIdMatrizArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxbtnAsociarTipoArchivo = New System.Windows.Forms.Button()
        Me.uxbtnDesasociarTipoArchivo = New System.Windows.Forms.Button()
        Me.uxgrdTiposArchivoPorTipo = New System.Windows.Forms.DataGridView()
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNoRequeridosTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxchkActivo = New System.Windows.Forms.CheckBox()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxTiposArchivo.SuspendLayout()
        CType(Me.uxgrdTiposArchivos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxTiposArchivoEnMatriz.SuspendLayout()
        CType(Me.uxgrdTiposArchivoEnMatriz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxMatricesRelacionadas.SuspendLayout()
        CType(Me.uxgrdMatricesRelacionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxTiposIntegrantes.SuspendLayout()
        CType(Me.uxgrdTipos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdTiposArchivoPorTipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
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
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxchkActivo)
        Me.uxgbx.Controls.Add(Me.uxchkActivarAvisoCrearUsuarioWebIntegrante)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbx.Controls.Add(Me.uxfndPropietario)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietarioIntegrantes)
        Me.uxgbx.Controls.Add(Me.uxchkActivarAviso)
        Me.uxgbx.Controls.Add(Me.uxgbxTiposArchivo)
        Me.uxgbx.Controls.Add(Me.uxgbxTiposArchivoEnMatriz)
        Me.uxgbx.Controls.Add(Me.uxgbxMatricesRelacionadas)
        Me.uxgbx.Controls.Add(Me.uxgbxTiposIntegrantes)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 704)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la matriz de archivos"
        '
        'uxchkActivarAvisoCrearUsuarioWebIntegrante
        '
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante.AutoSize = True
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante.Location = New System.Drawing.Point(582, 72)
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante.Name = "uxchkActivarAvisoCrearUsuarioWebIntegrante"
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante.Size = New System.Drawing.Size(185, 17)
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante.TabIndex = 9
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante.Text = "Activar usuario web área privada"
        Me.uxchkActivarAvisoCrearUsuarioWebIntegrante.UseVisualStyleBackColor = True
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(8, 17)
        Me.uxtxtNombre.MargenPanelControles = -30
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(906, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Enabled = False
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbTipoPropietario.FormularioLink = Nothing
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Tipo de menú"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(8, 41)
        Me.uxcmbTipoPropietario.MargenPanelControles = -30
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NombreDescripcion
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario.ProcSelect = "up_TiposPropietarios_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(439, 24)
        Me.uxcmbTipoPropietario.TabIndex = 1
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
        '
        'uxfndPropietario
        '
        Me.uxfndPropietario.AnchoListBox = 0
        Me.uxfndPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario.AutoCargarDatos = True
        Me.uxfndPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Buscador = True
        Me.uxfndPropietario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.SegundoPlano
        Me.uxfndPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario.ControlEnlazado = Nothing
        Me.uxfndPropietario.DataTable = Nothing
        Me.uxfndPropietario.Enabled = False
        Me.uxfndPropietario.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxfndPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxfndPropietario.Habilitado = True
        Me.uxfndPropietario.IgnorarAcentos = False
        Me.uxfndPropietario.Label.AutoSize = True
        Me.uxfndPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxfndPropietario.Label.TabIndex = 0
        Me.uxfndPropietario.Label.Text = "Registro"
        Me.uxfndPropietario.Location = New System.Drawing.Point(466, 41)
        Me.uxfndPropietario.MargenPanelControles = -50
        Me.uxfndPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario.MiembroFiltrar = Nothing
        Me.uxfndPropietario.MiembroMostrar = "Nombre"
        Me.uxfndPropietario.MiembroValor = "Id"
        Me.uxfndPropietario.MiembroValorSecundario = Nothing
        Me.uxfndPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario.Name = "uxfndPropietario"
        Me.uxfndPropietario.NombreCampo = "IdPropietario"
        Me.uxfndPropietario.NombreCampoMostrar = "NombrePropietario"
        Me.uxfndPropietario.NombreParametro = "@IdPropietario"
        Me.uxfndPropietario.NombreParametroFiltrado = ""
        Me.uxfndPropietario.ProcSelect = ""
        Me.uxfndPropietario.Size = New System.Drawing.Size(513, 24)
        Me.uxfndPropietario.TabIndex = 2
        Me.uxfndPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbTipoPropietarioIntegrantes
        '
        Me.uxcmbTipoPropietarioIntegrantes.AnadirElementoSinAsignar = True
        Me.uxcmbTipoPropietarioIntegrantes.AutoCargarDatos = True
        Me.uxcmbTipoPropietarioIntegrantes.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietarioIntegrantes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietarioIntegrantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietarioIntegrantes.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxcmbTipoPropietarioIntegrantes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbTipoPropietarioIntegrantes.FormularioLink = Nothing
        Me.uxcmbTipoPropietarioIntegrantes.Label.AutoSize = True
        Me.uxcmbTipoPropietarioIntegrantes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietarioIntegrantes.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietarioIntegrantes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietarioIntegrantes.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietarioIntegrantes.Label.Size = New System.Drawing.Size(127, 13)
        Me.uxcmbTipoPropietarioIntegrantes.Label.TabIndex = 0
        Me.uxcmbTipoPropietarioIntegrantes.Label.Text = "Tipo de menú integrantes"
        Me.uxcmbTipoPropietarioIntegrantes.Location = New System.Drawing.Point(8, 65)
        Me.uxcmbTipoPropietarioIntegrantes.MargenPanelControles = 15
        Me.uxcmbTipoPropietarioIntegrantes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietarioIntegrantes.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietarioIntegrantes.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietarioIntegrantes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietarioIntegrantes.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NombreDescripcion
        Me.uxcmbTipoPropietarioIntegrantes.Name = "uxcmbTipoPropietarioIntegrantes"
        Me.uxcmbTipoPropietarioIntegrantes.NombreCampo = "IdTipoPropietarioIntegrante"
        Me.uxcmbTipoPropietarioIntegrantes.NombreParametro = "@IdTipoPropietarioIntegrante"
        Me.uxcmbTipoPropietarioIntegrantes.ProcSelect = "up_TiposPropietarios_Select"
        Me.uxcmbTipoPropietarioIntegrantes.SeleccionarSiempre = True
        Me.uxcmbTipoPropietarioIntegrantes.Size = New System.Drawing.Size(439, 24)
        Me.uxcmbTipoPropietarioIntegrantes.TabIndex = 3
        Me.uxcmbTipoPropietarioIntegrantes.UsarComboEscribe = True
        '
        'uxchkActivarAviso
        '
        Me.uxchkActivarAviso.AutoSize = True
        Me.uxchkActivarAviso.Location = New System.Drawing.Point(466, 72)
        Me.uxchkActivarAviso.Name = "uxchkActivarAviso"
        Me.uxchkActivarAviso.Size = New System.Drawing.Size(93, 17)
        Me.uxchkActivarAviso.TabIndex = 4
        Me.uxchkActivarAviso.Text = "Activar avisos"
        Me.uxchkActivarAviso.UseVisualStyleBackColor = True
        '
        'uxgbxTiposArchivo
        '
        Me.uxgbxTiposArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxcmbTipoArchivo)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxcmbPublicar)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxtxtObservacionesWeb)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxcmbTipoArchivoEnMatriz)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxbtnAnadirTipoArchivo)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxbtnModificarTipoArchivo)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxbtnEliminarTipoArchivo)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxgrdTiposArchivos)
        Me.uxgbxTiposArchivo.Location = New System.Drawing.Point(5, 92)
        Me.uxgbxTiposArchivo.Name = "uxgbxTiposArchivo"
        Me.uxgbxTiposArchivo.Size = New System.Drawing.Size(996, 276)
        Me.uxgbxTiposArchivo.TabIndex = 5
        Me.uxgbxTiposArchivo.TabStop = False
        Me.uxgbxTiposArchivo.Text = "Tipos de archivos"
        '
        'uxcmbTipoArchivo
        '
        Me.uxcmbTipoArchivo.AnadirElementoSinAsignar = True
        Me.uxcmbTipoArchivo.AutoCargarDatos = True
        Me.uxcmbTipoArchivo.AutoCubrir = False
        Me.uxcmbTipoArchivo.AutoGuardar = False
        Me.uxcmbTipoArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoArchivo.Estilo = Recursos.LabelBase.EstiloControl.ComboBox
        Me.uxcmbTipoArchivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbTipoArchivo.FormularioLink = Nothing
        Me.uxcmbTipoArchivo.Label.AutoSize = True
        Me.uxcmbTipoArchivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoArchivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoArchivo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoArchivo.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbTipoArchivo.Label.TabIndex = 0
        Me.uxcmbTipoArchivo.Label.Text = "Tipo de archivo"
        Me.uxcmbTipoArchivo.Location = New System.Drawing.Point(6, 17)
        Me.uxcmbTipoArchivo.MargenPanelControles = -30
        Me.uxcmbTipoArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoArchivo.MiembroMostrar = "Nombre"
        Me.uxcmbTipoArchivo.MiembroValor = "IdArchivoTipo"
        Me.uxcmbTipoArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoArchivo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NombreDescripcion
        Me.uxcmbTipoArchivo.Name = "uxcmbTipoArchivo"
        Me.uxcmbTipoArchivo.NombreCampo = "IdArchivoTipo"
        Me.uxcmbTipoArchivo.NombreParametro = "@IdArchivoTipo"
        Me.uxcmbTipoArchivo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdIdentidadConAcceso", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoArchivo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoArchivo.ProcSelect = "up_ArchivosTipos_Select"
        Me.uxcmbTipoArchivo.Size = New System.Drawing.Size(150, 40)
        Me.uxcmbTipoArchivo.TabIndex = 0
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.AutoCubrir = False
        Me.uxtxtDescripcion.AutoGuardar = False
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.ComboBox
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(174, 17)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(249, 40)
        Me.uxtxtDescripcion.TabIndex = 1
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbPublicar
        '
        Me.uxcmbPublicar.AutoCubrir = False
        Me.uxcmbPublicar.AutoGuardar = False
        Me.uxcmbPublicar.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPublicar.CargarConSiNo = True
        Me.uxcmbPublicar.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPublicar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPublicar.Estilo = Recursos.LabelBase.EstiloControl.ComboBox
        Me.uxcmbPublicar.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbPublicar.FormularioLink = Nothing
        Me.uxcmbPublicar.Label.AutoSize = True
        Me.uxcmbPublicar.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPublicar.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPublicar.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPublicar.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPublicar.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxcmbPublicar.Label.TabIndex = 0
        Me.uxcmbPublicar.Label.Text = "Publicar"
        Me.uxcmbPublicar.Location = New System.Drawing.Point(429, 17)
        Me.uxcmbPublicar.MargenPanelControles = -30
        Me.uxcmbPublicar.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPublicar.MiembroMostrar = ""
        Me.uxcmbPublicar.MiembroValor = ""
        Me.uxcmbPublicar.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPublicar.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NombreDescripcion
        Me.uxcmbPublicar.Name = "uxcmbPublicar"
        Me.uxcmbPublicar.NombreCampo = ""
        Me.uxcmbPublicar.NombreParametro = ""
        Me.uxcmbPublicar.ProcSelect = ""
        Me.uxcmbPublicar.Size = New System.Drawing.Size(53, 40)
        Me.uxcmbPublicar.TabIndex = 7
        '
        'uxtxtObservacionesWeb
        '
        Me.uxtxtObservacionesWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesWeb.AutoCubrir = False
        Me.uxtxtObservacionesWeb.AutoGuardar = False
        Me.uxtxtObservacionesWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservacionesWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservacionesWeb.Estilo = Recursos.LabelBase.EstiloControl.ComboBox
        Me.uxtxtObservacionesWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtObservacionesWeb.Formato = Nothing
        Me.uxtxtObservacionesWeb.Label.AutoSize = True
        Me.uxtxtObservacionesWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesWeb.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservacionesWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservacionesWeb.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservacionesWeb.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxtxtObservacionesWeb.Label.TabIndex = 0
        Me.uxtxtObservacionesWeb.Label.Text = "Observaciones Web"
        Me.uxtxtObservacionesWeb.Location = New System.Drawing.Point(487, 17)
        Me.uxtxtObservacionesWeb.MargenPanelControles = -50
        Me.uxtxtObservacionesWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservacionesWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservacionesWeb.Name = "uxtxtObservacionesWeb"
        Me.uxtxtObservacionesWeb.NombreCampo = ""
        Me.uxtxtObservacionesWeb.NombreParametro = ""
        Me.uxtxtObservacionesWeb.Size = New System.Drawing.Size(301, 40)
        Me.uxtxtObservacionesWeb.TabIndex = 5
        Me.uxtxtObservacionesWeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservacionesWeb.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbTipoArchivoEnMatriz
        '
        Me.uxcmbTipoArchivoEnMatriz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoArchivoEnMatriz.AutoCubrir = False
        Me.uxcmbTipoArchivoEnMatriz.AutoGuardar = False
        Me.uxcmbTipoArchivoEnMatriz.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivoEnMatriz.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoArchivoEnMatriz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoArchivoEnMatriz.Estilo = Recursos.LabelBase.EstiloControl.ComboBox
        Me.uxcmbTipoArchivoEnMatriz.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbTipoArchivoEnMatriz.FormularioLink = Nothing
        Me.uxcmbTipoArchivoEnMatriz.Label.AutoSize = True
        Me.uxcmbTipoArchivoEnMatriz.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivoEnMatriz.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoArchivoEnMatriz.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoArchivoEnMatriz.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoArchivoEnMatriz.Label.Size = New System.Drawing.Size(115, 13)
        Me.uxcmbTipoArchivoEnMatriz.Label.TabIndex = 0
        Me.uxcmbTipoArchivoEnMatriz.Label.Text = "Tipo de arch. en matriz"
        Me.uxcmbTipoArchivoEnMatriz.Location = New System.Drawing.Point(793, 17)
        Me.uxcmbTipoArchivoEnMatriz.MargenPanelControles = -30
        Me.uxcmbTipoArchivoEnMatriz.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoArchivoEnMatriz.MiembroMostrar = ""
        Me.uxcmbTipoArchivoEnMatriz.MiembroValor = ""
        Me.uxcmbTipoArchivoEnMatriz.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoArchivoEnMatriz.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NombreDescripcion
        Me.uxcmbTipoArchivoEnMatriz.Name = "uxcmbTipoArchivoEnMatriz"
        Me.uxcmbTipoArchivoEnMatriz.NombreCampo = ""
        Me.uxcmbTipoArchivoEnMatriz.NombreParametro = ""
        Me.uxcmbTipoArchivoEnMatriz.ProcSelect = ""
        Me.uxcmbTipoArchivoEnMatriz.Size = New System.Drawing.Size(116, 40)
        Me.uxcmbTipoArchivoEnMatriz.TabIndex = 6
        '
        'uxbtnAnadirTipoArchivo
        '
        Me.uxbtnAnadirTipoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAnadirTipoArchivo.Location = New System.Drawing.Point(919, 33)
        Me.uxbtnAnadirTipoArchivo.Name = "uxbtnAnadirTipoArchivo"
        Me.uxbtnAnadirTipoArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAnadirTipoArchivo.TabIndex = 2
        Me.uxbtnAnadirTipoArchivo.Tag = "Anadir16"
        Me.uxbtnAnadirTipoArchivo.UseVisualStyleBackColor = True
        '
        'uxbtnModificarTipoArchivo
        '
        Me.uxbtnModificarTipoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarTipoArchivo.Location = New System.Drawing.Point(943, 33)
        Me.uxbtnModificarTipoArchivo.Name = "uxbtnModificarTipoArchivo"
        Me.uxbtnModificarTipoArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnModificarTipoArchivo.TabIndex = 8
        Me.uxbtnModificarTipoArchivo.Tag = "Modificar16"
        Me.uxbtnModificarTipoArchivo.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarTipoArchivo
        '
        Me.uxbtnEliminarTipoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarTipoArchivo.Location = New System.Drawing.Point(967, 33)
        Me.uxbtnEliminarTipoArchivo.Name = "uxbtnEliminarTipoArchivo"
        Me.uxbtnEliminarTipoArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarTipoArchivo.TabIndex = 3
        Me.uxbtnEliminarTipoArchivo.Tag = "CheckNo16"
        Me.uxbtnEliminarTipoArchivo.UseVisualStyleBackColor = True
        '
        'uxgrdTiposArchivos
        '
        Me.uxgrdTiposArchivos.AllowUserToAddRows = False
        Me.uxgrdTiposArchivos.AllowUserToDeleteRows = False
        Me.uxgrdTiposArchivos.AllowUserToResizeRows = False
        Me.uxgrdTiposArchivos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposArchivos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdTiposArchivos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdTiposArchivos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMatrizArchivoTipoArchivo, Me.uxColumnIdTipoArchivo, Me.uxColumnTipoArchivo, Me.uxColumnDescripcionArchivo, Me.uxColumnDescripcion, Me.uxColumnPublicar, Me.uxColumnPublicarTexto, Me.uxColumnObservacionesWeb, Me.uxColumnIdTipoArchivoEnMatriz, Me.uxColumnTipoArchivoEnMatriz})
        Me.uxgrdTiposArchivos.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdTiposArchivos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdTiposArchivos.Location = New System.Drawing.Point(3, 60)
        Me.uxgrdTiposArchivos.Name = "uxgrdTiposArchivos"
        Me.uxgrdTiposArchivos.ReadOnly = True
        Me.uxgrdTiposArchivos.RowHeadersWidth = 10
        Me.uxgrdTiposArchivos.Size = New System.Drawing.Size(987, 210)
        Me.uxgrdTiposArchivos.TabIndex = 4
        '
        'uxColumnIdMatrizArchivoTipoArchivo
        '
        Me.uxColumnIdMatrizArchivoTipoArchivo.DataPropertyName = "IdMatrizArchivoTipoArchivo"
        Me.uxColumnIdMatrizArchivoTipoArchivo.HeaderText = "IdMatrizArchivoTipoArchivo"
        Me.uxColumnIdMatrizArchivoTipoArchivo.Name = "uxColumnIdMatrizArchivoTipoArchivo"
        Me.uxColumnIdMatrizArchivoTipoArchivo.ReadOnly = True
        Me.uxColumnIdMatrizArchivoTipoArchivo.Visible = False
        '
        'uxColumnIdTipoArchivo
        '
        Me.uxColumnIdTipoArchivo.DataPropertyName = "IdTipoArchivo"
        Me.uxColumnIdTipoArchivo.HeaderText = "IdTipoArchivo"
        Me.uxColumnIdTipoArchivo.Name = "uxColumnIdTipoArchivo"
        Me.uxColumnIdTipoArchivo.ReadOnly = True
        Me.uxColumnIdTipoArchivo.Visible = False
        '
        'uxColumnTipoArchivo
        '
        Me.uxColumnTipoArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoArchivo.DataPropertyName = "TipoArchivo"
        Me.uxColumnTipoArchivo.HeaderText = "Tipo arc."
        Me.uxColumnTipoArchivo.Name = "uxColumnTipoArchivo"
        Me.uxColumnTipoArchivo.ReadOnly = True
        Me.uxColumnTipoArchivo.Width = 220
        '
        'uxColumnDescripcionArchivo
        '
        Me.uxColumnDescripcionArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcionArchivo.DataPropertyName = "DescripcionTipoArchivo"
        Me.uxColumnDescripcionArchivo.HeaderText = "Desc. arc."
        Me.uxColumnDescripcionArchivo.Name = "uxColumnDescripcionArchivo"
        Me.uxColumnDescripcionArchivo.ReadOnly = True
        Me.uxColumnDescripcionArchivo.Width = 200
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 200
        '
        'uxColumnPublicar
        '
        Me.uxColumnPublicar.DataPropertyName = "Publicar"
        Me.uxColumnPublicar.HeaderText = "Publicar"
        Me.uxColumnPublicar.Name = "uxColumnPublicar"
        Me.uxColumnPublicar.ReadOnly = True
        Me.uxColumnPublicar.Visible = False
        '
        'uxColumnPublicarTexto
        '
        Me.uxColumnPublicarTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPublicarTexto.DataPropertyName = "PublicarTexto"
        Me.uxColumnPublicarTexto.HeaderText = "Publicar"
        Me.uxColumnPublicarTexto.Name = "uxColumnPublicarTexto"
        Me.uxColumnPublicarTexto.ReadOnly = True
        Me.uxColumnPublicarTexto.Width = 50
        '
        'uxColumnObservacionesWeb
        '
        Me.uxColumnObservacionesWeb.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnObservacionesWeb.DataPropertyName = "ObservacionesWeb"
        Me.uxColumnObservacionesWeb.HeaderText = "Observ. Web"
        Me.uxColumnObservacionesWeb.Name = "uxColumnObservacionesWeb"
        Me.uxColumnObservacionesWeb.ReadOnly = True
        Me.uxColumnObservacionesWeb.Width = 200
        '
        'uxColumnIdTipoArchivoEnMatriz
        '
        Me.uxColumnIdTipoArchivoEnMatriz.DataPropertyName = "IdTipoArchivoEnMatriz"
        Me.uxColumnIdTipoArchivoEnMatriz.HeaderText = "IdTipoArchivoEnMatriz"
        Me.uxColumnIdTipoArchivoEnMatriz.Name = "uxColumnIdTipoArchivoEnMatriz"
        Me.uxColumnIdTipoArchivoEnMatriz.ReadOnly = True
        Me.uxColumnIdTipoArchivoEnMatriz.Visible = False
        '
        'uxColumnTipoArchivoEnMatriz
        '
        Me.uxColumnTipoArchivoEnMatriz.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoArchivoEnMatriz.DataPropertyName = "TipoArchivoEnMatriz"
        Me.uxColumnTipoArchivoEnMatriz.HeaderText = "Tipo arch. en matriz"
        Me.uxColumnTipoArchivoEnMatriz.Name = "uxColumnTipoArchivoEnMatriz"
        Me.uxColumnTipoArchivoEnMatriz.ReadOnly = True
        Me.uxColumnTipoArchivoEnMatriz.Width = 120
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxTiposArchivoEnMatriz
        '
        Me.uxgbxTiposArchivoEnMatriz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTiposArchivoEnMatriz.Controls.Add(Me.uxtxtTipoArchivoEnMatriz)
        Me.uxgbxTiposArchivoEnMatriz.Controls.Add(Me.uxbtnAñadirTipoArchivoEnMatriz)
        Me.uxgbxTiposArchivoEnMatriz.Controls.Add(Me.uxbtnBorrarTipoArchivoEnMatriz)
        Me.uxgbxTiposArchivoEnMatriz.Controls.Add(Me.uxgrdTiposArchivoEnMatriz)
        Me.uxgbxTiposArchivoEnMatriz.Location = New System.Drawing.Point(5, 374)
        Me.uxgbxTiposArchivoEnMatriz.Name = "uxgbxTiposArchivoEnMatriz"
        Me.uxgbxTiposArchivoEnMatriz.Size = New System.Drawing.Size(491, 134)
        Me.uxgbxTiposArchivoEnMatriz.TabIndex = 6
        Me.uxgbxTiposArchivoEnMatriz.TabStop = False
        Me.uxgbxTiposArchivoEnMatriz.Text = "Tipos de archivos en matriz"
        '
        'uxtxtTipoArchivoEnMatriz
        '
        Me.uxtxtTipoArchivoEnMatriz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTipoArchivoEnMatriz.AutoCubrir = False
        Me.uxtxtTipoArchivoEnMatriz.AutoGuardar = False
        Me.uxtxtTipoArchivoEnMatriz.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTipoArchivoEnMatriz.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTipoArchivoEnMatriz.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTipoArchivoEnMatriz.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtTipoArchivoEnMatriz.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtTipoArchivoEnMatriz.Formato = Nothing
        Me.uxtxtTipoArchivoEnMatriz.Label.AutoSize = True
        Me.uxtxtTipoArchivoEnMatriz.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTipoArchivoEnMatriz.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTipoArchivoEnMatriz.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTipoArchivoEnMatriz.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTipoArchivoEnMatriz.Label.Size = New System.Drawing.Size(111, 13)
        Me.uxtxtTipoArchivoEnMatriz.Label.TabIndex = 0
        Me.uxtxtTipoArchivoEnMatriz.Label.Text = "Tipo archivo en matriz"
        Me.uxtxtTipoArchivoEnMatriz.Location = New System.Drawing.Point(6, 14)
        Me.uxtxtTipoArchivoEnMatriz.MargenPanelControles = 0
        Me.uxtxtTipoArchivoEnMatriz.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTipoArchivoEnMatriz.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTipoArchivoEnMatriz.Name = "uxtxtTipoArchivoEnMatriz"
        Me.uxtxtTipoArchivoEnMatriz.NombreCampo = ""
        Me.uxtxtTipoArchivoEnMatriz.NombreParametro = ""
        Me.uxtxtTipoArchivoEnMatriz.Size = New System.Drawing.Size(412, 24)
        Me.uxtxtTipoArchivoEnMatriz.TabIndex = 0
        Me.uxtxtTipoArchivoEnMatriz.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTipoArchivoEnMatriz.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxbtnAñadirTipoArchivoEnMatriz
        '
        Me.uxbtnAñadirTipoArchivoEnMatriz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirTipoArchivoEnMatriz.Location = New System.Drawing.Point(435, 15)
        Me.uxbtnAñadirTipoArchivoEnMatriz.Name = "uxbtnAñadirTipoArchivoEnMatriz"
        Me.uxbtnAñadirTipoArchivoEnMatriz.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirTipoArchivoEnMatriz.TabIndex = 1
        Me.uxbtnAñadirTipoArchivoEnMatriz.Tag = "Anadir16"
        Me.uxbtnAñadirTipoArchivoEnMatriz.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarTipoArchivoEnMatriz
        '
        Me.uxbtnBorrarTipoArchivoEnMatriz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarTipoArchivoEnMatriz.Location = New System.Drawing.Point(461, 15)
        Me.uxbtnBorrarTipoArchivoEnMatriz.Name = "uxbtnBorrarTipoArchivoEnMatriz"
        Me.uxbtnBorrarTipoArchivoEnMatriz.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnBorrarTipoArchivoEnMatriz.TabIndex = 2
        Me.uxbtnBorrarTipoArchivoEnMatriz.Tag = "CheckNo16"
        Me.uxbtnBorrarTipoArchivoEnMatriz.UseVisualStyleBackColor = True
        '
        'uxgrdTiposArchivoEnMatriz
        '
        Me.uxgrdTiposArchivoEnMatriz.AllowUserToAddRows = False
        Me.uxgrdTiposArchivoEnMatriz.AllowUserToDeleteRows = False
        Me.uxgrdTiposArchivoEnMatriz.AllowUserToResizeRows = False
        Me.uxgrdTiposArchivoEnMatriz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposArchivoEnMatriz.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdTiposArchivoEnMatriz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdTiposArchivoEnMatriz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz, Me.uxColumnTipoArchivoEnMatriz_Nombre, Me.uxColumnTipoArchivoEnMatriz_IdMatrizArchivo})
        Me.uxgrdTiposArchivoEnMatriz.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdTiposArchivoEnMatriz.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdTiposArchivoEnMatriz.Location = New System.Drawing.Point(6, 40)
        Me.uxgrdTiposArchivoEnMatriz.Name = "uxgrdTiposArchivoEnMatriz"
        Me.uxgrdTiposArchivoEnMatriz.ReadOnly = True
        Me.uxgrdTiposArchivoEnMatriz.RowHeadersWidth = 10
        Me.uxgrdTiposArchivoEnMatriz.Size = New System.Drawing.Size(479, 90)
        Me.uxgrdTiposArchivoEnMatriz.TabIndex = 3
        '
        'uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz
        '
        Me.uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz.DataPropertyName = "IdTipoArchivoEnMatriz"
        Me.uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz.HeaderText = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz.Name = "uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz"
        Me.uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz.ReadOnly = True
        Me.uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz.Visible = False
        '
        'uxColumnTipoArchivoEnMatriz_Nombre
        '
        Me.uxColumnTipoArchivoEnMatriz_Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnTipoArchivoEnMatriz_Nombre.DataPropertyName = "Nombre"
        Me.uxColumnTipoArchivoEnMatriz_Nombre.HeaderText = "Nombre"
        Me.uxColumnTipoArchivoEnMatriz_Nombre.Name = "uxColumnTipoArchivoEnMatriz_Nombre"
        Me.uxColumnTipoArchivoEnMatriz_Nombre.ReadOnly = True
        '
        'uxColumnTipoArchivoEnMatriz_IdMatrizArchivo
        '
        Me.uxColumnTipoArchivoEnMatriz_IdMatrizArchivo.DataPropertyName = "IdMatrizArchivo"
        Me.uxColumnTipoArchivoEnMatriz_IdMatrizArchivo.HeaderText = "IdMatrizArchivo"
        Me.uxColumnTipoArchivoEnMatriz_IdMatrizArchivo.Name = "uxColumnTipoArchivoEnMatriz_IdMatrizArchivo"
        Me.uxColumnTipoArchivoEnMatriz_IdMatrizArchivo.ReadOnly = True
        Me.uxColumnTipoArchivoEnMatriz_IdMatrizArchivo.Visible = False
        '
        'uxgbxMatricesRelacionadas
        '
        Me.uxgbxMatricesRelacionadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxMatricesRelacionadas.Controls.Add(Me.uxcmbMatrizRelacionada)
        Me.uxgbxMatricesRelacionadas.Controls.Add(Me.uxbtnAñadirMatrizRelacionada)
        Me.uxgbxMatricesRelacionadas.Controls.Add(Me.uxbtnBorrarMatrizRelacionada)
        Me.uxgbxMatricesRelacionadas.Controls.Add(Me.uxgrdMatricesRelacionadas)
        Me.uxgbxMatricesRelacionadas.Location = New System.Drawing.Point(5, 510)
        Me.uxgbxMatricesRelacionadas.Name = "uxgbxMatricesRelacionadas"
        Me.uxgbxMatricesRelacionadas.Size = New System.Drawing.Size(491, 190)
        Me.uxgbxMatricesRelacionadas.TabIndex = 7
        Me.uxgbxMatricesRelacionadas.TabStop = False
        Me.uxgbxMatricesRelacionadas.Text = "Matrices relacionadas"
        '
        'uxcmbMatrizRelacionada
        '
        Me.uxcmbMatrizRelacionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbMatrizRelacionada.AutoCargarDatos = True
        Me.uxcmbMatrizRelacionada.AutoCubrir = False
        Me.uxcmbMatrizRelacionada.AutoGuardar = False
        Me.uxcmbMatrizRelacionada.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizRelacionada.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMatrizRelacionada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMatrizRelacionada.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxcmbMatrizRelacionada.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbMatrizRelacionada.FormularioLink = Nothing
        Me.uxcmbMatrizRelacionada.Label.AutoSize = True
        Me.uxcmbMatrizRelacionada.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizRelacionada.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMatrizRelacionada.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMatrizRelacionada.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMatrizRelacionada.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxcmbMatrizRelacionada.Label.TabIndex = 0
        Me.uxcmbMatrizRelacionada.Label.Text = "Matriz"
        Me.uxcmbMatrizRelacionada.Location = New System.Drawing.Point(6, 14)
        Me.uxcmbMatrizRelacionada.MargenPanelControles = -70
        Me.uxcmbMatrizRelacionada.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMatrizRelacionada.MiembroMostrar = "Nombre"
        Me.uxcmbMatrizRelacionada.MiembroValor = "IdMatrizArchivo"
        Me.uxcmbMatrizRelacionada.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMatrizRelacionada.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NombreDescripcion
        Me.uxcmbMatrizRelacionada.Name = "uxcmbMatrizRelacionada"
        Me.uxcmbMatrizRelacionada.NombreCampo = ""
        Me.uxcmbMatrizRelacionada.NombreParametro = ""
        Me.uxcmbMatrizRelacionada.ProcSelect = "up_MatrizArchivos_Select_Corto"
        Me.uxcmbMatrizRelacionada.SeleccionarSiempre = True
        Me.uxcmbMatrizRelacionada.Size = New System.Drawing.Size(412, 24)
        Me.uxcmbMatrizRelacionada.TabIndex = 0
        Me.uxcmbMatrizRelacionada.UsarComboEscribe = True
        '
        'uxbtnAñadirMatrizRelacionada
        '
        Me.uxbtnAñadirMatrizRelacionada.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirMatrizRelacionada.Location = New System.Drawing.Point(435, 15)
        Me.uxbtnAñadirMatrizRelacionada.Name = "uxbtnAñadirMatrizRelacionada"
        Me.uxbtnAñadirMatrizRelacionada.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirMatrizRelacionada.TabIndex = 1
        Me.uxbtnAñadirMatrizRelacionada.Tag = "Anadir16"
        Me.uxbtnAñadirMatrizRelacionada.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarMatrizRelacionada
        '
        Me.uxbtnBorrarMatrizRelacionada.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarMatrizRelacionada.Location = New System.Drawing.Point(461, 15)
        Me.uxbtnBorrarMatrizRelacionada.Name = "uxbtnBorrarMatrizRelacionada"
        Me.uxbtnBorrarMatrizRelacionada.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnBorrarMatrizRelacionada.TabIndex = 2
        Me.uxbtnBorrarMatrizRelacionada.Tag = "CheckNo16"
        Me.uxbtnBorrarMatrizRelacionada.UseVisualStyleBackColor = True
        '
        'uxgrdMatricesRelacionadas
        '
        Me.uxgrdMatricesRelacionadas.AllowUserToAddRows = False
        Me.uxgrdMatricesRelacionadas.AllowUserToDeleteRows = False
        Me.uxgrdMatricesRelacionadas.AllowUserToResizeRows = False
        Me.uxgrdMatricesRelacionadas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdMatricesRelacionadas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdMatricesRelacionadas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdMatricesRelacionadas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnRelacionadas_IdMatrizArchivoRelacionadas, Me.uxColumnRelacionadas_MatrizArchivoDestino, Me.uxColumnRelacionadas_IdMatrizArchivoDestino})
        Me.uxgrdMatricesRelacionadas.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdMatricesRelacionadas.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdMatricesRelacionadas.Location = New System.Drawing.Point(6, 40)
        Me.uxgrdMatricesRelacionadas.Name = "uxgrdMatricesRelacionadas"
        Me.uxgrdMatricesRelacionadas.ReadOnly = True
        Me.uxgrdMatricesRelacionadas.RowHeadersWidth = 10
        Me.uxgrdMatricesRelacionadas.Size = New System.Drawing.Size(479, 147)
        Me.uxgrdMatricesRelacionadas.TabIndex = 3
        '
        'uxColumnRelacionadas_IdMatrizArchivoRelacionadas
        '
        Me.uxColumnRelacionadas_IdMatrizArchivoRelacionadas.DataPropertyName = "IdMatrizArchivoRelacionadas"
        Me.uxColumnRelacionadas_IdMatrizArchivoRelacionadas.HeaderText = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnRelacionadas_IdMatrizArchivoRelacionadas.Name = "uxColumnRelacionadas_IdMatrizArchivoRelacionadas"
        Me.uxColumnRelacionadas_IdMatrizArchivoRelacionadas.ReadOnly = True
        Me.uxColumnRelacionadas_IdMatrizArchivoRelacionadas.Visible = False
        '
        'uxColumnRelacionadas_MatrizArchivoDestino
        '
        Me.uxColumnRelacionadas_MatrizArchivoDestino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnRelacionadas_MatrizArchivoDestino.DataPropertyName = "MatrizArchivoDestino"
        Me.uxColumnRelacionadas_MatrizArchivoDestino.HeaderText = "Nombre"
        Me.uxColumnRelacionadas_MatrizArchivoDestino.Name = "uxColumnRelacionadas_MatrizArchivoDestino"
        Me.uxColumnRelacionadas_MatrizArchivoDestino.ReadOnly = True
        '
        'uxColumnRelacionadas_IdMatrizArchivoDestino
        '
        Me.uxColumnRelacionadas_IdMatrizArchivoDestino.DataPropertyName = "IdMatrizArchivoDestino"
        Me.uxColumnRelacionadas_IdMatrizArchivoDestino.HeaderText = "IdMatrizArchivoDestino"
        Me.uxColumnRelacionadas_IdMatrizArchivoDestino.Name = "uxColumnRelacionadas_IdMatrizArchivoDestino"
        Me.uxColumnRelacionadas_IdMatrizArchivoDestino.ReadOnly = True
        Me.uxColumnRelacionadas_IdMatrizArchivoDestino.Visible = False
        '
        'uxgbxTiposIntegrantes
        '
        Me.uxgbxTiposIntegrantes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.Label1)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.uxtxtNombreTipo)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.uxbtnAñadirTipo)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.uxbtnEliminarTipo)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.uxgrdTipos)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.uxbtnAsociarTipoArchivo)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.uxbtnDesasociarTipoArchivo)
        Me.uxgbxTiposIntegrantes.Controls.Add(Me.uxgrdTiposArchivoPorTipo)
        Me.uxgbxTiposIntegrantes.Location = New System.Drawing.Point(502, 374)
        Me.uxgbxTiposIntegrantes.Name = "uxgbxTiposIntegrantes"
        Me.uxgbxTiposIntegrantes.Size = New System.Drawing.Size(499, 326)
        Me.uxgbxTiposIntegrantes.TabIndex = 8
        Me.uxgbxTiposIntegrantes.TabStop = False
        Me.uxgbxTiposIntegrantes.Text = "Tipos de integrantes"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 187)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(262, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Tipos de archivo no requeridos por tipo de integrante"
        '
        'uxtxtNombreTipo
        '
        Me.uxtxtNombreTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreTipo.AutoCubrir = False
        Me.uxtxtNombreTipo.AutoGuardar = False
        Me.uxtxtNombreTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreTipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreTipo.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtNombreTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtNombreTipo.Formato = Nothing
        Me.uxtxtNombreTipo.Label.AutoSize = True
        Me.uxtxtNombreTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreTipo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreTipo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreTipo.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtNombreTipo.Label.TabIndex = 0
        Me.uxtxtNombreTipo.Label.Text = "Tipo integrante"
        Me.uxtxtNombreTipo.Location = New System.Drawing.Point(6, 15)
        Me.uxtxtNombreTipo.MargenPanelControles = -30
        Me.uxtxtNombreTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreTipo.Name = "uxtxtNombreTipo"
        Me.uxtxtNombreTipo.NombreCampo = ""
        Me.uxtxtNombreTipo.NombreParametro = ""
        Me.uxtxtNombreTipo.Size = New System.Drawing.Size(420, 24)
        Me.uxtxtNombreTipo.TabIndex = 0
        Me.uxtxtNombreTipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreTipo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxbtnAñadirTipo
        '
        Me.uxbtnAñadirTipo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirTipo.Location = New System.Drawing.Point(443, 15)
        Me.uxbtnAñadirTipo.Name = "uxbtnAñadirTipo"
        Me.uxbtnAñadirTipo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirTipo.TabIndex = 1
        Me.uxbtnAñadirTipo.Tag = "Anadir16"
        Me.uxbtnAñadirTipo.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarTipo
        '
        Me.uxbtnEliminarTipo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarTipo.Location = New System.Drawing.Point(469, 15)
        Me.uxbtnEliminarTipo.Name = "uxbtnEliminarTipo"
        Me.uxbtnEliminarTipo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarTipo.TabIndex = 2
        Me.uxbtnEliminarTipo.Tag = "CheckNo16"
        Me.uxbtnEliminarTipo.UseVisualStyleBackColor = True
        '
        'uxgrdTipos
        '
        Me.uxgrdTipos.AllowUserToAddRows = False
        Me.uxgrdTipos.AllowUserToDeleteRows = False
        Me.uxgrdTipos.AllowUserToResizeRows = False
        Me.uxgrdTipos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTipos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdTipos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdTipos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnTiposIdMatrizArchivoTipoIntegrante, Me.uxColumnTiposNombre, Me.uxColumnTiposIdMatrizArchivo})
        Me.uxgrdTipos.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdTipos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdTipos.Location = New System.Drawing.Point(6, 40)
        Me.uxgrdTipos.Name = "uxgrdTipos"
        Me.uxgrdTipos.ReadOnly = True
        Me.uxgrdTipos.RowHeadersWidth = 10
        Me.uxgrdTipos.Size = New System.Drawing.Size(487, 137)
        Me.uxgrdTipos.TabIndex = 3
        '
        'uxColumnTiposIdMatrizArchivoTipoIntegrante
        '
        Me.uxColumnTiposIdMatrizArchivoTipoIntegrante.DataPropertyName = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnTiposIdMatrizArchivoTipoIntegrante.HeaderText = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnTiposIdMatrizArchivoTipoIntegrante.Name = "uxColumnTiposIdMatrizArchivoTipoIntegrante"
        Me.uxColumnTiposIdMatrizArchivoTipoIntegrante.ReadOnly = True
        Me.uxColumnTiposIdMatrizArchivoTipoIntegrante.Visible = False
        '
        'uxColumnTiposNombre
        '
        Me.uxColumnTiposNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnTiposNombre.DataPropertyName = "Nombre"
        Me.uxColumnTiposNombre.HeaderText = "Nombre"
        Me.uxColumnTiposNombre.Name = "uxColumnTiposNombre"
        Me.uxColumnTiposNombre.ReadOnly = True
        '
        'uxColumnTiposIdMatrizArchivo
        '
        Me.uxColumnTiposIdMatrizArchivo.DataPropertyName = "IdMatrizArchivo"
        Me.uxColumnTiposIdMatrizArchivo.HeaderText = "IdMatrizArchivo"
        Me.uxColumnTiposIdMatrizArchivo.Name = "uxColumnTiposIdMatrizArchivo"
        Me.uxColumnTiposIdMatrizArchivo.ReadOnly = True
        Me.uxColumnTiposIdMatrizArchivo.Visible = False
        '
        'uxbtnAsociarTipoArchivo
        '
        Me.uxbtnAsociarTipoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAsociarTipoArchivo.Location = New System.Drawing.Point(443, 179)
        Me.uxbtnAsociarTipoArchivo.Name = "uxbtnAsociarTipoArchivo"
        Me.uxbtnAsociarTipoArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAsociarTipoArchivo.TabIndex = 5
        Me.uxbtnAsociarTipoArchivo.Tag = "CheckNaranja16"
        Me.uxbtnAsociarTipoArchivo.UseVisualStyleBackColor = True
        '
        'uxbtnDesasociarTipoArchivo
        '
        Me.uxbtnDesasociarTipoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDesasociarTipoArchivo.Location = New System.Drawing.Point(469, 179)
        Me.uxbtnDesasociarTipoArchivo.Name = "uxbtnDesasociarTipoArchivo"
        Me.uxbtnDesasociarTipoArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnDesasociarTipoArchivo.TabIndex = 6
        Me.uxbtnDesasociarTipoArchivo.Tag = "CheckNoNaranja16"
        Me.uxbtnDesasociarTipoArchivo.UseVisualStyleBackColor = True
        '
        'uxgrdTiposArchivoPorTipo
        '
        Me.uxgrdTiposArchivoPorTipo.AllowUserToAddRows = False
        Me.uxgrdTiposArchivoPorTipo.AllowUserToDeleteRows = False
        Me.uxgrdTiposArchivoPorTipo.AllowUserToResizeRows = False
        Me.uxgrdTiposArchivoPorTipo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposArchivoPorTipo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdTiposArchivoPorTipo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdTiposArchivoPorTipo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos, Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante, Me.uxColumnNoRequeridosIdMatrizArchivoTipoArchivo, Me.uxColumnNoRequeridosTipoArchivo})
        Me.uxgrdTiposArchivoPorTipo.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdTiposArchivoPorTipo.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdTiposArchivoPorTipo.Location = New System.Drawing.Point(6, 203)
        Me.uxgrdTiposArchivoPorTipo.Name = "uxgrdTiposArchivoPorTipo"
        Me.uxgrdTiposArchivoPorTipo.ReadOnly = True
        Me.uxgrdTiposArchivoPorTipo.RowHeadersWidth = 10
        Me.uxgrdTiposArchivoPorTipo.Size = New System.Drawing.Size(487, 121)
        Me.uxgrdTiposArchivoPorTipo.TabIndex = 7
        '
        'uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos
        '
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos.DataPropertyName = "IdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos.HeaderText = "IdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos.Name = "uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos.ReadOnly = True
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos.Visible = False
        '
        'uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante
        '
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante.DataPropertyName = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante.HeaderText = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante.Name = "uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante.ReadOnly = True
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante.Visible = False
        '
        'uxColumnNoRequeridosIdMatrizArchivoTipoArchivo
        '
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoArchivo.DataPropertyName = "IdMatrizArchivoTipoArchivo"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoArchivo.HeaderText = "IdMatrizArchivoTipoArchivo"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoArchivo.Name = "uxColumnNoRequeridosIdMatrizArchivoTipoArchivo"
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoArchivo.ReadOnly = True
        Me.uxColumnNoRequeridosIdMatrizArchivoTipoArchivo.Visible = False
        '
        'uxColumnNoRequeridosTipoArchivo
        '
        Me.uxColumnNoRequeridosTipoArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnNoRequeridosTipoArchivo.DataPropertyName = "TipoArchivo"
        Me.uxColumnNoRequeridosTipoArchivo.HeaderText = "Tipo archivo"
        Me.uxColumnNoRequeridosTipoArchivo.Name = "uxColumnNoRequeridosTipoArchivo"
        Me.uxColumnNoRequeridosTipoArchivo.ReadOnly = True
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxchkActivo
        '
        Me.uxchkActivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkActivo.AutoSize = True
        Me.uxchkActivo.Checked = True
        Me.uxchkActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkActivo.Location = New System.Drawing.Point(928, 20)
        Me.uxchkActivo.Name = "uxchkActivo"
        Me.uxchkActivo.Size = New System.Drawing.Size(56, 17)
        Me.uxchkActivo.TabIndex = 10
        Me.uxchkActivo.Text = "Activo"
        Me.uxchkActivo.UseVisualStyleBackColor = True
        '
        'MatrizArchivosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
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
        Me.Name = "MatrizArchivosModiForm"
        Me.NombreId = "@IdMatrizArchivo"
        Me.NombreIdRegistro = "IdMatrizArchivo"
        Me.ProcDelete = "up_MatrizArchivos_Delete"
        Me.ProcInsert = "up_MatrizArchivos_Insert"
        Me.ProcSelect = "up_MatrizArchivos_Select"
        Me.ProcUpdate = "up_MatrizArchivos_Update"
        Me.SeguimientoCambiosGrids = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Albaran16"
        Me.Text = "Añadir / modificar matriz de archivos"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        Me.uxgbxTiposArchivo.ResumeLayout(False)
        CType(Me.uxgrdTiposArchivos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxTiposArchivoEnMatriz.ResumeLayout(False)
        CType(Me.uxgrdTiposArchivoEnMatriz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxMatricesRelacionadas.ResumeLayout(False)
        CType(Me.uxgrdMatricesRelacionadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxTiposIntegrantes.ResumeLayout(False)
        Me.uxgbxTiposIntegrantes.PerformLayout()
        CType(Me.uxgrdTipos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdTiposArchivoPorTipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
