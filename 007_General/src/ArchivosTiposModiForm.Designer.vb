<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosTiposModiForm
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
        Dim BotonTooltip1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim BotonTooltip2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim BotonTooltip3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim BotonTooltip4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnAgregarTipoUsuario = New System.Windows.Forms.Button
        Me.uxbtnEliminarTipoUsuario = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxTabControl = New System.Windows.Forms.TabControl
        Me.uxTabPageDocumentosConAcceso = New System.Windows.Forms.TabPage
        Me.uxgrdTiposPropietario = New System.Windows.Forms.DataGridView
        Me.uxcolumnIdArchivoTipoTipoPropietarioConAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdArchivoTipoConAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConAcceso = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnSeleccionarTodo = New System.Windows.Forms.Button
        Me.uxbtnQuitarTodo = New System.Windows.Forms.Button
        Me.uxTabPageUsuariosSinAcceso = New System.Windows.Forms.TabPage
        Me.uxfndUsuario = New Recursos.LabelBuscar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdArchivoTipoIdentidadAccesoDenegado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdArchivoTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdIdentidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxTabPageAvisosProgramados = New System.Windows.Forms.TabPage
        Me.uxbtnEliminarPlantilla = New System.Windows.Forms.Button
        Me.uxbtnAgregarPlantilla = New System.Windows.Forms.Button
        Me.uxchkActivarAviso = New System.Windows.Forms.CheckBox
        Me.uxgrdPlantillasDestinatarios = New System.Windows.Forms.DataGridView
        Me.uxColumnIdArchivoTipoPlantillaDestinatario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPlantillaDestinatario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPlantillaDestinatario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxfndPlantillaDestinatario = New Recursos.LabelBuscar
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageDocumentosConAcceso.SuspendLayout()
        CType(Me.uxgrdTiposPropietario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageUsuariosSinAcceso.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageAvisosProgramados.SuspendLayout()
        CType(Me.uxgrdPlantillasDestinatarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 675)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 675)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxbtnAgregarTipoUsuario
        '
        Me.uxbtnAgregarTipoUsuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAgregarTipoUsuario.Location = New System.Drawing.Point(913, 10)
        Me.uxbtnAgregarTipoUsuario.Name = "uxbtnAgregarTipoUsuario"
        Me.uxbtnAgregarTipoUsuario.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAgregarTipoUsuario.TabIndex = 1
        Me.uxbtnAgregarTipoUsuario.Tag = "Anadir16"
        Me.uxbtnAgregarTipoUsuario.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarTipoUsuario
        '
        Me.uxbtnEliminarTipoUsuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarTipoUsuario.Location = New System.Drawing.Point(943, 10)
        Me.uxbtnEliminarTipoUsuario.Name = "uxbtnEliminarTipoUsuario"
        Me.uxbtnEliminarTipoUsuario.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarTipoUsuario.TabIndex = 2
        Me.uxbtnEliminarTipoUsuario.Tag = "CheckNo16"
        Me.uxbtnEliminarTipoUsuario.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxTabControl)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 669)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos"
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDocumentosConAcceso)
        Me.uxTabControl.Controls.Add(Me.uxTabPageUsuariosSinAcceso)
        Me.uxTabControl.Controls.Add(Me.uxTabPageAvisosProgramados)
        Me.uxTabControl.Location = New System.Drawing.Point(6, 133)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(985, 530)
        Me.uxTabControl.TabIndex = 2
        '
        'uxTabPageDocumentosConAcceso
        '
        Me.uxTabPageDocumentosConAcceso.Controls.Add(Me.uxgrdTiposPropietario)
        Me.uxTabPageDocumentosConAcceso.Controls.Add(Me.uxbtnSeleccionarTodo)
        Me.uxTabPageDocumentosConAcceso.Controls.Add(Me.uxbtnQuitarTodo)
        Me.uxTabPageDocumentosConAcceso.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDocumentosConAcceso.Name = "uxTabPageDocumentosConAcceso"
        Me.uxTabPageDocumentosConAcceso.Size = New System.Drawing.Size(977, 504)
        Me.uxTabPageDocumentosConAcceso.TabIndex = 3
        Me.uxTabPageDocumentosConAcceso.Text = "Documentos con acceso"
        Me.uxTabPageDocumentosConAcceso.UseVisualStyleBackColor = True
        '
        'uxgrdTiposPropietario
        '
        Me.uxgrdTiposPropietario.AllowUserToAddRows = False
        Me.uxgrdTiposPropietario.AllowUserToDeleteRows = False
        Me.uxgrdTiposPropietario.AllowUserToResizeRows = False
        Me.uxgrdTiposPropietario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposPropietario.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdTiposPropietario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTiposPropietario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxcolumnIdArchivoTipoTipoPropietarioConAcceso, Me.uxColumnIdArchivoTipoConAcceso, Me.uxColumnIdTipoPropietario, Me.uxColumnConAcceso, Me.uxColumnTipoPropietario})
        Me.uxgrdTiposPropietario.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdTiposPropietario.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdTiposPropietario.Location = New System.Drawing.Point(3, 14)
        Me.uxgrdTiposPropietario.Name = "uxgrdTiposPropietario"
        Me.uxgrdTiposPropietario.ReadOnly = True
        Me.uxgrdTiposPropietario.RowHeadersWidth = 25
        Me.uxgrdTiposPropietario.Size = New System.Drawing.Size(964, 457)
        Me.uxgrdTiposPropietario.TabIndex = 1
        '
        'uxcolumnIdArchivoTipoTipoPropietarioConAcceso
        '
        Me.uxcolumnIdArchivoTipoTipoPropietarioConAcceso.DataPropertyName = "IdArchivoTipoTipoPropietarioConAcceso"
        Me.uxcolumnIdArchivoTipoTipoPropietarioConAcceso.HeaderText = "IdArchivoTipoTipoPropietarioConAcceso"
        Me.uxcolumnIdArchivoTipoTipoPropietarioConAcceso.Name = "uxcolumnIdArchivoTipoTipoPropietarioConAcceso"
        Me.uxcolumnIdArchivoTipoTipoPropietarioConAcceso.ReadOnly = True
        Me.uxcolumnIdArchivoTipoTipoPropietarioConAcceso.Visible = False
        '
        'uxColumnIdArchivoTipoConAcceso
        '
        Me.uxColumnIdArchivoTipoConAcceso.DataPropertyName = "IdArchivoTipo"
        Me.uxColumnIdArchivoTipoConAcceso.HeaderText = "IdArchivoTipo"
        Me.uxColumnIdArchivoTipoConAcceso.Name = "uxColumnIdArchivoTipoConAcceso"
        Me.uxColumnIdArchivoTipoConAcceso.ReadOnly = True
        Me.uxColumnIdArchivoTipoConAcceso.Visible = False
        '
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.ReadOnly = True
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxColumnConAcceso
        '
        Me.uxColumnConAcceso.DataPropertyName = "ConAcceso"
        Me.uxColumnConAcceso.FalseValue = "0"
        Me.uxColumnConAcceso.HeaderText = "Con acceso"
        Me.uxColumnConAcceso.IndeterminateValue = "2"
        Me.uxColumnConAcceso.Name = "uxColumnConAcceso"
        Me.uxColumnConAcceso.ReadOnly = True
        Me.uxColumnConAcceso.TrueValue = "1"
        '
        'uxColumnTipoPropietario
        '
        Me.uxColumnTipoPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoPropietario.DataPropertyName = "Nombre"
        Me.uxColumnTipoPropietario.HeaderText = "Tipo propietario"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        Me.uxColumnTipoPropietario.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnTipoPropietario.Width = 300
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxbtnSeleccionarTodo
        '
        Me.uxbtnSeleccionarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSeleccionarTodo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxbtnSeleccionarTodo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnSeleccionarTodo.Location = New System.Drawing.Point(3, 477)
        Me.uxbtnSeleccionarTodo.Name = "uxbtnSeleccionarTodo"
        Me.uxbtnSeleccionarTodo.Size = New System.Drawing.Size(121, 24)
        Me.uxbtnSeleccionarTodo.TabIndex = 1
        Me.uxbtnSeleccionarTodo.Tag = "CheckSi16"
        Me.uxbtnSeleccionarTodo.Text = "Seleccionar todo"
        Me.uxbtnSeleccionarTodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnSeleccionarTodo.UseVisualStyleBackColor = True
        '
        'uxbtnQuitarTodo
        '
        Me.uxbtnQuitarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnQuitarTodo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxbtnQuitarTodo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnQuitarTodo.Location = New System.Drawing.Point(130, 477)
        Me.uxbtnQuitarTodo.Name = "uxbtnQuitarTodo"
        Me.uxbtnQuitarTodo.Size = New System.Drawing.Size(121, 24)
        Me.uxbtnQuitarTodo.TabIndex = 2
        Me.uxbtnQuitarTodo.Tag = "CheckNo16"
        Me.uxbtnQuitarTodo.Text = "Quitar todo"
        Me.uxbtnQuitarTodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnQuitarTodo.UseVisualStyleBackColor = True
        '
        'uxTabPageUsuariosSinAcceso
        '
        Me.uxTabPageUsuariosSinAcceso.Controls.Add(Me.uxfndUsuario)
        Me.uxTabPageUsuariosSinAcceso.Controls.Add(Me.uxbtnEliminarTipoUsuario)
        Me.uxTabPageUsuariosSinAcceso.Controls.Add(Me.uxgrd)
        Me.uxTabPageUsuariosSinAcceso.Controls.Add(Me.uxbtnAgregarTipoUsuario)
        Me.uxTabPageUsuariosSinAcceso.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageUsuariosSinAcceso.Name = "uxTabPageUsuariosSinAcceso"
        Me.uxTabPageUsuariosSinAcceso.Size = New System.Drawing.Size(977, 504)
        Me.uxTabPageUsuariosSinAcceso.TabIndex = 2
        Me.uxTabPageUsuariosSinAcceso.Text = "Usuarios sin acceso"
        Me.uxTabPageUsuariosSinAcceso.UseVisualStyleBackColor = True
        '
        'uxfndUsuario
        '
        Me.uxfndUsuario.AnchoListBox = 0
        Me.uxfndUsuario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndUsuario.AutoCargarDatos = True
        Me.uxfndUsuario.AutoCubrir = False
        Me.uxfndUsuario.AutoGuardar = False
        Me.uxfndUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndUsuario.BotonBuscarVisible = False
        Me.uxfndUsuario.Buscador = True
        Me.uxfndUsuario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Normal
        Me.uxfndUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndUsuario.ControlEnlazado = Nothing
        Me.uxfndUsuario.DataTable = Nothing
        Me.uxfndUsuario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndUsuario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndUsuario.Habilitado = True
        Me.uxfndUsuario.IgnorarAcentos = False
        Me.uxfndUsuario.Label.AutoSize = True
        Me.uxfndUsuario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndUsuario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndUsuario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndUsuario.Label.Name = "uxlblEtiqueta"
        Me.uxfndUsuario.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndUsuario.Label.TabIndex = 0
        Me.uxfndUsuario.Label.Text = "Usuario"
        Me.uxfndUsuario.Location = New System.Drawing.Point(10, 11)
        Me.uxfndUsuario.MargenPanelControles = -50
        Me.uxfndUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndUsuario.MiembroFiltrar = Nothing
        Me.uxfndUsuario.MiembroMostrar = "Usuario"
        Me.uxfndUsuario.MiembroValor = "IdIdentidad"
        Me.uxfndUsuario.MiembroValorSecundario = Nothing
        Me.uxfndUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndUsuario.Name = "uxfndUsuario"
        Me.uxfndUsuario.NombreCampo = Nothing
        Me.uxfndUsuario.NombreCampoMostrar = Nothing
        Me.uxfndUsuario.NombreParametro = Nothing
        Me.uxfndUsuario.NombreParametroFiltrado = "@Usuario"
        Me.uxfndUsuario.ProcSelect = "SeguridadUnificada_Identidad_Select"
        Me.uxfndUsuario.Size = New System.Drawing.Size(891, 24)
        Me.uxfndUsuario.TabIndex = 0
        Me.uxfndUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndUsuario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdArchivoTipoIdentidadAccesoDenegado, Me.uxColumnIdArchivoTipo, Me.uxColumnIdIdentidad, Me.uxColumnUsuario})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 40)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(964, 461)
        Me.uxgrd.TabIndex = 3
        '
        'uxColumnIdArchivoTipoIdentidadAccesoDenegado
        '
        Me.uxColumnIdArchivoTipoIdentidadAccesoDenegado.DataPropertyName = "IdArchivoTipoIdentidadAccesoDenegado"
        Me.uxColumnIdArchivoTipoIdentidadAccesoDenegado.HeaderText = "IdArchivoTipoUsuarioAccesoDenegado"
        Me.uxColumnIdArchivoTipoIdentidadAccesoDenegado.Name = "uxColumnIdArchivoTipoIdentidadAccesoDenegado"
        Me.uxColumnIdArchivoTipoIdentidadAccesoDenegado.ReadOnly = True
        Me.uxColumnIdArchivoTipoIdentidadAccesoDenegado.Visible = False
        '
        'uxColumnIdArchivoTipo
        '
        Me.uxColumnIdArchivoTipo.DataPropertyName = "IdArchivoTipo"
        Me.uxColumnIdArchivoTipo.HeaderText = "IdArchivoTipo"
        Me.uxColumnIdArchivoTipo.Name = "uxColumnIdArchivoTipo"
        Me.uxColumnIdArchivoTipo.ReadOnly = True
        Me.uxColumnIdArchivoTipo.Visible = False
        '
        'uxColumnIdIdentidad
        '
        Me.uxColumnIdIdentidad.DataPropertyName = "IdIdentidad"
        Me.uxColumnIdIdentidad.HeaderText = "IdIdEntidad"
        Me.uxColumnIdIdentidad.Name = "uxColumnIdIdentidad"
        Me.uxColumnIdIdentidad.ReadOnly = True
        Me.uxColumnIdIdentidad.Visible = False
        '
        'uxColumnUsuario
        '
        Me.uxColumnUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnUsuario.DataPropertyName = "Usuario"
        Me.uxColumnUsuario.HeaderText = "Usuario"
        Me.uxColumnUsuario.Name = "uxColumnUsuario"
        Me.uxColumnUsuario.ReadOnly = True
        Me.uxColumnUsuario.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnUsuario.Width = 300
        '
        'uxTabPageAvisosProgramados
        '
        Me.uxTabPageAvisosProgramados.Controls.Add(Me.uxbtnEliminarPlantilla)
        Me.uxTabPageAvisosProgramados.Controls.Add(Me.uxbtnAgregarPlantilla)
        Me.uxTabPageAvisosProgramados.Controls.Add(Me.uxchkActivarAviso)
        Me.uxTabPageAvisosProgramados.Controls.Add(Me.uxgrdPlantillasDestinatarios)
        Me.uxTabPageAvisosProgramados.Controls.Add(Me.uxfndPlantillaDestinatario)
        Me.uxTabPageAvisosProgramados.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageAvisosProgramados.Name = "uxTabPageAvisosProgramados"
        Me.uxTabPageAvisosProgramados.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageAvisosProgramados.Size = New System.Drawing.Size(977, 504)
        Me.uxTabPageAvisosProgramados.TabIndex = 1
        Me.uxTabPageAvisosProgramados.Text = "Avisos programados"
        Me.uxTabPageAvisosProgramados.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarPlantilla
        '
        Me.uxbtnEliminarPlantilla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarPlantilla.Location = New System.Drawing.Point(943, 10)
        Me.uxbtnEliminarPlantilla.Name = "uxbtnEliminarPlantilla"
        Me.uxbtnEliminarPlantilla.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarPlantilla.TabIndex = 3
        Me.uxbtnEliminarPlantilla.Tag = "CheckNo16"
        Me.uxbtnEliminarPlantilla.UseVisualStyleBackColor = True
        '
        'uxbtnAgregarPlantilla
        '
        Me.uxbtnAgregarPlantilla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAgregarPlantilla.Location = New System.Drawing.Point(913, 10)
        Me.uxbtnAgregarPlantilla.Name = "uxbtnAgregarPlantilla"
        Me.uxbtnAgregarPlantilla.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAgregarPlantilla.TabIndex = 2
        Me.uxbtnAgregarPlantilla.Tag = "Anadir16"
        Me.uxbtnAgregarPlantilla.UseVisualStyleBackColor = True
        '
        'uxchkActivarAviso
        '
        Me.uxchkActivarAviso.AutoSize = True
        Me.uxchkActivarAviso.Location = New System.Drawing.Point(6, 12)
        Me.uxchkActivarAviso.Name = "uxchkActivarAviso"
        Me.uxchkActivarAviso.Size = New System.Drawing.Size(88, 17)
        Me.uxchkActivarAviso.TabIndex = 0
        Me.uxchkActivarAviso.Text = "Activar aviso"
        Me.uxchkActivarAviso.UseVisualStyleBackColor = True
        '
        'uxgrdPlantillasDestinatarios
        '
        Me.uxgrdPlantillasDestinatarios.AllowUserToAddRows = False
        Me.uxgrdPlantillasDestinatarios.AllowUserToDeleteRows = False
        Me.uxgrdPlantillasDestinatarios.AllowUserToResizeRows = False
        Me.uxgrdPlantillasDestinatarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPlantillasDestinatarios.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdPlantillasDestinatarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPlantillasDestinatarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdArchivoTipoPlantillaDestinatario, Me.uxColumnIdPlantillaDestinatario, Me.uxColumnPlantillaDestinatario})
        Me.uxgrdPlantillasDestinatarios.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdPlantillasDestinatarios.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdPlantillasDestinatarios.Location = New System.Drawing.Point(127, 37)
        Me.uxgrdPlantillasDestinatarios.Name = "uxgrdPlantillasDestinatarios"
        Me.uxgrdPlantillasDestinatarios.ReadOnly = True
        Me.uxgrdPlantillasDestinatarios.Size = New System.Drawing.Size(840, 464)
        Me.uxgrdPlantillasDestinatarios.TabIndex = 4
        '
        'uxColumnIdArchivoTipoPlantillaDestinatario
        '
        Me.uxColumnIdArchivoTipoPlantillaDestinatario.DataPropertyName = "IdArchivoTipoPlantillaDestinatario"
        Me.uxColumnIdArchivoTipoPlantillaDestinatario.HeaderText = "IdArchivoTipoPlantillaDestinatario"
        Me.uxColumnIdArchivoTipoPlantillaDestinatario.Name = "uxColumnIdArchivoTipoPlantillaDestinatario"
        Me.uxColumnIdArchivoTipoPlantillaDestinatario.ReadOnly = True
        Me.uxColumnIdArchivoTipoPlantillaDestinatario.Visible = False
        '
        'uxColumnIdPlantillaDestinatario
        '
        Me.uxColumnIdPlantillaDestinatario.DataPropertyName = "IdPlantillaDestinatario"
        Me.uxColumnIdPlantillaDestinatario.HeaderText = "IdPlantillaDestinatario"
        Me.uxColumnIdPlantillaDestinatario.Name = "uxColumnIdPlantillaDestinatario"
        Me.uxColumnIdPlantillaDestinatario.ReadOnly = True
        Me.uxColumnIdPlantillaDestinatario.Visible = False
        '
        'uxColumnPlantillaDestinatario
        '
        Me.uxColumnPlantillaDestinatario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPlantillaDestinatario.DataPropertyName = "PlantillaDestinatario"
        Me.uxColumnPlantillaDestinatario.HeaderText = "Plantilla destinatario"
        Me.uxColumnPlantillaDestinatario.Name = "uxColumnPlantillaDestinatario"
        Me.uxColumnPlantillaDestinatario.ReadOnly = True
        '
        'uxfndPlantillaDestinatario
        '
        Me.uxfndPlantillaDestinatario.AnchoListBox = 0
        Me.uxfndPlantillaDestinatario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPlantillaDestinatario.AutoCargarDatos = True
        Me.uxfndPlantillaDestinatario.AutoCubrir = False
        Me.uxfndPlantillaDestinatario.AutoGuardar = False
        Me.uxfndPlantillaDestinatario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlantillaDestinatario.Buscador = True
        Me.uxfndPlantillaDestinatario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.DataTable
        Me.uxfndPlantillaDestinatario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPlantillaDestinatario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPlantillaDestinatario.ControlEnlazado = Nothing
        Me.uxfndPlantillaDestinatario.DataTable = Nothing
        Me.uxfndPlantillaDestinatario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPlantillaDestinatario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPlantillaDestinatario.Habilitado = True
        Me.uxfndPlantillaDestinatario.IgnorarAcentos = False
        Me.uxfndPlantillaDestinatario.Label.AutoSize = True
        Me.uxfndPlantillaDestinatario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlantillaDestinatario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPlantillaDestinatario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPlantillaDestinatario.Label.Name = "uxlblEtiqueta"
        Me.uxfndPlantillaDestinatario.Label.Size = New System.Drawing.Size(123, 13)
        Me.uxfndPlantillaDestinatario.Label.TabIndex = 0
        Me.uxfndPlantillaDestinatario.Label.Text = "Plantilla de destinatarios"
        Me.uxfndPlantillaDestinatario.Location = New System.Drawing.Point(127, 10)
        Me.uxfndPlantillaDestinatario.MargenPanelControles = 20
        Me.uxfndPlantillaDestinatario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPlantillaDestinatario.MiembroFiltrar = Nothing
        Me.uxfndPlantillaDestinatario.MiembroMostrar = "Nombre"
        Me.uxfndPlantillaDestinatario.MiembroValor = "IdPlantillaDestinatario"
        Me.uxfndPlantillaDestinatario.MiembroValorSecundario = Nothing
        Me.uxfndPlantillaDestinatario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPlantillaDestinatario.Name = "uxfndPlantillaDestinatario"
        Me.uxfndPlantillaDestinatario.NombreCampo = "IdPlantillaDestinatario"
        Me.uxfndPlantillaDestinatario.NombreCampoMostrar = "PlantillaDestinatario"
        Me.uxfndPlantillaDestinatario.NombreParametro = "@IdPlantillaDestinatario"
        Me.uxfndPlantillaDestinatario.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPlantillaDestinatario.ProcSelect = "up_av_PlantillasDestinatarios_Select"
        Me.uxfndPlantillaDestinatario.Size = New System.Drawing.Size(772, 24)
        Me.uxfndPlantillaDestinatario.TabIndex = 1
        Me.uxfndPlantillaDestinatario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPlantillaDestinatario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(20, 46)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(957, 84)
        Me.uxtxtDescripcion.TabIndex = 1
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(20, 17)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(957, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'ArchivosTiposModiForm
        '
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
        Me.Name = "ArchivosTiposModiForm"
        Me.NombreId = "@IdArchivoTipo"
        Me.NombreIdRegistro = "IdArchivoTipo"
        Me.ProcDelete = "up_ArchivosTipos_Delete"
        Me.ProcInsert = "up_ArchivosTipos_Insert"
        Me.ProcSelect = "up_ArchivosTipos_Select"
        Me.ProcUpdate = "up_ArchivosTipos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Presupuesto16"
        Me.Text = "Añadir / modificar tipos de archivo"
        BotonTooltip1.Control = Me.uxbtnGuardar
        BotonTooltip1.Texto = "Guarda los cambios realizados."
        BotonTooltip2.Control = Me.uxbtnSalir
        BotonTooltip2.Texto = "Cierra el formulario actual."
        BotonTooltip3.Control = Me.uxbtnAgregarTipoUsuario
        BotonTooltip3.Texto = "Agregar usuario"
        BotonTooltip4.Control = Me.uxbtnEliminarTipoUsuario
        BotonTooltip4.Texto = "Eliminar usuario"
        Me.ToolTipColeccion.Add(BotonTooltip1)
        Me.ToolTipColeccion.Add(BotonTooltip2)
        Me.ToolTipColeccion.Add(BotonTooltip3)
        Me.ToolTipColeccion.Add(BotonTooltip4)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageDocumentosConAcceso.ResumeLayout(False)
        CType(Me.uxgrdTiposPropietario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageUsuariosSinAcceso.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageAvisosProgramados.ResumeLayout(False)
        Me.uxTabPageAvisosProgramados.PerformLayout()
        CType(Me.uxgrdPlantillasDestinatarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxgbx As GroupBox
    Protected WithEvents uxtxtNombre As Recursos.LabelText
    Protected WithEvents uxtxtDescripcion As Recursos.LabelText
    Protected WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnEliminarTipoUsuario As System.Windows.Forms.Button
    Friend WithEvents uxbtnAgregarTipoUsuario As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdArchivoTipoIdentidadAccesoDenegado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdIdentidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfndUsuario As Recursos.LabelBuscar
    Protected WithEvents uxgrdTiposPropietario As System.Windows.Forms.DataGridView
    Friend WithEvents uxcolumnIdArchivoTipoTipoPropietarioConAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoTipoConAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConAcceso As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxbtnSeleccionarTodo As System.Windows.Forms.Button
    Friend WithEvents uxbtnQuitarTodo As System.Windows.Forms.Button
    Friend WithEvents uxchkActivarAviso As System.Windows.Forms.CheckBox
    Friend WithEvents uxfndPlantillaDestinatario As Recursos.LabelBuscar
    Friend WithEvents uxbtnEliminarPlantilla As System.Windows.Forms.Button
    Friend WithEvents uxbtnAgregarPlantilla As System.Windows.Forms.Button
    Protected WithEvents uxgrdPlantillasDestinatarios As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdArchivoTipoPlantillaDestinatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPlantillaDestinatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlantillaDestinatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPageDocumentosConAcceso As System.Windows.Forms.TabPage
    Friend WithEvents uxTabPageUsuariosSinAcceso As System.Windows.Forms.TabPage
    Friend WithEvents uxTabPageAvisosProgramados As System.Windows.Forms.TabPage


End Class
