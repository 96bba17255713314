Partial Class AulasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxPanelDireccion = New Recursos.PanelDireccion()
        Me.uxtxtObservaciones = New Recursos.LabelText()
        Me.uxtxtSituacionEnCentro = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxtxtSuperficie = New Recursos.LabelText()
        Me.uxtxtCapacidadAlumnos = New Recursos.LabelText()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxgrdHorarioDias = New System.Windows.Forms.DataGridView()
        Me.uxColumnCabeceras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbPropietario = New Recursos.LabelCombo()
        Me.uxfndPropietario = New Recursos.LabelBuscar()
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo()
        Me.uxbtnAñadirPropietario = New System.Windows.Forms.Button()
        Me.uxbtnEliminarPropietario = New System.Windows.Forms.Button()
        Me.uxgrdPropietarios = New System.Windows.Forms.DataGridView()
        Me.uxColumnPropietariosIdAulaPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPropietariosIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPropietariosIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPropietariosTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPropietariosPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxlblHorasAsignadas = New System.Windows.Forms.Label()
        Me.uxlblNumeroHorasAsignadas = New System.Windows.Forms.Label()
        Me.uxpckHora = New System.Windows.Forms.DateTimePicker()
        Me.uxchkDomingo = New Recursos.CheckBoxI()
        Me.uxchkSabado = New Recursos.CheckBoxI()
        Me.uxchkViernes = New Recursos.CheckBoxI()
        Me.uxchkJueves = New Recursos.CheckBoxI()
        Me.uxchkMiercoles = New Recursos.CheckBoxI()
        Me.uxchkMartes = New Recursos.CheckBoxI()
        Me.uxchkLunes = New Recursos.CheckBoxI()
        Me.uxlblDiaSemana = New System.Windows.Forms.Label()
        Me.uxtxtDescripcionHorario = New Recursos.LabelText()
        Me.uxfndTipoMaterial = New Recursos.LabelBuscar()
        Me.uxbtnEquipamientoEliminar = New System.Windows.Forms.Button()
        Me.uxbtnEquipamientoNuevo = New System.Windows.Forms.Button()
        Me.uxtxtOtrosMateriales = New Recursos.LabelText()
        Me.uxTabControl = New System.Windows.Forms.TabControl()
        Me.uxTabPagePropietarios = New System.Windows.Forms.TabPage()
        Me.uxTabPageHorarioDias = New System.Windows.Forms.TabPage()
        Me.uxtxtHorarioUtilizacion = New Recursos.LabelText()
        Me.uxtxtDiasUso = New Recursos.LabelText()
        Me.uxTabPageEquipamientoCentro = New System.Windows.Forms.TabPage()
        Me.uxtxtDescripcionMaterial = New Recursos.LabelText()
        Me.uxgrdEquipamiento = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdAulaTipoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoMaterial2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdHorarioDias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdPropietarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPagePropietarios.SuspendLayout()
        Me.uxTabPageHorarioDias.SuspendLayout()
        Me.uxTabPageEquipamientoCentro.SuspendLayout()
        CType(Me.uxgrdEquipamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 2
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
        Me.uxbtnSalir.TabIndex = 3
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxPanelDireccion)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxtxtSituacionEnCentro)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxtxtSuperficie)
        Me.uxgbx.Controls.Add(Me.uxtxtCapacidadAlumnos)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 257)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del aula"
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 60
        Me.uxPanelDireccion.Location = New System.Drawing.Point(17, 67)
        Me.uxPanelDireccion.MargenPanelControles = -49
        Me.uxPanelDireccion.MiembroMostrarPaises = "Nombre"
        Me.uxPanelDireccion.MiembroMostrarProvincias = "Nombre"
        Me.uxPanelDireccion.MiembroValorPaises = "IdPais"
        Me.uxPanelDireccion.MiembroValorProvincias = "IdProvincia"
        Me.uxPanelDireccion.MostrarLongitudLatitud = False
        Me.uxPanelDireccion.Name = "uxPanelDireccion"
        Me.uxPanelDireccion.ProcedimientoPaises = "up_Paises_Select"
        Me.uxPanelDireccion.ProcedimientoProvincias = "up_Provincias_Select"
        Me.uxPanelDireccion.Size = New System.Drawing.Size(468, 92)
        Me.uxPanelDireccion.TabIndex = 3
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.MultiLinea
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
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(506, 160)
        Me.uxtxtObservaciones.MargenPanelControles = -30
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(470, 87)
        Me.uxtxtObservaciones.TabIndex = 6
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtSituacionEnCentro
        '
        Me.uxtxtSituacionEnCentro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtSituacionEnCentro.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSituacionEnCentro.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtSituacionEnCentro.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtSituacionEnCentro.Estilo = Recursos.LabelBase.EstiloControl.MultiLinea
        Me.uxtxtSituacionEnCentro.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtSituacionEnCentro.Formato = Nothing
        Me.uxtxtSituacionEnCentro.Label.AutoSize = True
        Me.uxtxtSituacionEnCentro.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSituacionEnCentro.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtSituacionEnCentro.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtSituacionEnCentro.Label.Name = "uxlblEtiqueta"
        Me.uxtxtSituacionEnCentro.Label.Size = New System.Drawing.Size(110, 13)
        Me.uxtxtSituacionEnCentro.Label.TabIndex = 0
        Me.uxtxtSituacionEnCentro.Label.Text = "Situación en el centro"
        Me.uxtxtSituacionEnCentro.Location = New System.Drawing.Point(16, 160)
        Me.uxtxtSituacionEnCentro.MargenPanelControles = -30
        Me.uxtxtSituacionEnCentro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtSituacionEnCentro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtSituacionEnCentro.Multiline = True
        Me.uxtxtSituacionEnCentro.Name = "uxtxtSituacionEnCentro"
        Me.uxtxtSituacionEnCentro.NombreCampo = "SituacionEnCentro"
        Me.uxtxtSituacionEnCentro.NombreParametro = "@SituacionEnCentro"
        Me.uxtxtSituacionEnCentro.Size = New System.Drawing.Size(469, 87)
        Me.uxtxtSituacionEnCentro.TabIndex = 4
        Me.uxtxtSituacionEnCentro.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtSituacionEnCentro.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(16, 19)
        Me.uxtxtNombre.MargenPanelControles = -30
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(964, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtSuperficie
        '
        Me.uxtxtSuperficie.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSuperficie.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtSuperficie.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtSuperficie.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtSuperficie.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtSuperficie.Formato = Nothing
        Me.uxtxtSuperficie.ForzarCero = True
        Me.uxtxtSuperficie.Label.AutoSize = True
        Me.uxtxtSuperficie.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSuperficie.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtSuperficie.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtSuperficie.Label.Name = "uxlblEtiqueta"
        Me.uxtxtSuperficie.Label.Size = New System.Drawing.Size(71, 13)
        Me.uxtxtSuperficie.Label.TabIndex = 0
        Me.uxtxtSuperficie.Label.Text = "Superficie m2"
        Me.uxtxtSuperficie.Location = New System.Drawing.Point(16, 43)
        Me.uxtxtSuperficie.MargenPanelControles = -30
        Me.uxtxtSuperficie.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtSuperficie.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtSuperficie.Name = "uxtxtSuperficie"
        Me.uxtxtSuperficie.NombreCampo = "Superficie"
        Me.uxtxtSuperficie.NombreParametro = "@Superficie"
        Me.uxtxtSuperficie.Size = New System.Drawing.Size(152, 24)
        Me.uxtxtSuperficie.TabIndex = 1
        Me.uxtxtSuperficie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtSuperficie.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.DecimalPositivo
        '
        'uxtxtCapacidadAlumnos
        '
        Me.uxtxtCapacidadAlumnos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCapacidadAlumnos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCapacidadAlumnos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCapacidadAlumnos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCapacidadAlumnos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCapacidadAlumnos.Formato = Nothing
        Me.uxtxtCapacidadAlumnos.ForzarCero = True
        Me.uxtxtCapacidadAlumnos.Label.AutoSize = True
        Me.uxtxtCapacidadAlumnos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCapacidadAlumnos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCapacidadAlumnos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCapacidadAlumnos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCapacidadAlumnos.Label.TabIndex = 0
        Me.uxtxtCapacidadAlumnos.Label.Text = "Capacidad alumnos"
        Me.uxtxtCapacidadAlumnos.Location = New System.Drawing.Point(273, 43)
        Me.uxtxtCapacidadAlumnos.MargenPanelControles = 50
        Me.uxtxtCapacidadAlumnos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCapacidadAlumnos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCapacidadAlumnos.Name = "uxtxtCapacidadAlumnos"
        Me.uxtxtCapacidadAlumnos.NombreCampo = "CapacidadAlumnos"
        Me.uxtxtCapacidadAlumnos.NombreParametro = "@CapacidadAlumnos"
        Me.uxtxtCapacidadAlumnos.Size = New System.Drawing.Size(212, 24)
        Me.uxtxtCapacidadAlumnos.TabIndex = 2
        Me.uxtxtCapacidadAlumnos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtCapacidadAlumnos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.EnteroPositivo
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.MultiLinea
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
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(506, 43)
        Me.uxtxtDescripcion.MargenPanelControles = -30
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(474, 111)
        Me.uxtxtDescripcion.TabIndex = 5
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxgrdHorarioDias
        '
        Me.uxgrdHorarioDias.AllowUserToAddRows = False
        Me.uxgrdHorarioDias.AllowUserToDeleteRows = False
        Me.uxgrdHorarioDias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdHorarioDias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdHorarioDias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCabeceras})
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdHorarioDias, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdHorarioDias.Location = New System.Drawing.Point(6, 132)
        Me.uxgrdHorarioDias.MultiSelect = False
        Me.uxgrdHorarioDias.Name = "uxgrdHorarioDias"
        Me.uxgrdHorarioDias.ReadOnly = True
        Me.uxgrdHorarioDias.Size = New System.Drawing.Size(964, 176)
        Me.uxgrdHorarioDias.TabIndex = 13
        '
        'uxColumnCabeceras
        '
        Me.uxColumnCabeceras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        Me.uxColumnCabeceras.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnCabeceras.Frozen = True
        Me.uxColumnCabeceras.HeaderText = ""
        Me.uxColumnCabeceras.MinimumWidth = 50
        Me.uxColumnCabeceras.Name = "uxColumnCabeceras"
        Me.uxColumnCabeceras.ReadOnly = True
        Me.uxColumnCabeceras.Width = 150
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxcmbPropietario
        '
        Me.uxcmbPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPropietario.AutoCubrir = False
        Me.uxcmbPropietario.AutoGuardar = False
        Me.uxcmbPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPropietario.FormularioLink = Nothing
        Me.uxcmbPropietario.Label.AutoSize = True
        Me.uxcmbPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPropietario.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxcmbPropietario.Label.TabIndex = 0
        Me.uxcmbPropietario.Label.Text = "Propietario"
        Me.uxcmbPropietario.Location = New System.Drawing.Point(253, 12)
        Me.uxcmbPropietario.MargenPanelControles = -50
        Me.uxcmbPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPropietario.MiembroMostrar = "Denominacion"
        Me.uxcmbPropietario.MiembroValor = "IdCentro"
        Me.uxcmbPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.AutoSeleccion
        Me.uxcmbPropietario.Name = "uxcmbPropietario"
        Me.uxcmbPropietario.NombreCampo = Nothing
        Me.uxcmbPropietario.NombreParametro = Nothing
        Me.uxcmbPropietario.ProcSelect = "up_sepe_Centros_Select"
        Me.uxcmbPropietario.SeleccionarSiempre = True
        Me.uxcmbPropietario.Size = New System.Drawing.Size(657, 24)
        Me.uxcmbPropietario.TabIndex = 1
        Me.uxcmbPropietario.UsarComboEscribe = True
        '
        'uxfndPropietario
        '
        Me.uxfndPropietario.AnchoListBox = 0
        Me.uxfndPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario.AutoCargarDatos = True
        Me.uxfndPropietario.AutoCubrir = False
        Me.uxfndPropietario.AutoGuardar = False
        Me.uxfndPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Buscador = True
        Me.uxfndPropietario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.POR_PROCEDIMIENTO
        Me.uxfndPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario.ControlEnlazado = Nothing
        Me.uxfndPropietario.DataTable = Nothing
        Me.uxfndPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPropietario.Habilitado = True
        Me.uxfndPropietario.IgnorarAcentos = False
        Me.uxfndPropietario.Label.AutoSize = True
        Me.uxfndPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxfndPropietario.Label.TabIndex = 0
        Me.uxfndPropietario.Label.Text = "Propietario"
        Me.uxfndPropietario.Location = New System.Drawing.Point(253, 12)
        Me.uxfndPropietario.MargenPanelControles = -50
        Me.uxfndPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario.MiembroFiltrar = Nothing
        Me.uxfndPropietario.MiembroMostrar = Nothing
        Me.uxfndPropietario.MiembroValor = Nothing
        Me.uxfndPropietario.MiembroValorSecundario = Nothing
        Me.uxfndPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario.Name = "uxfndPropietario"
        Me.uxfndPropietario.NombreCampo = Nothing
        Me.uxfndPropietario.NombreCampoMostrar = Nothing
        Me.uxfndPropietario.NombreParametro = Nothing
        Me.uxfndPropietario.NombreParametroFiltrado = Nothing
        Me.uxfndPropietario.ProcSelect = Nothing
        Me.uxfndPropietario.Size = New System.Drawing.Size(657, 24)
        Me.uxfndPropietario.TabIndex = 9
        Me.uxfndPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.AutoCubrir = False
        Me.uxcmbTipoPropietario.AutoGuardar = False
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario.FormularioLink = Nothing
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Tipo propietario"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(9, 12)
        Me.uxcmbTipoPropietario.MargenPanelControles = -30
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.AutoSeleccion
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = Nothing
        Me.uxcmbTipoPropietario.NombreParametro = Nothing
        Me.uxcmbTipoPropietario.ProcSelect = "up_au_AulasTiposPropietario_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(223, 24)
        Me.uxcmbTipoPropietario.TabIndex = 0
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
        '
        'uxbtnAñadirPropietario
        '
        Me.uxbtnAñadirPropietario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirPropietario.Location = New System.Drawing.Point(937, 12)
        Me.uxbtnAñadirPropietario.Name = "uxbtnAñadirPropietario"
        Me.uxbtnAñadirPropietario.Size = New System.Drawing.Size(23, 23)
        Me.uxbtnAñadirPropietario.TabIndex = 2
        Me.uxbtnAñadirPropietario.Tag = "Anadir16"
        Me.uxbtnAñadirPropietario.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarPropietario
        '
        Me.uxbtnEliminarPropietario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarPropietario.Location = New System.Drawing.Point(962, 12)
        Me.uxbtnEliminarPropietario.Name = "uxbtnEliminarPropietario"
        Me.uxbtnEliminarPropietario.Size = New System.Drawing.Size(23, 23)
        Me.uxbtnEliminarPropietario.TabIndex = 3
        Me.uxbtnEliminarPropietario.Tag = "CheckNo16"
        Me.uxbtnEliminarPropietario.UseVisualStyleBackColor = True
        '
        'uxgrdPropietarios
        '
        Me.uxgrdPropietarios.AllowUserToAddRows = False
        Me.uxgrdPropietarios.AllowUserToDeleteRows = False
        Me.uxgrdPropietarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPropietarios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdPropietarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPropietarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnPropietariosIdAulaPropietario, Me.uxColumnPropietariosIdTipoPropietario, Me.uxColumnPropietariosIdPropietario, Me.uxColumnPropietariosTipoPropietario, Me.uxColumnPropietariosPropietario})
        Me.uxgrdPropietarios.Location = New System.Drawing.Point(9, 37)
        Me.uxgrdPropietarios.Name = "uxgrdPropietarios"
        Me.uxgrdPropietarios.ReadOnly = True
        Me.uxgrdPropietarios.RowHeadersWidth = 23
        Me.uxgrdPropietarios.Size = New System.Drawing.Size(974, 359)
        Me.uxgrdPropietarios.TabIndex = 4
        '
        'uxColumnPropietariosIdAulaPropietario
        '
        Me.uxColumnPropietariosIdAulaPropietario.DataPropertyName = "IdAulaPropietario"
        Me.uxColumnPropietariosIdAulaPropietario.HeaderText = "IdAulaPropietario"
        Me.uxColumnPropietariosIdAulaPropietario.Name = "uxColumnPropietariosIdAulaPropietario"
        Me.uxColumnPropietariosIdAulaPropietario.ReadOnly = True
        Me.uxColumnPropietariosIdAulaPropietario.Visible = False
        '
        'uxColumnPropietariosIdTipoPropietario
        '
        Me.uxColumnPropietariosIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnPropietariosIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnPropietariosIdTipoPropietario.Name = "uxColumnPropietariosIdTipoPropietario"
        Me.uxColumnPropietariosIdTipoPropietario.ReadOnly = True
        Me.uxColumnPropietariosIdTipoPropietario.Visible = False
        '
        'uxColumnPropietariosIdPropietario
        '
        Me.uxColumnPropietariosIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnPropietariosIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnPropietariosIdPropietario.Name = "uxColumnPropietariosIdPropietario"
        Me.uxColumnPropietariosIdPropietario.ReadOnly = True
        Me.uxColumnPropietariosIdPropietario.Visible = False
        '
        'uxColumnPropietariosTipoPropietario
        '
        Me.uxColumnPropietariosTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnPropietariosTipoPropietario.HeaderText = "Tipo propietario"
        Me.uxColumnPropietariosTipoPropietario.Name = "uxColumnPropietariosTipoPropietario"
        Me.uxColumnPropietariosTipoPropietario.ReadOnly = True
        '
        'uxColumnPropietariosPropietario
        '
        Me.uxColumnPropietariosPropietario.DataPropertyName = "Propietario"
        Me.uxColumnPropietariosPropietario.HeaderText = "Propietario"
        Me.uxColumnPropietariosPropietario.Name = "uxColumnPropietariosPropietario"
        Me.uxColumnPropietariosPropietario.ReadOnly = True
        '
        'uxlblHorasAsignadas
        '
        Me.uxlblHorasAsignadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblHorasAsignadas.AutoSize = True
        Me.uxlblHorasAsignadas.Location = New System.Drawing.Point(885, 110)
        Me.uxlblHorasAsignadas.Name = "uxlblHorasAsignadas"
        Me.uxlblHorasAsignadas.Size = New System.Drawing.Size(85, 13)
        Me.uxlblHorasAsignadas.TabIndex = 12
        Me.uxlblHorasAsignadas.Text = "horas asignadas"
        '
        'uxlblNumeroHorasAsignadas
        '
        Me.uxlblNumeroHorasAsignadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblNumeroHorasAsignadas.Location = New System.Drawing.Point(800, 110)
        Me.uxlblNumeroHorasAsignadas.Name = "uxlblNumeroHorasAsignadas"
        Me.uxlblNumeroHorasAsignadas.Size = New System.Drawing.Size(88, 18)
        Me.uxlblNumeroHorasAsignadas.TabIndex = 11
        Me.uxlblNumeroHorasAsignadas.Text = "0,0"
        Me.uxlblNumeroHorasAsignadas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'uxpckHora
        '
        Me.uxpckHora.CustomFormat = "HH:mm"
        Me.uxpckHora.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckHora.Location = New System.Drawing.Point(529, 167)
        Me.uxpckHora.Name = "uxpckHora"
        Me.uxpckHora.ShowUpDown = True
        Me.uxpckHora.Size = New System.Drawing.Size(53, 21)
        Me.uxpckHora.TabIndex = 14
        Me.uxpckHora.Visible = False
        '
        'uxchkDomingo
        '
        Me.uxchkDomingo.AutoSize = True
        Me.uxchkDomingo.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkDomingo.Location = New System.Drawing.Point(274, 95)
        Me.uxchkDomingo.Name = "uxchkDomingo"
        Me.uxchkDomingo.Size = New System.Drawing.Size(18, 31)
        Me.uxchkDomingo.TabIndex = 9
        Me.uxchkDomingo.Text = "D"
        Me.uxchkDomingo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkDomingo.UseVisualStyleBackColor = True
        '
        'uxchkSabado
        '
        Me.uxchkSabado.AutoSize = True
        Me.uxchkSabado.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkSabado.Location = New System.Drawing.Point(245, 95)
        Me.uxchkSabado.Name = "uxchkSabado"
        Me.uxchkSabado.Size = New System.Drawing.Size(17, 31)
        Me.uxchkSabado.TabIndex = 8
        Me.uxchkSabado.Text = "S"
        Me.uxchkSabado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkSabado.UseVisualStyleBackColor = True
        '
        'uxchkViernes
        '
        Me.uxchkViernes.AutoSize = True
        Me.uxchkViernes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkViernes.Location = New System.Drawing.Point(216, 95)
        Me.uxchkViernes.Name = "uxchkViernes"
        Me.uxchkViernes.Size = New System.Drawing.Size(17, 31)
        Me.uxchkViernes.TabIndex = 7
        Me.uxchkViernes.Text = "V"
        Me.uxchkViernes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkViernes.UseVisualStyleBackColor = True
        '
        'uxchkJueves
        '
        Me.uxchkJueves.AutoSize = True
        Me.uxchkJueves.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkJueves.Location = New System.Drawing.Point(188, 95)
        Me.uxchkJueves.Name = "uxchkJueves"
        Me.uxchkJueves.Size = New System.Drawing.Size(16, 31)
        Me.uxchkJueves.TabIndex = 6
        Me.uxchkJueves.Text = "J"
        Me.uxchkJueves.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkJueves.UseVisualStyleBackColor = True
        '
        'uxchkMiercoles
        '
        Me.uxchkMiercoles.AutoSize = True
        Me.uxchkMiercoles.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkMiercoles.Location = New System.Drawing.Point(159, 95)
        Me.uxchkMiercoles.Name = "uxchkMiercoles"
        Me.uxchkMiercoles.Size = New System.Drawing.Size(17, 31)
        Me.uxchkMiercoles.TabIndex = 5
        Me.uxchkMiercoles.Text = "X"
        Me.uxchkMiercoles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkMiercoles.UseVisualStyleBackColor = True
        '
        'uxchkMartes
        '
        Me.uxchkMartes.AutoSize = True
        Me.uxchkMartes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkMartes.Location = New System.Drawing.Point(128, 95)
        Me.uxchkMartes.Name = "uxchkMartes"
        Me.uxchkMartes.Size = New System.Drawing.Size(19, 31)
        Me.uxchkMartes.TabIndex = 4
        Me.uxchkMartes.Text = "M"
        Me.uxchkMartes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkMartes.UseVisualStyleBackColor = True
        '
        'uxchkLunes
        '
        Me.uxchkLunes.AutoSize = True
        Me.uxchkLunes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkLunes.Location = New System.Drawing.Point(100, 95)
        Me.uxchkLunes.Name = "uxchkLunes"
        Me.uxchkLunes.Size = New System.Drawing.Size(16, 31)
        Me.uxchkLunes.TabIndex = 3
        Me.uxchkLunes.Text = "L"
        Me.uxchkLunes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkLunes.UseVisualStyleBackColor = True
        '
        'uxlblDiaSemana
        '
        Me.uxlblDiaSemana.AutoSize = True
        Me.uxlblDiaSemana.Location = New System.Drawing.Point(5, 96)
        Me.uxlblDiaSemana.Name = "uxlblDiaSemana"
        Me.uxlblDiaSemana.Size = New System.Drawing.Size(88, 13)
        Me.uxlblDiaSemana.TabIndex = 2
        Me.uxlblDiaSemana.Text = "Día de la semana"
        '
        'uxtxtDescripcionHorario
        '
        Me.uxtxtDescripcionHorario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcionHorario.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionHorario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcionHorario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcionHorario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcionHorario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcionHorario.Formato = Nothing
        Me.uxtxtDescripcionHorario.Label.AutoSize = True
        Me.uxtxtDescripcionHorario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionHorario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcionHorario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcionHorario.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcionHorario.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcionHorario.Label.TabIndex = 0
        Me.uxtxtDescripcionHorario.Label.Text = "Descripción"
        Me.uxtxtDescripcionHorario.Location = New System.Drawing.Point(8, 21)
        Me.uxtxtDescripcionHorario.MargenPanelControles = -10
        Me.uxtxtDescripcionHorario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcionHorario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcionHorario.Name = "uxtxtDescripcionHorario"
        Me.uxtxtDescripcionHorario.NombreCampo = "DescripcionHorario"
        Me.uxtxtDescripcionHorario.NombreParametro = "@DescripcionHorario"
        Me.uxtxtDescripcionHorario.Size = New System.Drawing.Size(962, 24)
        Me.uxtxtDescripcionHorario.TabIndex = 0
        Me.uxtxtDescripcionHorario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcionHorario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxfndTipoMaterial
        '
        Me.uxfndTipoMaterial.AnchoListBox = 0
        Me.uxfndTipoMaterial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndTipoMaterial.AutoCargarDatos = True
        Me.uxfndTipoMaterial.AutoCubrir = False
        Me.uxfndTipoMaterial.AutoGuardar = False
        Me.uxfndTipoMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTipoMaterial.Buscador = True
        Me.uxfndTipoMaterial.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.POR_PROCEDIMIENTO
        Me.uxfndTipoMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndTipoMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndTipoMaterial.ControlEnlazado = Nothing
        Me.uxfndTipoMaterial.DataTable = Nothing
        Me.uxfndTipoMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndTipoMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndTipoMaterial.EstiloLink = True
        Me.uxfndTipoMaterial.Habilitado = True
        Me.uxfndTipoMaterial.IgnorarAcentos = True
        Me.uxfndTipoMaterial.Label.AutoSize = True
        Me.uxfndTipoMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTipoMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndTipoMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndTipoMaterial.Label.Name = "uxlblEtiqueta"
        Me.uxfndTipoMaterial.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxfndTipoMaterial.Label.TabIndex = 0
        Me.uxfndTipoMaterial.Label.Text = "Tipo material"
        Me.uxfndTipoMaterial.Location = New System.Drawing.Point(9, 12)
        Me.uxfndTipoMaterial.MantenerDatosParaSiguienteRegistro = False
        Me.uxfndTipoMaterial.MargenPanelControles = -30
        Me.uxfndTipoMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndTipoMaterial.MiembroFiltrar = "NombreTipo"
        Me.uxfndTipoMaterial.MiembroMostrar = "NombreTipo"
        Me.uxfndTipoMaterial.MiembroValor = "IdTipoMaterial"
        Me.uxfndTipoMaterial.MiembroValorSecundario = Nothing
        Me.uxfndTipoMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndTipoMaterial.Name = "uxfndTipoMaterial"
        Me.uxfndTipoMaterial.NombreCampo = "IdAcademia"
        Me.uxfndTipoMaterial.NombreCampoMostrar = "Cliente"
        Me.uxfndTipoMaterial.NombreParametro = "@IdAcademia"
        Me.uxfndTipoMaterial.NombreParametroFiltrado = "@NombreTipo"
        Me.uxfndTipoMaterial.ProcSelect = "up_TiposMateriales_Select"
        Me.uxfndTipoMaterial.Size = New System.Drawing.Size(466, 24)
        Me.uxfndTipoMaterial.TabIndex = 0
        Me.uxfndTipoMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndTipoMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxbtnEquipamientoEliminar
        '
        Me.uxbtnEquipamientoEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEquipamientoEliminar.Location = New System.Drawing.Point(961, 12)
        Me.uxbtnEquipamientoEliminar.Name = "uxbtnEquipamientoEliminar"
        Me.uxbtnEquipamientoEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEquipamientoEliminar.TabIndex = 2
        Me.uxbtnEquipamientoEliminar.Tag = "CheckNo16"
        Me.uxbtnEquipamientoEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnEquipamientoNuevo
        '
        Me.uxbtnEquipamientoNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEquipamientoNuevo.Location = New System.Drawing.Point(931, 12)
        Me.uxbtnEquipamientoNuevo.Name = "uxbtnEquipamientoNuevo"
        Me.uxbtnEquipamientoNuevo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEquipamientoNuevo.TabIndex = 1
        Me.uxbtnEquipamientoNuevo.Tag = "Anadir16"
        Me.uxbtnEquipamientoNuevo.UseVisualStyleBackColor = True
        '
        'uxtxtOtrosMateriales
        '
        Me.uxtxtOtrosMateriales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtOtrosMateriales.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOtrosMateriales.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtOtrosMateriales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtOtrosMateriales.Estilo = Recursos.LabelBase.EstiloControl.MultiLinea
        Me.uxtxtOtrosMateriales.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtOtrosMateriales.Formato = Nothing
        Me.uxtxtOtrosMateriales.Label.AutoSize = True
        Me.uxtxtOtrosMateriales.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOtrosMateriales.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtOtrosMateriales.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtOtrosMateriales.Label.Name = "uxlblEtiqueta"
        Me.uxtxtOtrosMateriales.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxtxtOtrosMateriales.Label.TabIndex = 0
        Me.uxtxtOtrosMateriales.Label.Text = "Otros materiales"
        Me.uxtxtOtrosMateriales.Location = New System.Drawing.Point(8, 290)
        Me.uxtxtOtrosMateriales.MargenPanelControles = -17
        Me.uxtxtOtrosMateriales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtOtrosMateriales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtOtrosMateriales.Multiline = True
        Me.uxtxtOtrosMateriales.Name = "uxtxtOtrosMateriales"
        Me.uxtxtOtrosMateriales.NombreCampo = "OtrosMateriales"
        Me.uxtxtOtrosMateriales.NombreParametro = "@OtrosMateriales"
        Me.uxtxtOtrosMateriales.Size = New System.Drawing.Size(977, 69)
        Me.uxtxtOtrosMateriales.TabIndex = 4
        Me.uxtxtOtrosMateriales.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtOtrosMateriales.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxTabControl
        '
        Me.uxTabControl.Controls.Add(Me.uxTabPagePropietarios)
        Me.uxTabControl.Controls.Add(Me.uxTabPageHorarioDias)
        Me.uxTabControl.Controls.Add(Me.uxTabPageEquipamientoCentro)
        Me.uxTabControl.Location = New System.Drawing.Point(12, 269)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(999, 439)
        Me.uxTabControl.TabIndex = 1
        '
        'uxTabPagePropietarios
        '
        Me.uxTabPagePropietarios.Controls.Add(Me.uxcmbPropietario)
        Me.uxTabPagePropietarios.Controls.Add(Me.uxfndPropietario)
        Me.uxTabPagePropietarios.Controls.Add(Me.uxgrdPropietarios)
        Me.uxTabPagePropietarios.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxTabPagePropietarios.Controls.Add(Me.uxbtnEliminarPropietario)
        Me.uxTabPagePropietarios.Controls.Add(Me.uxbtnAñadirPropietario)
        Me.uxTabPagePropietarios.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPagePropietarios.Name = "uxTabPagePropietarios"
        Me.uxTabPagePropietarios.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPagePropietarios.Size = New System.Drawing.Size(991, 413)
        Me.uxTabPagePropietarios.TabIndex = 1
        Me.uxTabPagePropietarios.Text = "Propietarios"
        Me.uxTabPagePropietarios.UseVisualStyleBackColor = True
        '
        'uxTabPageHorarioDias
        '
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxtxtHorarioUtilizacion)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxpckHora)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxtxtDiasUso)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxtxtDescripcionHorario)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxgrdHorarioDias)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxchkSabado)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxchkViernes)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxchkDomingo)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxlblDiaSemana)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxchkJueves)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxlblHorasAsignadas)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxchkMiercoles)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxchkMartes)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxchkLunes)
        Me.uxTabPageHorarioDias.Controls.Add(Me.uxlblNumeroHorasAsignadas)
        Me.uxTabPageHorarioDias.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageHorarioDias.Name = "uxTabPageHorarioDias"
        Me.uxTabPageHorarioDias.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageHorarioDias.Size = New System.Drawing.Size(991, 413)
        Me.uxTabPageHorarioDias.TabIndex = 3
        Me.uxTabPageHorarioDias.Text = "Horario de los días"
        Me.uxTabPageHorarioDias.UseVisualStyleBackColor = True
        '
        'uxtxtHorarioUtilizacion
        '
        Me.uxtxtHorarioUtilizacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtHorarioUtilizacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHorarioUtilizacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtHorarioUtilizacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtHorarioUtilizacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtHorarioUtilizacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtHorarioUtilizacion.Formato = Nothing
        Me.uxtxtHorarioUtilizacion.Label.AutoSize = True
        Me.uxtxtHorarioUtilizacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHorarioUtilizacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtHorarioUtilizacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtHorarioUtilizacion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtHorarioUtilizacion.Label.Size = New System.Drawing.Size(105, 13)
        Me.uxtxtHorarioUtilizacion.Label.TabIndex = 0
        Me.uxtxtHorarioUtilizacion.Label.Text = "Horario de utilización"
        Me.uxtxtHorarioUtilizacion.Location = New System.Drawing.Point(8, 56)
        Me.uxtxtHorarioUtilizacion.MargenPanelControles = -10
        Me.uxtxtHorarioUtilizacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtHorarioUtilizacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtHorarioUtilizacion.Name = "uxtxtHorarioUtilizacion"
        Me.uxtxtHorarioUtilizacion.NombreCampo = "HorarioUtilizacion"
        Me.uxtxtHorarioUtilizacion.NombreParametro = "@HorarioUtilizacion"
        Me.uxtxtHorarioUtilizacion.Size = New System.Drawing.Size(962, 24)
        Me.uxtxtHorarioUtilizacion.TabIndex = 1
        Me.uxtxtHorarioUtilizacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtHorarioUtilizacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtDiasUso
        '
        Me.uxtxtDiasUso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDiasUso.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDiasUso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDiasUso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDiasUso.Estilo = Recursos.LabelBase.EstiloControl.MultiLinea
        Me.uxtxtDiasUso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDiasUso.Formato = Nothing
        Me.uxtxtDiasUso.Label.AutoSize = True
        Me.uxtxtDiasUso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDiasUso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDiasUso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDiasUso.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDiasUso.Label.Size = New System.Drawing.Size(65, 13)
        Me.uxtxtDiasUso.Label.TabIndex = 0
        Me.uxtxtDiasUso.Label.Text = "Días de uso"
        Me.uxtxtDiasUso.Location = New System.Drawing.Point(319, 86)
        Me.uxtxtDiasUso.MargenPanelControles = -17
        Me.uxtxtDiasUso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDiasUso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDiasUso.Name = "uxtxtDiasUso"
        Me.uxtxtDiasUso.NombreCampo = "DiasUso"
        Me.uxtxtDiasUso.NombreParametro = "@DiasUso"
        Me.uxtxtDiasUso.Size = New System.Drawing.Size(366, 40)
        Me.uxtxtDiasUso.TabIndex = 10
        Me.uxtxtDiasUso.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDiasUso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxTabPageEquipamientoCentro
        '
        Me.uxTabPageEquipamientoCentro.Controls.Add(Me.uxtxtDescripcionMaterial)
        Me.uxTabPageEquipamientoCentro.Controls.Add(Me.uxgrdEquipamiento)
        Me.uxTabPageEquipamientoCentro.Controls.Add(Me.uxfndTipoMaterial)
        Me.uxTabPageEquipamientoCentro.Controls.Add(Me.uxbtnEquipamientoEliminar)
        Me.uxTabPageEquipamientoCentro.Controls.Add(Me.uxtxtOtrosMateriales)
        Me.uxTabPageEquipamientoCentro.Controls.Add(Me.uxbtnEquipamientoNuevo)
        Me.uxTabPageEquipamientoCentro.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageEquipamientoCentro.Name = "uxTabPageEquipamientoCentro"
        Me.uxTabPageEquipamientoCentro.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageEquipamientoCentro.Size = New System.Drawing.Size(991, 413)
        Me.uxTabPageEquipamientoCentro.TabIndex = 4
        Me.uxTabPageEquipamientoCentro.Text = "Equipamiento aportado por el centro"
        Me.uxTabPageEquipamientoCentro.UseVisualStyleBackColor = True
        '
        'uxtxtDescripcionMaterial
        '
        Me.uxtxtDescripcionMaterial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcionMaterial.AutoCubrir = False
        Me.uxtxtDescripcionMaterial.AutoGuardar = False
        Me.uxtxtDescripcionMaterial.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionMaterial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcionMaterial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcionMaterial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcionMaterial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcionMaterial.Formato = Nothing
        Me.uxtxtDescripcionMaterial.Label.AutoSize = True
        Me.uxtxtDescripcionMaterial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionMaterial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcionMaterial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcionMaterial.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcionMaterial.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcionMaterial.Label.TabIndex = 0
        Me.uxtxtDescripcionMaterial.Label.Text = "Descripción"
        Me.uxtxtDescripcionMaterial.Location = New System.Drawing.Point(496, 12)
        Me.uxtxtDescripcionMaterial.MargenPanelControles = -45
        Me.uxtxtDescripcionMaterial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcionMaterial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcionMaterial.Name = "uxtxtDescripcionMaterial"
        Me.uxtxtDescripcionMaterial.NombreCampo = "Descripcion"
        Me.uxtxtDescripcionMaterial.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcionMaterial.Size = New System.Drawing.Size(408, 24)
        Me.uxtxtDescripcionMaterial.TabIndex = 38
        Me.uxtxtDescripcionMaterial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcionMaterial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxgrdEquipamiento
        '
        Me.uxgrdEquipamiento.AllowUserToAddRows = False
        Me.uxgrdEquipamiento.AllowUserToDeleteRows = False
        Me.uxgrdEquipamiento.AllowUserToResizeRows = False
        Me.uxgrdEquipamiento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdEquipamiento.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdEquipamiento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdEquipamiento.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAulaTipoMaterial2, Me.uxColumnIdTipoMaterial2, Me.uxColumnTipoMaterial2, Me.uxColumnDescripcion2})
        Me.uxgrdEquipamiento.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdEquipamiento.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdEquipamiento.Location = New System.Drawing.Point(7, 39)
        Me.uxgrdEquipamiento.Name = "uxgrdEquipamiento"
        Me.uxgrdEquipamiento.ReadOnly = True
        Me.uxgrdEquipamiento.RowHeadersWidth = 10
        Me.uxgrdEquipamiento.Size = New System.Drawing.Size(978, 248)
        Me.uxgrdEquipamiento.TabIndex = 37
        '
        'uxColumnIdAulaTipoMaterial2
        '
        Me.uxColumnIdAulaTipoMaterial2.DataPropertyName = "IdAulaTipoMaterial"
        Me.uxColumnIdAulaTipoMaterial2.HeaderText = "IdAulaTipoMaterial"
        Me.uxColumnIdAulaTipoMaterial2.Name = "uxColumnIdAulaTipoMaterial2"
        Me.uxColumnIdAulaTipoMaterial2.ReadOnly = True
        Me.uxColumnIdAulaTipoMaterial2.Visible = False
        '
        'uxColumnIdTipoMaterial2
        '
        Me.uxColumnIdTipoMaterial2.DataPropertyName = "IdTipoMaterial"
        Me.uxColumnIdTipoMaterial2.HeaderText = "IdTIpoMaterial"
        Me.uxColumnIdTipoMaterial2.Name = "uxColumnIdTipoMaterial2"
        Me.uxColumnIdTipoMaterial2.ReadOnly = True
        Me.uxColumnIdTipoMaterial2.Visible = False
        '
        'uxColumnTipoMaterial2
        '
        Me.uxColumnTipoMaterial2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoMaterial2.DataPropertyName = "TipoMaterial"
        Me.uxColumnTipoMaterial2.HeaderText = "Tipo material"
        Me.uxColumnTipoMaterial2.Name = "uxColumnTipoMaterial2"
        Me.uxColumnTipoMaterial2.ReadOnly = True
        Me.uxColumnTipoMaterial2.Width = 450
        '
        'uxColumnDescripcion2
        '
        Me.uxColumnDescripcion2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion2.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion2.HeaderText = "Descripción"
        Me.uxColumnDescripcion2.Name = "uxColumnDescripcion2"
        Me.uxColumnDescripcion2.ReadOnly = True
        Me.uxColumnDescripcion2.Width = 500
        '
        'AulasModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.ActivarSeguimientoDeCambios = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AulasModiForm"
        Me.NombreId = "@IdAula"
        Me.NombreIdRegistro = "IdAula"
        Me.ProcDelete = "up_au_Aulas_Delete"
        Me.ProcInsert = "up_au_Aulas_Insert"
        Me.ProcSelect = "up_au_Aulas_Select"
        Me.ProcUpdate = "up_au_Aulas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pizarra16"
        Me.Text = "Añadir / modificar aula"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdHorarioDias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdPropietarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPagePropietarios.ResumeLayout(False)
        Me.uxTabPageHorarioDias.ResumeLayout(False)
        Me.uxTabPageHorarioDias.PerformLayout()
        Me.uxTabPageEquipamientoCentro.ResumeLayout(False)
        CType(Me.uxgrdEquipamiento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
