<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MatrizArchivosReclamacionesModiForm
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
        Dim TooltipRowConfirmar1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim TooltipRowSalir1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgbxTiposArchivo = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipoArchivo = New Recursos.LabelCombo()
        Me.uxbtnAñadirTipoArchivo = New System.Windows.Forms.Button()
        Me.uxbtnBorrarTipoArchivo = New System.Windows.Forms.Button()
        Me.uxgrdTiposArchivo = New System.Windows.Forms.DataGridView()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbMatriz = New Recursos.LabelCombo()
        Me.uxcmbMatrizIntegrante = New Recursos.LabelCombo()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdMatrizArchivoIntegranteReclamacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdMatrizArchivoTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxTiposArchivo.SuspendLayout()
        CType(Me.uxgrdTiposArchivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(501, 388)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(567, 388)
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
        Me.uxgbx.Controls.Add(Me.uxgbxTiposArchivo)
        Me.uxgbx.Controls.Add(Me.uxcmbMatriz)
        Me.uxgbx.Controls.Add(Me.uxcmbMatrizIntegrante)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(621, 419)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la reclamación"
        '
        'uxgbxTiposArchivo
        '
        Me.uxgbxTiposArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxcmbTipoArchivo)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxbtnAñadirTipoArchivo)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxbtnBorrarTipoArchivo)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxgrdTiposArchivo)
        Me.uxgbxTiposArchivo.Location = New System.Drawing.Point(6, 225)
        Me.uxgbxTiposArchivo.Name = "uxgbxTiposArchivo"
        Me.uxgbxTiposArchivo.Size = New System.Drawing.Size(608, 188)
        Me.uxgbxTiposArchivo.TabIndex = 7
        Me.uxgbxTiposArchivo.TabStop = False
        Me.uxgbxTiposArchivo.Text = "Tipos de archivos"
        '
        'uxcmbTipoArchivo
        '
        Me.uxcmbTipoArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoArchivo.AutoCargarDatos = True
        Me.uxcmbTipoArchivo.AutoCubrir = False
        Me.uxcmbTipoArchivo.AutoGuardar = False
        Me.uxcmbTipoArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoArchivo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoArchivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoArchivo.FormularioLink = Nothing
        Me.uxcmbTipoArchivo.Label.AutoSize = True
        Me.uxcmbTipoArchivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoArchivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoArchivo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoArchivo.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbTipoArchivo.Label.TabIndex = 0
        Me.uxcmbTipoArchivo.Label.Text = "Tipo de archivo"
        Me.uxcmbTipoArchivo.Location = New System.Drawing.Point(9, 14)
        Me.uxcmbTipoArchivo.MargenPanelControles = -30
        Me.uxcmbTipoArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoArchivo.MiembroMostrar = "TipoArchivo"
        Me.uxcmbTipoArchivo.MiembroValor = "IdMatrizArchivoTipoArchivo"
        Me.uxcmbTipoArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoArchivo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Libre
        Me.uxcmbTipoArchivo.Name = "uxcmbTipoArchivo"
        Me.uxcmbTipoArchivo.NombreCampo = ""
        Me.uxcmbTipoArchivo.NombreParametro = ""
        Me.uxcmbTipoArchivo.ProcSelect = "up_MatrizArchivos_TiposArchivos_Select"
        Me.uxcmbTipoArchivo.SeleccionarSiempre = True
        Me.uxcmbTipoArchivo.Size = New System.Drawing.Size(517, 24)
        Me.uxcmbTipoArchivo.TabIndex = 4
        Me.uxcmbTipoArchivo.UsarComboEscribe = True
        '
        'uxbtnAñadirTipoArchivo
        '
        Me.uxbtnAñadirTipoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirTipoArchivo.Location = New System.Drawing.Point(552, 15)
        Me.uxbtnAñadirTipoArchivo.Name = "uxbtnAñadirTipoArchivo"
        Me.uxbtnAñadirTipoArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirTipoArchivo.TabIndex = 1
        Me.uxbtnAñadirTipoArchivo.Tag = "Anadir16"
        Me.uxbtnAñadirTipoArchivo.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarTipoArchivo
        '
        Me.uxbtnBorrarTipoArchivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarTipoArchivo.Location = New System.Drawing.Point(578, 15)
        Me.uxbtnBorrarTipoArchivo.Name = "uxbtnBorrarTipoArchivo"
        Me.uxbtnBorrarTipoArchivo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnBorrarTipoArchivo.TabIndex = 2
        Me.uxbtnBorrarTipoArchivo.Tag = "CheckNo16"
        Me.uxbtnBorrarTipoArchivo.UseVisualStyleBackColor = True
        '
        'uxgrdTiposArchivo
        '
        Me.uxgrdTiposArchivo.AllowUserToAddRows = False
        Me.uxgrdTiposArchivo.AllowUserToDeleteRows = False
        Me.uxgrdTiposArchivo.AllowUserToResizeRows = False
        Me.uxgrdTiposArchivo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposArchivo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdTiposArchivo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdTiposArchivo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo, Me.uxColumnIdMatrizArchivoIntegranteReclamacion, Me.uxColumnIdMatrizArchivoTipoArchivo, Me.uxColumnTipoArchivo})
        Me.uxgrdTiposArchivo.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdTiposArchivo.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdTiposArchivo.Location = New System.Drawing.Point(6, 40)
        Me.uxgrdTiposArchivo.Name = "uxgrdTiposArchivo"
        Me.uxgrdTiposArchivo.ReadOnly = True
        Me.uxgrdTiposArchivo.RowHeadersWidth = 10
        Me.uxgrdTiposArchivo.Size = New System.Drawing.Size(596, 144)
        Me.uxgrdTiposArchivo.TabIndex = 3
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxcmbMatriz
        '
        Me.uxcmbMatriz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbMatriz.AutoCargarDatos = True
        Me.uxcmbMatriz.AutoGuardar = False
        Me.uxcmbMatriz.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatriz.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMatriz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMatriz.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbMatriz.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbMatriz.FormularioLink = Nothing
        Me.uxcmbMatriz.Label.AutoSize = True
        Me.uxcmbMatriz.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatriz.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMatriz.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMatriz.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMatriz.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxcmbMatriz.Label.TabIndex = 0
        Me.uxcmbMatriz.Label.Text = "Matriz"
        Me.uxcmbMatriz.Location = New System.Drawing.Point(15, 27)
        Me.uxcmbMatriz.MargenPanelControles = -50
        Me.uxcmbMatriz.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMatriz.MiembroMostrar = "Nombre"
        Me.uxcmbMatriz.MiembroValor = "IdMatrizArchivo"
        Me.uxcmbMatriz.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMatriz.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Libre
        Me.uxcmbMatriz.Name = "uxcmbMatriz"
        Me.uxcmbMatriz.NombreCampo = "IdMatrizArchivo"
        Me.uxcmbMatriz.NombreParametro = "@IdMatrizArchivo"
        Me.uxcmbMatriz.ProcSelect = "up_MatrizArchivos_Select_Corto"
        Me.uxcmbMatriz.SeleccionarSiempre = True
        Me.uxcmbMatriz.Size = New System.Drawing.Size(588, 24)
        Me.uxcmbMatriz.TabIndex = 0
        Me.uxcmbMatriz.UsarComboEscribe = True
        '
        'uxcmbMatrizIntegrante
        '
        Me.uxcmbMatrizIntegrante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbMatrizIntegrante.AutoCargarDatos = True
        Me.uxcmbMatrizIntegrante.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizIntegrante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMatrizIntegrante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMatrizIntegrante.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbMatrizIntegrante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbMatrizIntegrante.FormularioLink = Nothing
        Me.uxcmbMatrizIntegrante.Label.AutoSize = True
        Me.uxcmbMatrizIntegrante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizIntegrante.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMatrizIntegrante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMatrizIntegrante.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMatrizIntegrante.Label.Size = New System.Drawing.Size(55, 13)
        Me.uxcmbMatrizIntegrante.Label.TabIndex = 0
        Me.uxcmbMatrizIntegrante.Label.Text = "Integrante"
        Me.uxcmbMatrizIntegrante.Location = New System.Drawing.Point(15, 54)
        Me.uxcmbMatrizIntegrante.MargenPanelControles = -50
        Me.uxcmbMatrizIntegrante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMatrizIntegrante.MiembroMostrar = "Propietario"
        Me.uxcmbMatrizIntegrante.MiembroValor = "IdMatrizArchivoIntegrante"
        Me.uxcmbMatrizIntegrante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMatrizIntegrante.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Libre
        Me.uxcmbMatrizIntegrante.Name = "uxcmbMatrizIntegrante"
        Me.uxcmbMatrizIntegrante.NombreCampo = "IdMatrizArchivoIntegrante"
        Me.uxcmbMatrizIntegrante.NombreParametro = "@IdMatrizArchivoIntegrante"
        Me.uxcmbMatrizIntegrante.ProcSelect = "up_MatrizArchivosIntegrantes_Select"
        Me.uxcmbMatrizIntegrante.SeleccionarSiempre = True
        Me.uxcmbMatrizIntegrante.Size = New System.Drawing.Size(588, 24)
        Me.uxcmbMatrizIntegrante.TabIndex = 1
        Me.uxcmbMatrizIntegrante.UsarComboEscribe = True
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaMesActual
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(15, 80)
        Me.uxpckFecha.MargenPanelControles = -50
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(158, 24)
        Me.uxpckFecha.TabIndex = 2
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.AcceptsReturn = True
        Me.uxtxtDescripcion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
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
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(15, 109)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(588, 113)
        Me.uxtxtDescripcion.TabIndex = 3
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo
        '
        Me.uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo.DataPropertyName = "IdMatrizArchivoIntegranteReclamacionTipoArchivo"
        Me.uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo.HeaderText = "IdMatrizArchivoIntegranteReclamacionTipoArchivo"
        Me.uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo.Name = "uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo"
        Me.uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo.ReadOnly = True
        Me.uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo.Visible = False
        '
        'uxColumnIdMatrizArchivoIntegranteReclamacion
        '
        Me.uxColumnIdMatrizArchivoIntegranteReclamacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnIdMatrizArchivoIntegranteReclamacion.DataPropertyName = "IdMatrizArchivoIntegranteReclamacion"
        Me.uxColumnIdMatrizArchivoIntegranteReclamacion.HeaderText = "IdMatrizArchivoIntegranteReclamacion"
        Me.uxColumnIdMatrizArchivoIntegranteReclamacion.Name = "uxColumnIdMatrizArchivoIntegranteReclamacion"
        Me.uxColumnIdMatrizArchivoIntegranteReclamacion.ReadOnly = True
        Me.uxColumnIdMatrizArchivoIntegranteReclamacion.Visible = False
        '
        'uxColumnIdMatrizArchivoTipoArchivo
        '
        Me.uxColumnIdMatrizArchivoTipoArchivo.DataPropertyName = "IdMatrizArchivoTipoArchivo"
        Me.uxColumnIdMatrizArchivoTipoArchivo.HeaderText = "IdMatrizArchivoTipoArchivo"
        Me.uxColumnIdMatrizArchivoTipoArchivo.Name = "uxColumnIdMatrizArchivoTipoArchivo"
        Me.uxColumnIdMatrizArchivoTipoArchivo.ReadOnly = True
        Me.uxColumnIdMatrizArchivoTipoArchivo.Visible = False
        '
        'uxColumnTipoArchivo
        '
        Me.uxColumnTipoArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnTipoArchivo.DataPropertyName = "TipoArchivo"
        Me.uxColumnTipoArchivo.HeaderText = "Tipo archivo"
        Me.uxColumnTipoArchivo.Name = "uxColumnTipoArchivo"
        Me.uxColumnTipoArchivo.ReadOnly = True
        '
        'MatrizArchivosReclamacionesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "MatrizArchivosReclamacionesModiForm"
        Me.NombreId = "@IdMatrizArchivoIntegranteReclamacion"
        Me.NombreIdRegistro = "IdMatrizArchivoIntegranteReclamacion"
        Me.ProcDelete = "up_MatrizArchivosIntegrantesReclamaciones_Delete"
        Me.ProcInsert = "up_MatrizArchivosIntegrantesReclamaciones_Insert"
        Me.ProcSelect = "up_MatrizArchivosIntegrantesReclamaciones_Select"
        Me.ProcUpdate = "up_MatrizArchivosIntegrantesReclamaciones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Atencion16"
        Me.Text = "Añadir / modificar reclamación de documentación a integrantes"
        TooltipRowConfirmar1.Control = Me.uxbtnGuardar
        TooltipRowConfirmar1.Texto = "Guarda los cambios realizados."
        TooltipRowSalir1.Control = Me.uxbtnSalir
        TooltipRowSalir1.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(TooltipRowConfirmar1)
        Me.ToolTipColeccion.Add(TooltipRowSalir1)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxTiposArchivo.ResumeLayout(False)
        CType(Me.uxgrdTiposArchivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxcmbMatrizIntegrante As Recursos.LabelCombo
    Friend WithEvents uxcmbMatriz As Recursos.LabelCombo
    Friend WithEvents uxgbxTiposArchivo As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnAñadirTipoArchivo As System.Windows.Forms.Button
    Friend WithEvents uxbtnBorrarTipoArchivo As System.Windows.Forms.Button
    Friend WithEvents uxgrdTiposArchivo As System.Windows.Forms.DataGridView
    Protected Friend WithEvents uxcmbTipoArchivo As Recursos.LabelCombo
    Friend WithEvents uxColumnIdMatrizArchivoIntegranteReclamacionTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMatrizArchivoIntegranteReclamacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMatrizArchivoTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
