Partial Class OcupacionesProfesionalesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ReferenciaAdministrativa1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ReferenciaAdministrativa2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OcupacionesProfesionalesModiForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow6 As Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow9 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow10 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow11 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow12 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow13 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow14 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        ToolTipRow2 = New Recursos.Comun.ControlUX.ToolTipRow
        ToolTipRow3 = New Recursos.Comun.ControlUX.ToolTipRow
        ToolTipRow4 = New Recursos.Comun.ControlUX.ToolTipRow
        ToolTipRow5 = New Recursos.Comun.ControlUX.ToolTipRow
        ToolTipRow6 = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnSeleccionarCertificadoProfesionalidad = New System.Windows.Forms.Button
        Me.uxbtnSeleccionarProgramaFormativo = New System.Windows.Forms.Button
        Me.uxbtnBorrarCertificadoProfesionalidad = New System.Windows.Forms.Button
        Me.uxbtnBorrarProgramaFormativo = New System.Windows.Forms.Button
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnModificar = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxbtnSubir = New System.Windows.Forms.Button
        Me.uxbtnBajar = New System.Windows.Forms.Button
        Me.uxbtnAñadirMaterialSemestre = New System.Windows.Forms.Button
        Me.uxbtnModificarMaterialSemestre = New System.Windows.Forms.Button
        Me.uxbtnEliminarMaterialSemestre = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxTabControl = New System.Windows.Forms.TabControl
        Me.uxTabPageDatos = New System.Windows.Forms.TabPage
        Me.uxfndCertificadoProfesionalidad = New Recursos.LabelBuscar
        Me.uxfndEntidadImpartidora = New Recursos.LabelBuscar
        Me.uxcmbMostrarEnPaginaWeb = New Recursos.LabelCombo
        Me.uxlblHoras5 = New System.Windows.Forms.Label
        Me.uxlblHoras4 = New System.Windows.Forms.Label
        Me.uxlblHoras3 = New System.Windows.Forms.Label
        Me.uxnudHorasTeleformacion = New Recursos.LabelNumeric
        Me.uxnudHorasDistancia = New Recursos.LabelNumeric
        Me.uxnudHorasPresenciales = New Recursos.LabelNumeric
        Me.uxcmbModalidad = New Recursos.LabelCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.uxtxtCodigoEspecialidadFormativa = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxtxtRealDecreto = New System.Windows.Forms.TextBox
        Me.uxcmbMostrarEnServicioWeb = New Recursos.LabelCombo
        Me.uxtxtCodigo3 = New Recursos.TextBoxI
        Me.uxtxtCodigo2 = New Recursos.TextBoxI
        Me.uxtxtCodigo1 = New Recursos.TextBoxI
        Me.uxGroupBoxDocumentos = New System.Windows.Forms.GroupBox
        Me.uxbtnDesenlazarCertificadoProfesionalidad = New System.Windows.Forms.Button
        Me.uxlblEstadoCertificadoProfesionalidad = New System.Windows.Forms.Label
        Me.uxbtnDesenlazarProgramaFormativo = New System.Windows.Forms.Button
        Me.uxlblEstadoProgramaFormativo = New System.Windows.Forms.Label
        Me.uxlblCertificadoProfesionalidad = New System.Windows.Forms.Label
        Me.uxtxtCertificadoProfesionalidad = New System.Windows.Forms.TextBox
        Me.uxlblProgramaFormativo = New System.Windows.Forms.Label
        Me.uxtxtProgramaFormativo = New System.Windows.Forms.TextBox
        Me.uxpckFechaPrevistaHomologacionTelrivel = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaPrevistaHomologacionTelrivel = New System.Windows.Forms.Label
        Me.uxcmbPublicarWebNovedades = New Recursos.ComboBoxI
        Me.uxlblPublicarWebNovedades = New System.Windows.Forms.Label
        Me.uxlblHorasDuracion = New System.Windows.Forms.Label
        Me.uxpckFechaHomologacionTelrivel = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaHomologacionTelrivel = New System.Windows.Forms.Label
        Me.uxcmbHomolagacionTelrivel = New Recursos.ComboBoxI
        Me.uxlblHomologacionTelrivel = New System.Windows.Forms.Label
        Me.uxNumericUpDownDuracion = New System.Windows.Forms.NumericUpDown
        Me.uxlblDuracion = New System.Windows.Forms.Label
        Me.uxlblDescripcion = New System.Windows.Forms.Label
        Me.uxtxtDescripcion = New System.Windows.Forms.TextBox
        Me.uxlblEjemplo = New System.Windows.Forms.Label
        Me.uxlblCodigo = New System.Windows.Forms.Label
        Me.uxlblNombre = New System.Windows.Forms.Label
        Me.uxtxtNombre = New System.Windows.Forms.TextBox
        Me.uxlblPunto1 = New System.Windows.Forms.Label
        Me.uxlblPunto2 = New System.Windows.Forms.Label
        Me.uxTabPageProgramacionSemestral = New System.Windows.Forms.TabPage
        Me.uxtxtModulo = New System.Windows.Forms.TextBox
        Me.uxlblSeparador = New System.Windows.Forms.Label
        Me.uxNumericUpDownDiasEstimados = New System.Windows.Forms.NumericUpDown
        Me.uxNumericUpDownHoras = New System.Windows.Forms.NumericUpDown
        Me.uxNumericUpDownSemestre = New System.Windows.Forms.NumericUpDown
        Me.uxlblExamen = New System.Windows.Forms.Label
        Me.uxcmbExamen = New System.Windows.Forms.ComboBox
        Me.uxlblDiasEstimados = New System.Windows.Forms.Label
        Me.uxlblHoras = New System.Windows.Forms.Label
        Me.uxlblModulo = New System.Windows.Forms.Label
        Me.uxlblSemestre = New System.Windows.Forms.Label
        Me.uxgrdModulos = New System.Windows.Forms.DataGridView
        Me.uxColumnIdModulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdExamen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSemestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHoras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDiasEstimados = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnExamen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxTabPageEnvioMateriales = New System.Windows.Forms.TabPage
        Me.uxlblEnvio = New System.Windows.Forms.Label
        Me.uxcmbEnvio = New System.Windows.Forms.ComboBox
        Me.uxlblMaterial = New System.Windows.Forms.Label
        Me.uxcmbMaterial = New System.Windows.Forms.ComboBox
        Me.uxlblTipoMaterial = New System.Windows.Forms.Label
        Me.uxcmbTipoMaterial = New System.Windows.Forms.ComboBox
        Me.uxgrdMaterialesSemestre = New System.Windows.Forms.DataGridView
        Me.uxTabPageDocentes = New System.Windows.Forms.TabPage
        Me.uxbtnEliminarDocente = New System.Windows.Forms.Button
        Me.uxbtnAnadirDocente = New System.Windows.Forms.Button
        Me.uxlblDocente = New System.Windows.Forms.Label
        Me.uxcmbDocente = New System.Windows.Forms.ComboBox
        Me.uxgrdDocentes = New System.Windows.Forms.DataGridView
        Me.uxColumnIdOcupacionProfesionalDocente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdOcupacionProfesional = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDocente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdMaterialSemestre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageDatos.SuspendLayout()
        Me.uxGroupBoxDocumentos.SuspendLayout()
        CType(Me.uxNumericUpDownDuracion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageProgramacionSemestral.SuspendLayout()
        CType(Me.uxNumericUpDownDiasEstimados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxNumericUpDownHoras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxNumericUpDownSemestre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdModulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageEnvioMateriales.SuspendLayout()
        CType(Me.uxgrdMaterialesSemestre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageDocentes.SuspendLayout()
        CType(Me.uxgrdDocentes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(878, 671)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(944, 671)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnSeleccionarCertificadoProfesionalidad
        '
        Me.uxbtnSeleccionarCertificadoProfesionalidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSeleccionarCertificadoProfesionalidad.Location = New System.Drawing.Point(871, 86)
        Me.uxbtnSeleccionarCertificadoProfesionalidad.Name = "uxbtnSeleccionarCertificadoProfesionalidad"
        Me.uxbtnSeleccionarCertificadoProfesionalidad.Size = New System.Drawing.Size(38, 38)
        Me.uxbtnSeleccionarCertificadoProfesionalidad.TabIndex = 10
        Me.uxbtnSeleccionarCertificadoProfesionalidad.Tag = "Abrir"
        Me.uxbtnSeleccionarCertificadoProfesionalidad.UseVisualStyleBackColor = True
        '
        'uxbtnSeleccionarProgramaFormativo
        '
        Me.uxbtnSeleccionarProgramaFormativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSeleccionarProgramaFormativo.Location = New System.Drawing.Point(871, 32)
        Me.uxbtnSeleccionarProgramaFormativo.Name = "uxbtnSeleccionarProgramaFormativo"
        Me.uxbtnSeleccionarProgramaFormativo.Size = New System.Drawing.Size(38, 38)
        Me.uxbtnSeleccionarProgramaFormativo.TabIndex = 4
        Me.uxbtnSeleccionarProgramaFormativo.Tag = "Abrir"
        Me.uxbtnSeleccionarProgramaFormativo.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarCertificadoProfesionalidad
        '
        Me.uxbtnBorrarCertificadoProfesionalidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarCertificadoProfesionalidad.Location = New System.Drawing.Point(909, 86)
        Me.uxbtnBorrarCertificadoProfesionalidad.Name = "uxbtnBorrarCertificadoProfesionalidad"
        Me.uxbtnBorrarCertificadoProfesionalidad.Size = New System.Drawing.Size(38, 38)
        Me.uxbtnBorrarCertificadoProfesionalidad.TabIndex = 11
        Me.uxbtnBorrarCertificadoProfesionalidad.Tag = "CheckNo"
        Me.uxbtnBorrarCertificadoProfesionalidad.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarProgramaFormativo
        '
        Me.uxbtnBorrarProgramaFormativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarProgramaFormativo.Location = New System.Drawing.Point(909, 32)
        Me.uxbtnBorrarProgramaFormativo.Name = "uxbtnBorrarProgramaFormativo"
        Me.uxbtnBorrarProgramaFormativo.Size = New System.Drawing.Size(38, 38)
        Me.uxbtnBorrarProgramaFormativo.TabIndex = 5
        Me.uxbtnBorrarProgramaFormativo.Tag = "CheckNo"
        Me.uxbtnBorrarProgramaFormativo.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(782, 88)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 10
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(818, 88)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificar.TabIndex = 11
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(854, 88)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 12
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnSubir
        '
        Me.uxbtnSubir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSubir.Location = New System.Drawing.Point(914, 88)
        Me.uxbtnSubir.Name = "uxbtnSubir"
        Me.uxbtnSubir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnSubir.TabIndex = 14
        Me.uxbtnSubir.Tag = "Subir16"
        Me.uxbtnSubir.UseVisualStyleBackColor = True
        '
        'uxbtnBajar
        '
        Me.uxbtnBajar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBajar.Location = New System.Drawing.Point(950, 88)
        Me.uxbtnBajar.Name = "uxbtnBajar"
        Me.uxbtnBajar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnBajar.TabIndex = 15
        Me.uxbtnBajar.Tag = "Bajar16"
        Me.uxbtnBajar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirMaterialSemestre
        '
        Me.uxbtnAñadirMaterialSemestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirMaterialSemestre.Location = New System.Drawing.Point(881, 78)
        Me.uxbtnAñadirMaterialSemestre.Name = "uxbtnAñadirMaterialSemestre"
        Me.uxbtnAñadirMaterialSemestre.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirMaterialSemestre.TabIndex = 6
        Me.uxbtnAñadirMaterialSemestre.Tag = "Anadir16"
        Me.uxbtnAñadirMaterialSemestre.UseVisualStyleBackColor = True
        '
        'uxbtnModificarMaterialSemestre
        '
        Me.uxbtnModificarMaterialSemestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarMaterialSemestre.Location = New System.Drawing.Point(917, 78)
        Me.uxbtnModificarMaterialSemestre.Name = "uxbtnModificarMaterialSemestre"
        Me.uxbtnModificarMaterialSemestre.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarMaterialSemestre.TabIndex = 7
        Me.uxbtnModificarMaterialSemestre.Tag = "Modificar16"
        Me.uxbtnModificarMaterialSemestre.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarMaterialSemestre
        '
        Me.uxbtnEliminarMaterialSemestre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarMaterialSemestre.Location = New System.Drawing.Point(953, 78)
        Me.uxbtnEliminarMaterialSemestre.Name = "uxbtnEliminarMaterialSemestre"
        Me.uxbtnEliminarMaterialSemestre.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarMaterialSemestre.TabIndex = 8
        Me.uxbtnEliminarMaterialSemestre.Tag = "CheckNo16"
        Me.uxbtnEliminarMaterialSemestre.UseVisualStyleBackColor = True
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
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDatos)
        Me.uxTabControl.Controls.Add(Me.uxTabPageProgramacionSemestral)
        Me.uxTabControl.Controls.Add(Me.uxTabPageEnvioMateriales)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDocentes)
        Me.uxTabControl.Location = New System.Drawing.Point(4, 5)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(1009, 660)
        Me.uxTabControl.TabIndex = 0
        '
        'uxTabPageDatos
        '
        Me.uxTabPageDatos.Controls.Add(Me.uxfndCertificadoProfesionalidad)
        Me.uxTabPageDatos.Controls.Add(Me.uxfndEntidadImpartidora)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbMostrarEnPaginaWeb)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblHoras5)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblHoras4)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblHoras3)
        Me.uxTabPageDatos.Controls.Add(Me.uxnudHorasTeleformacion)
        Me.uxTabPageDatos.Controls.Add(Me.uxnudHorasDistancia)
        Me.uxTabPageDatos.Controls.Add(Me.uxnudHorasPresenciales)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbModalidad)
        Me.uxTabPageDatos.Controls.Add(Me.Label2)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtCodigoEspecialidadFormativa)
        Me.uxTabPageDatos.Controls.Add(Me.Label1)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtRealDecreto)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbMostrarEnServicioWeb)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtCodigo3)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtCodigo2)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtCodigo1)
        Me.uxTabPageDatos.Controls.Add(Me.uxGroupBoxDocumentos)
        Me.uxTabPageDatos.Controls.Add(Me.uxpckFechaPrevistaHomologacionTelrivel)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblFechaPrevistaHomologacionTelrivel)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbPublicarWebNovedades)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblPublicarWebNovedades)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblHorasDuracion)
        Me.uxTabPageDatos.Controls.Add(Me.uxpckFechaHomologacionTelrivel)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblFechaHomologacionTelrivel)
        Me.uxTabPageDatos.Controls.Add(Me.uxcmbHomolagacionTelrivel)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblHomologacionTelrivel)
        Me.uxTabPageDatos.Controls.Add(Me.uxNumericUpDownDuracion)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblDuracion)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblDescripcion)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtDescripcion)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblEjemplo)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblCodigo)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblNombre)
        Me.uxTabPageDatos.Controls.Add(Me.uxtxtNombre)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblPunto1)
        Me.uxTabPageDatos.Controls.Add(Me.uxlblPunto2)
        Me.uxTabPageDatos.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDatos.Name = "uxTabPageDatos"
        Me.uxTabPageDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDatos.Size = New System.Drawing.Size(1001, 634)
        Me.uxTabPageDatos.TabIndex = 0
        Me.uxTabPageDatos.Text = "Datos de la ocupación profesional"
        Me.uxTabPageDatos.UseVisualStyleBackColor = True
        '
        'uxfndCertificadoProfesionalidad
        '
        Me.uxfndCertificadoProfesionalidad.AnchoListBox = 0
        Me.uxfndCertificadoProfesionalidad.AutoCargarDatos = True
        Me.uxfndCertificadoProfesionalidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCertificadoProfesionalidad.BotonBuscarVisible = False
        Me.uxfndCertificadoProfesionalidad.Buscador = True
        Me.uxfndCertificadoProfesionalidad.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Inmediato
        Me.uxfndCertificadoProfesionalidad.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCertificadoProfesionalidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCertificadoProfesionalidad.ControlEnlazado = Nothing
        Me.uxfndCertificadoProfesionalidad.DataTable = Nothing
        Me.uxfndCertificadoProfesionalidad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndCertificadoProfesionalidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndCertificadoProfesionalidad.Habilitado = True
        Me.uxfndCertificadoProfesionalidad.IgnorarAcentos = False
        Me.uxfndCertificadoProfesionalidad.Label.AutoSize = True
        Me.uxfndCertificadoProfesionalidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCertificadoProfesionalidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCertificadoProfesionalidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCertificadoProfesionalidad.Label.Name = "uxlblEtiqueta"
        Me.uxfndCertificadoProfesionalidad.Label.Size = New System.Drawing.Size(92, 13)
        Me.uxfndCertificadoProfesionalidad.Label.TabIndex = 0
        Me.uxfndCertificadoProfesionalidad.Label.Text = "C. Profesionalidad"
        Me.uxfndCertificadoProfesionalidad.Location = New System.Drawing.Point(22, 422)
        Me.uxfndCertificadoProfesionalidad.MargenPanelControles = 0
        Me.uxfndCertificadoProfesionalidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCertificadoProfesionalidad.MiembroFiltrar = ""
        Me.uxfndCertificadoProfesionalidad.MiembroMostrar = "CodigoYDenominacion"
        Me.uxfndCertificadoProfesionalidad.MiembroValor = "IdEspecialidad"
        Me.uxfndCertificadoProfesionalidad.MiembroValorSecundario = Nothing
        Me.uxfndCertificadoProfesionalidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCertificadoProfesionalidad.Name = "uxfndCertificadoProfesionalidad"
        Me.uxfndCertificadoProfesionalidad.NombreCampo = "IdCertificadoProfesionalidad"
        Me.uxfndCertificadoProfesionalidad.NombreCampoMostrar = "NombreCertificado"
        Me.uxfndCertificadoProfesionalidad.NombreParametro = "IdCertificadoProfesionalidad"
        Me.uxfndCertificadoProfesionalidad.NombreParametroFiltrado = "CodigoYDenominacion"
        Me.uxfndCertificadoProfesionalidad.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@CertificadoProfesionalidad", CType("1", Object)))
        Me.uxfndCertificadoProfesionalidad.ProcSelect = "up_sepe_Especialidades_Select_Corto"
        Me.uxfndCertificadoProfesionalidad.Size = New System.Drawing.Size(958, 24)
        Me.uxfndCertificadoProfesionalidad.TabIndex = 90
        Me.uxfndCertificadoProfesionalidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCertificadoProfesionalidad.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxfndEntidadImpartidora
        '
        Me.uxfndEntidadImpartidora.AnchoListBox = 0
        Me.uxfndEntidadImpartidora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndEntidadImpartidora.AutoCargarDatos = True
        Me.uxfndEntidadImpartidora.AutoCubrir = False
        Me.uxfndEntidadImpartidora.AutoGuardar = False
        Me.uxfndEntidadImpartidora.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEntidadImpartidora.Buscador = True
        Me.uxfndEntidadImpartidora.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.InmediatoAdelante
        Me.uxfndEntidadImpartidora.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndEntidadImpartidora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndEntidadImpartidora.ControlEnlazado = Nothing
        Me.uxfndEntidadImpartidora.DataTable = Nothing
        Me.uxfndEntidadImpartidora.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndEntidadImpartidora.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndEntidadImpartidora.Habilitado = True
        Me.uxfndEntidadImpartidora.IgnorarAcentos = False
        Me.uxfndEntidadImpartidora.Label.AutoSize = True
        Me.uxfndEntidadImpartidora.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEntidadImpartidora.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndEntidadImpartidora.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndEntidadImpartidora.Label.Name = "uxlblEtiqueta"
        Me.uxfndEntidadImpartidora.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxfndEntidadImpartidora.Label.TabIndex = 0
        Me.uxfndEntidadImpartidora.Label.Text = "Centro formación"
        Me.uxfndEntidadImpartidora.Location = New System.Drawing.Point(22, 389)
        Me.uxfndEntidadImpartidora.MargenPanelControles = 0
        Me.uxfndEntidadImpartidora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndEntidadImpartidora.MiembroFiltrar = Nothing
        Me.uxfndEntidadImpartidora.MiembroMostrar = "NombreComercial"
        Me.uxfndEntidadImpartidora.MiembroValor = "IdEntidad"
        Me.uxfndEntidadImpartidora.MiembroValorSecundario = Nothing
        Me.uxfndEntidadImpartidora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndEntidadImpartidora.Name = "uxfndEntidadImpartidora"
        Me.uxfndEntidadImpartidora.NombreCampo = "IdEntidadImpartidora"
        Me.uxfndEntidadImpartidora.NombreCampoMostrar = "RazonSocialEntidadImpartidora"
        Me.uxfndEntidadImpartidora.NombreParametro = "@IdEntidadImpartidora"
        Me.uxfndEntidadImpartidora.NombreParametroFiltrado = "RazonSocial"
        Me.uxfndEntidadImpartidora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicionEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "21"))
        Me.uxfndEntidadImpartidora.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfndEntidadImpartidora.Size = New System.Drawing.Size(958, 24)
        Me.uxfndEntidadImpartidora.TabIndex = 88
        Me.uxfndEntidadImpartidora.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndEntidadImpartidora.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxcmbMostrarEnPaginaWeb
        '
        Me.uxcmbMostrarEnPaginaWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMostrarEnPaginaWeb.CargarConSiNo = True
        Me.uxcmbMostrarEnPaginaWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMostrarEnPaginaWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbMostrarEnPaginaWeb.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbMostrarEnPaginaWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbMostrarEnPaginaWeb.FormularioLink = Nothing
        Me.uxcmbMostrarEnPaginaWeb.Label.AutoSize = True
        Me.uxcmbMostrarEnPaginaWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMostrarEnPaginaWeb.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbMostrarEnPaginaWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMostrarEnPaginaWeb.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMostrarEnPaginaWeb.Label.Size = New System.Drawing.Size(117, 13)
        Me.uxcmbMostrarEnPaginaWeb.Label.TabIndex = 0
        Me.uxcmbMostrarEnPaginaWeb.Label.Text = "Mostrar en pagina web"
        Me.uxcmbMostrarEnPaginaWeb.Location = New System.Drawing.Point(241, 347)
        Me.uxcmbMostrarEnPaginaWeb.MargenPanelControles = 19
        Me.uxcmbMostrarEnPaginaWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMostrarEnPaginaWeb.MiembroMostrar = Nothing
        Me.uxcmbMostrarEnPaginaWeb.MiembroValor = Nothing
        Me.uxcmbMostrarEnPaginaWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMostrarEnPaginaWeb.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Miembro
        Me.uxcmbMostrarEnPaginaWeb.Name = "uxcmbMostrarEnPaginaWeb"
        Me.uxcmbMostrarEnPaginaWeb.NombreCampo = "MostrarEnPaginaWeb"
        Me.uxcmbMostrarEnPaginaWeb.NombreParametro = "@MostrarEnPaginaWeb"
        Me.uxcmbMostrarEnPaginaWeb.ProcSelect = Nothing
        Me.uxcmbMostrarEnPaginaWeb.Size = New System.Drawing.Size(175, 24)
        Me.uxcmbMostrarEnPaginaWeb.TabIndex = 86
        '
        'uxlblHoras5
        '
        Me.uxlblHoras5.Location = New System.Drawing.Point(737, 325)
        Me.uxlblHoras5.Name = "uxlblHoras5"
        Me.uxlblHoras5.Size = New System.Drawing.Size(47, 13)
        Me.uxlblHoras5.TabIndex = 85
        Me.uxlblHoras5.Text = "Hora(s)"
        '
        'uxlblHoras4
        '
        Me.uxlblHoras4.Location = New System.Drawing.Point(737, 302)
        Me.uxlblHoras4.Name = "uxlblHoras4"
        Me.uxlblHoras4.Size = New System.Drawing.Size(47, 13)
        Me.uxlblHoras4.TabIndex = 84
        Me.uxlblHoras4.Text = "Hora(s)"
        '
        'uxlblHoras3
        '
        Me.uxlblHoras3.Location = New System.Drawing.Point(737, 278)
        Me.uxlblHoras3.Name = "uxlblHoras3"
        Me.uxlblHoras3.Size = New System.Drawing.Size(47, 13)
        Me.uxlblHoras3.TabIndex = 83
        Me.uxlblHoras3.Text = "Hora(s)"
        '
        'uxnudHorasTeleformacion
        '
        Me.uxnudHorasTeleformacion.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasTeleformacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHorasTeleformacion.DecimalPlaces = 0
        Me.uxnudHorasTeleformacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudHorasTeleformacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudHorasTeleformacion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHorasTeleformacion.Label.AutoSize = True
        Me.uxnudHorasTeleformacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasTeleformacion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHorasTeleformacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHorasTeleformacion.Label.Name = "uxlblEtiqueta"
        Me.uxnudHorasTeleformacion.Label.Size = New System.Drawing.Size(86, 13)
        Me.uxnudHorasTeleformacion.Label.TabIndex = 0
        Me.uxnudHorasTeleformacion.Label.Text = "H. teleformación"
        Me.uxnudHorasTeleformacion.Location = New System.Drawing.Point(578, 321)
        Me.uxnudHorasTeleformacion.MargenPanelControles = -25
        Me.uxnudHorasTeleformacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHorasTeleformacion.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudHorasTeleformacion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHorasTeleformacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHorasTeleformacion.Name = "uxnudHorasTeleformacion"
        Me.uxnudHorasTeleformacion.NombreCampo = "HorasTeleformacion"
        Me.uxnudHorasTeleformacion.NombreParametro = "@HorasTeleformacion"
        Me.uxnudHorasTeleformacion.Size = New System.Drawing.Size(153, 24)
        Me.uxnudHorasTeleformacion.TabIndex = 82
        Me.uxnudHorasTeleformacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHorasTeleformacion.ThousandsSeparator = False
        Me.uxnudHorasTeleformacion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudHorasDistancia
        '
        Me.uxnudHorasDistancia.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasDistancia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHorasDistancia.DecimalPlaces = 0
        Me.uxnudHorasDistancia.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudHorasDistancia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudHorasDistancia.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHorasDistancia.Label.AutoSize = True
        Me.uxnudHorasDistancia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasDistancia.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHorasDistancia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHorasDistancia.Label.Name = "uxlblEtiqueta"
        Me.uxnudHorasDistancia.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxnudHorasDistancia.Label.TabIndex = 0
        Me.uxnudHorasDistancia.Label.Text = "H. distancia"
        Me.uxnudHorasDistancia.Location = New System.Drawing.Point(578, 297)
        Me.uxnudHorasDistancia.MargenPanelControles = -25
        Me.uxnudHorasDistancia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHorasDistancia.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudHorasDistancia.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHorasDistancia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHorasDistancia.Name = "uxnudHorasDistancia"
        Me.uxnudHorasDistancia.NombreCampo = "HorasDistancia"
        Me.uxnudHorasDistancia.NombreParametro = "@HorasDistancia"
        Me.uxnudHorasDistancia.Size = New System.Drawing.Size(153, 24)
        Me.uxnudHorasDistancia.TabIndex = 81
        Me.uxnudHorasDistancia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHorasDistancia.ThousandsSeparator = False
        Me.uxnudHorasDistancia.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudHorasPresenciales
        '
        Me.uxnudHorasPresenciales.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasPresenciales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHorasPresenciales.DecimalPlaces = 0
        Me.uxnudHorasPresenciales.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudHorasPresenciales.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudHorasPresenciales.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHorasPresenciales.Label.AutoSize = True
        Me.uxnudHorasPresenciales.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasPresenciales.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHorasPresenciales.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHorasPresenciales.Label.Name = "uxlblEtiqueta"
        Me.uxnudHorasPresenciales.Label.Size = New System.Drawing.Size(80, 13)
        Me.uxnudHorasPresenciales.Label.TabIndex = 0
        Me.uxnudHorasPresenciales.Label.Text = "H. presenciales"
        Me.uxnudHorasPresenciales.Location = New System.Drawing.Point(578, 273)
        Me.uxnudHorasPresenciales.MargenPanelControles = -25
        Me.uxnudHorasPresenciales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHorasPresenciales.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudHorasPresenciales.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHorasPresenciales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHorasPresenciales.Name = "uxnudHorasPresenciales"
        Me.uxnudHorasPresenciales.NombreCampo = "HorasPresenciales"
        Me.uxnudHorasPresenciales.NombreParametro = "@HorasPresenciales"
        Me.uxnudHorasPresenciales.Size = New System.Drawing.Size(153, 24)
        Me.uxnudHorasPresenciales.TabIndex = 80
        Me.uxnudHorasPresenciales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHorasPresenciales.ThousandsSeparator = False
        Me.uxnudHorasPresenciales.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbModalidad
        '
        Me.uxcmbModalidad.AutoCargarDatos = True
        Me.uxcmbModalidad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModalidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbModalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbModalidad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbModalidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbModalidad.FormularioLink = Nothing
        Me.uxcmbModalidad.Label.AutoSize = True
        Me.uxcmbModalidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModalidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbModalidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbModalidad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbModalidad.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxcmbModalidad.Label.TabIndex = 0
        Me.uxcmbModalidad.Label.Text = "Modalidad"
        Me.uxcmbModalidad.Location = New System.Drawing.Point(578, 233)
        Me.uxcmbModalidad.MargenPanelControles = -25
        Me.uxcmbModalidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbModalidad.MiembroMostrar = "Nombre"
        Me.uxcmbModalidad.MiembroValor = "IdTipo"
        Me.uxcmbModalidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbModalidad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Miembro
        Me.uxcmbModalidad.Name = "uxcmbModalidad"
        Me.uxcmbModalidad.NombreCampo = "IdTipoModalidad"
        Me.uxcmbModalidad.NombreParametro = "@IdTipoModalidad"
        Me.uxcmbModalidad.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "30"))
        Me.uxcmbModalidad.ProcSelect = "up_cf_Tipos_Select"
        Me.uxcmbModalidad.Size = New System.Drawing.Size(351, 24)
        Me.uxcmbModalidad.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Código esp. formativa"
        '
        'uxtxtCodigoEspecialidadFormativa
        '
        Me.uxtxtCodigoEspecialidadFormativa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoEspecialidadFormativa.Location = New System.Drawing.Point(149, 209)
        Me.uxtxtCodigoEspecialidadFormativa.MaxLength = 50
        Me.uxtxtCodigoEspecialidadFormativa.Name = "uxtxtCodigoEspecialidadFormativa"
        Me.uxtxtCodigoEspecialidadFormativa.Size = New System.Drawing.Size(257, 21)
        Me.uxtxtCodigoEspecialidadFormativa.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(285, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Real Decreto"
        '
        'uxtxtRealDecreto
        '
        Me.uxtxtRealDecreto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRealDecreto.Location = New System.Drawing.Point(360, 46)
        Me.uxtxtRealDecreto.MaxLength = 150
        Me.uxtxtRealDecreto.Name = "uxtxtRealDecreto"
        Me.uxtxtRealDecreto.Size = New System.Drawing.Size(620, 21)
        Me.uxtxtRealDecreto.TabIndex = 9
        '
        'uxcmbMostrarEnServicioWeb
        '
        Me.uxcmbMostrarEnServicioWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMostrarEnServicioWeb.CargarConSiNo = True
        Me.uxcmbMostrarEnServicioWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMostrarEnServicioWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbMostrarEnServicioWeb.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbMostrarEnServicioWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbMostrarEnServicioWeb.FormularioLink = Nothing
        Me.uxcmbMostrarEnServicioWeb.Label.AutoSize = True
        Me.uxcmbMostrarEnServicioWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMostrarEnServicioWeb.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbMostrarEnServicioWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMostrarEnServicioWeb.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMostrarEnServicioWeb.Label.Size = New System.Drawing.Size(121, 13)
        Me.uxcmbMostrarEnServicioWeb.Label.TabIndex = 0
        Me.uxcmbMostrarEnServicioWeb.Label.Text = "Mostrar en servicio web"
        Me.uxcmbMostrarEnServicioWeb.Location = New System.Drawing.Point(19, 349)
        Me.uxcmbMostrarEnServicioWeb.MargenPanelControles = 19
        Me.uxcmbMostrarEnServicioWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMostrarEnServicioWeb.MiembroMostrar = Nothing
        Me.uxcmbMostrarEnServicioWeb.MiembroValor = Nothing
        Me.uxcmbMostrarEnServicioWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMostrarEnServicioWeb.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Miembro
        Me.uxcmbMostrarEnServicioWeb.Name = "uxcmbMostrarEnServicioWeb"
        Me.uxcmbMostrarEnServicioWeb.NombreCampo = "MostrarEnServicioWeb"
        Me.uxcmbMostrarEnServicioWeb.NombreParametro = "@MostrarEnServicioWeb"
        Me.uxcmbMostrarEnServicioWeb.ProcSelect = Nothing
        Me.uxcmbMostrarEnServicioWeb.Size = New System.Drawing.Size(175, 24)
        Me.uxcmbMostrarEnServicioWeb.TabIndex = 26
        '
        'uxtxtCodigo3
        '
        Me.uxtxtCodigo3.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo3.Location = New System.Drawing.Point(241, 46)
        Me.uxtxtCodigo3.MaxLength = 1
        Me.uxtxtCodigo3.Name = "uxtxtCodigo3"
        Me.uxtxtCodigo3.Size = New System.Drawing.Size(15, 21)
        Me.uxtxtCodigo3.TabIndex = 7
        Me.uxtxtCodigo3.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        Me.uxtxtCodigo3.ValorMaximo = 9
        Me.uxtxtCodigo3.ValorMinimo = 0
        '
        'uxtxtCodigo2
        '
        Me.uxtxtCodigo2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo2.Location = New System.Drawing.Point(200, 46)
        Me.uxtxtCodigo2.MaxLength = 3
        Me.uxtxtCodigo2.Name = "uxtxtCodigo2"
        Me.uxtxtCodigo2.Size = New System.Drawing.Size(35, 21)
        Me.uxtxtCodigo2.TabIndex = 5
        Me.uxtxtCodigo2.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        Me.uxtxtCodigo2.ValorMaximo = 999
        Me.uxtxtCodigo2.ValorMinimo = 0
        '
        'uxtxtCodigo1
        '
        Me.uxtxtCodigo1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo1.Decimales = 0
        Me.uxtxtCodigo1.Location = New System.Drawing.Point(149, 46)
        Me.uxtxtCodigo1.MaxLength = 4
        Me.uxtxtCodigo1.Name = "uxtxtCodigo1"
        Me.uxtxtCodigo1.Size = New System.Drawing.Size(45, 21)
        Me.uxtxtCodigo1.TabIndex = 3
        Me.uxtxtCodigo1.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        Me.uxtxtCodigo1.ValorMaximo = 9999
        Me.uxtxtCodigo1.ValorMinimo = 0
        '
        'uxGroupBoxDocumentos
        '
        Me.uxGroupBoxDocumentos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxbtnBorrarCertificadoProfesionalidad)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxbtnBorrarProgramaFormativo)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxbtnDesenlazarCertificadoProfesionalidad)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxlblEstadoCertificadoProfesionalidad)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxbtnDesenlazarProgramaFormativo)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxlblEstadoProgramaFormativo)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxbtnSeleccionarCertificadoProfesionalidad)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxbtnSeleccionarProgramaFormativo)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxlblCertificadoProfesionalidad)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxtxtCertificadoProfesionalidad)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxlblProgramaFormativo)
        Me.uxGroupBoxDocumentos.Controls.Add(Me.uxtxtProgramaFormativo)
        Me.uxGroupBoxDocumentos.Location = New System.Drawing.Point(20, 464)
        Me.uxGroupBoxDocumentos.Name = "uxGroupBoxDocumentos"
        Me.uxGroupBoxDocumentos.Size = New System.Drawing.Size(960, 155)
        Me.uxGroupBoxDocumentos.TabIndex = 27
        Me.uxGroupBoxDocumentos.TabStop = False
        Me.uxGroupBoxDocumentos.Text = "Documentos de la ocupación profesional"
        '
        'uxbtnDesenlazarCertificadoProfesionalidad
        '
        Me.uxbtnDesenlazarCertificadoProfesionalidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDesenlazarCertificadoProfesionalidad.Location = New System.Drawing.Point(763, 80)
        Me.uxbtnDesenlazarCertificadoProfesionalidad.Name = "uxbtnDesenlazarCertificadoProfesionalidad"
        Me.uxbtnDesenlazarCertificadoProfesionalidad.Size = New System.Drawing.Size(104, 22)
        Me.uxbtnDesenlazarCertificadoProfesionalidad.TabIndex = 9
        Me.uxbtnDesenlazarCertificadoProfesionalidad.Tag = "CheckNo16"
        Me.uxbtnDesenlazarCertificadoProfesionalidad.Text = "Desenlazar"
        Me.uxbtnDesenlazarCertificadoProfesionalidad.UseVisualStyleBackColor = True
        '
        'uxlblEstadoCertificadoProfesionalidad
        '
        Me.uxlblEstadoCertificadoProfesionalidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblEstadoCertificadoProfesionalidad.AutoSize = True
        Me.uxlblEstadoCertificadoProfesionalidad.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblEstadoCertificadoProfesionalidad.Location = New System.Drawing.Point(567, 86)
        Me.uxlblEstadoCertificadoProfesionalidad.Name = "uxlblEstadoCertificadoProfesionalidad"
        Me.uxlblEstadoCertificadoProfesionalidad.Size = New System.Drawing.Size(190, 13)
        Me.uxlblEstadoCertificadoProfesionalidad.TabIndex = 8
        Me.uxlblEstadoCertificadoProfesionalidad.Text = sCadenaNoDocumentoAsig
        '
        'uxbtnDesenlazarProgramaFormativo
        '
        Me.uxbtnDesenlazarProgramaFormativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDesenlazarProgramaFormativo.Location = New System.Drawing.Point(763, 26)
        Me.uxbtnDesenlazarProgramaFormativo.Name = "uxbtnDesenlazarProgramaFormativo"
        Me.uxbtnDesenlazarProgramaFormativo.Size = New System.Drawing.Size(104, 22)
        Me.uxbtnDesenlazarProgramaFormativo.TabIndex = 3
        Me.uxbtnDesenlazarProgramaFormativo.Tag = "CheckNo16"
        Me.uxbtnDesenlazarProgramaFormativo.Text = "Desenlazar"
        Me.uxbtnDesenlazarProgramaFormativo.UseVisualStyleBackColor = True
        '
        'uxlblEstadoProgramaFormativo
        '
        Me.uxlblEstadoProgramaFormativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblEstadoProgramaFormativo.AutoSize = True
        Me.uxlblEstadoProgramaFormativo.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblEstadoProgramaFormativo.Location = New System.Drawing.Point(567, 32)
        Me.uxlblEstadoProgramaFormativo.Name = "uxlblEstadoProgramaFormativo"
        Me.uxlblEstadoProgramaFormativo.Size = New System.Drawing.Size(190, 13)
        Me.uxlblEstadoProgramaFormativo.TabIndex = 2
        Me.uxlblEstadoProgramaFormativo.Text = sCadenaNoDocumentoAsig
        '
        'uxlblCertificadoProfesionalidad
        '
        Me.uxlblCertificadoProfesionalidad.AutoSize = True
        Me.uxlblCertificadoProfesionalidad.Location = New System.Drawing.Point(10, 86)
        Me.uxlblCertificadoProfesionalidad.Name = "uxlblCertificadoProfesionalidad"
        Me.uxlblCertificadoProfesionalidad.Size = New System.Drawing.Size(150, 13)
        Me.uxlblCertificadoProfesionalidad.TabIndex = 6
        Me.uxlblCertificadoProfesionalidad.Text = "Certificado de profesionalidad"
        '
        'uxtxtCertificadoProfesionalidad
        '
        Me.uxtxtCertificadoProfesionalidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCertificadoProfesionalidad.Location = New System.Drawing.Point(10, 102)
        Me.uxtxtCertificadoProfesionalidad.Name = "uxtxtCertificadoProfesionalidad"
        Me.uxtxtCertificadoProfesionalidad.Size = New System.Drawing.Size(856, 21)
        Me.uxtxtCertificadoProfesionalidad.TabIndex = 7
        '
        'uxlblProgramaFormativo
        '
        Me.uxlblProgramaFormativo.AutoSize = True
        Me.uxlblProgramaFormativo.Location = New System.Drawing.Point(7, 32)
        Me.uxlblProgramaFormativo.Name = "uxlblProgramaFormativo"
        Me.uxlblProgramaFormativo.Size = New System.Drawing.Size(102, 13)
        Me.uxlblProgramaFormativo.TabIndex = 0
        Me.uxlblProgramaFormativo.Text = "Programa formativo"
        '
        'uxtxtProgramaFormativo
        '
        Me.uxtxtProgramaFormativo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtProgramaFormativo.Location = New System.Drawing.Point(10, 48)
        Me.uxtxtProgramaFormativo.Name = "uxtxtProgramaFormativo"
        Me.uxtxtProgramaFormativo.Size = New System.Drawing.Size(856, 21)
        Me.uxtxtProgramaFormativo.TabIndex = 1
        '
        'uxpckFechaPrevistaHomologacionTelrivel
        '
        Me.uxpckFechaPrevistaHomologacionTelrivel.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaPrevistaHomologacionTelrivel.Location = New System.Drawing.Point(360, 280)
        Me.uxpckFechaPrevistaHomologacionTelrivel.Name = "uxpckFechaPrevistaHomologacionTelrivel"
        Me.uxpckFechaPrevistaHomologacionTelrivel.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaPrevistaHomologacionTelrivel.TabIndex = 21
        Me.uxpckFechaPrevistaHomologacionTelrivel.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblFechaPrevistaHomologacionTelrivel
        '
        Me.uxlblFechaPrevistaHomologacionTelrivel.Location = New System.Drawing.Point(242, 280)
        Me.uxlblFechaPrevistaHomologacionTelrivel.Name = "uxlblFechaPrevistaHomologacionTelrivel"
        Me.uxlblFechaPrevistaHomologacionTelrivel.Size = New System.Drawing.Size(112, 31)
        Me.uxlblFechaPrevistaHomologacionTelrivel.TabIndex = 20
        Me.uxlblFechaPrevistaHomologacionTelrivel.Text = "Fecha prevista de la homologación Telrivel"
        '
        'uxcmbPublicarWebNovedades
        '
        Me.uxcmbPublicarWebNovedades.ColorFoco = System.Drawing.SystemColors.Window
        ReferenciaAdministrativa1.Nombre = "No"
        ReferenciaAdministrativa1.Valor = 0
        ReferenciaAdministrativa2.Nombre = "Sí"
        ReferenciaAdministrativa2.Valor = 1
        Me.uxcmbPublicarWebNovedades.CustomTable.Add(ReferenciaAdministrativa1)
        Me.uxcmbPublicarWebNovedades.CustomTable.Add(ReferenciaAdministrativa2)
        Me.uxcmbPublicarWebNovedades.DisplayMember = "Nombre"
        Me.uxcmbPublicarWebNovedades.FormattingEnabled = True
        Me.uxcmbPublicarWebNovedades.Location = New System.Drawing.Point(149, 280)
        Me.uxcmbPublicarWebNovedades.MiembroMostrar = Nothing
        Me.uxcmbPublicarWebNovedades.MiembroValor = Nothing
        Me.uxcmbPublicarWebNovedades.Name = "uxcmbPublicarWebNovedades"
        Me.uxcmbPublicarWebNovedades.ProcSelect = Nothing
        Me.uxcmbPublicarWebNovedades.Size = New System.Drawing.Size(76, 21)
        Me.uxcmbPublicarWebNovedades.TabIndex = 19
        Me.uxcmbPublicarWebNovedades.UsarCustomTable = True
        Me.uxcmbPublicarWebNovedades.ValueMember = "Valor"
        '
        'uxlblPublicarWebNovedades
        '
        Me.uxlblPublicarWebNovedades.Location = New System.Drawing.Point(19, 280)
        Me.uxlblPublicarWebNovedades.Name = "uxlblPublicarWebNovedades"
        Me.uxlblPublicarWebNovedades.Size = New System.Drawing.Size(122, 31)
        Me.uxlblPublicarWebNovedades.TabIndex = 18
        Me.uxlblPublicarWebNovedades.Text = "Publicar novedades en la página web"
        '
        'uxlblHorasDuracion
        '
        Me.uxlblHorasDuracion.Location = New System.Drawing.Point(226, 240)
        Me.uxlblHorasDuracion.Name = "uxlblHorasDuracion"
        Me.uxlblHorasDuracion.Size = New System.Drawing.Size(47, 13)
        Me.uxlblHorasDuracion.TabIndex = 15
        Me.uxlblHorasDuracion.Text = "Hora(s)"
        '
        'uxpckFechaHomologacionTelrivel
        '
        Me.uxpckFechaHomologacionTelrivel.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaHomologacionTelrivel.Location = New System.Drawing.Point(360, 316)
        Me.uxpckFechaHomologacionTelrivel.Name = "uxpckFechaHomologacionTelrivel"
        Me.uxpckFechaHomologacionTelrivel.Size = New System.Drawing.Size(85, 21)
        Me.uxpckFechaHomologacionTelrivel.TabIndex = 25
        Me.uxpckFechaHomologacionTelrivel.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxlblFechaHomologacionTelrivel
        '
        Me.uxlblFechaHomologacionTelrivel.Location = New System.Drawing.Point(242, 316)
        Me.uxlblFechaHomologacionTelrivel.Name = "uxlblFechaHomologacionTelrivel"
        Me.uxlblFechaHomologacionTelrivel.Size = New System.Drawing.Size(112, 31)
        Me.uxlblFechaHomologacionTelrivel.TabIndex = 24
        Me.uxlblFechaHomologacionTelrivel.Text = "Fecha de la homologación Telrivel"
        '
        'uxcmbHomolagacionTelrivel
        '
        Me.uxcmbHomolagacionTelrivel.ColorFoco = System.Drawing.SystemColors.Window
        CustomTableRow1.Nombre = "No"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Sí"
        CustomTableRow2.Valor = 1
        Me.uxcmbHomolagacionTelrivel.CustomTable.Add(CustomTableRow1)
        Me.uxcmbHomolagacionTelrivel.CustomTable.Add(CustomTableRow2)
        Me.uxcmbHomolagacionTelrivel.DisplayMember = "Nombre"
        Me.uxcmbHomolagacionTelrivel.FormattingEnabled = True
        Me.uxcmbHomolagacionTelrivel.Location = New System.Drawing.Point(149, 316)
        Me.uxcmbHomolagacionTelrivel.MiembroMostrar = Nothing
        Me.uxcmbHomolagacionTelrivel.MiembroValor = Nothing
        Me.uxcmbHomolagacionTelrivel.Name = "uxcmbHomolagacionTelrivel"
        Me.uxcmbHomolagacionTelrivel.ProcSelect = Nothing
        Me.uxcmbHomolagacionTelrivel.Size = New System.Drawing.Size(76, 21)
        Me.uxcmbHomolagacionTelrivel.TabIndex = 23
        Me.uxcmbHomolagacionTelrivel.UsarCustomTable = True
        Me.uxcmbHomolagacionTelrivel.ValueMember = "Valor"
        '
        'uxlblHomologacionTelrivel
        '
        Me.uxlblHomologacionTelrivel.Location = New System.Drawing.Point(19, 316)
        Me.uxlblHomologacionTelrivel.Name = "uxlblHomologacionTelrivel"
        Me.uxlblHomologacionTelrivel.Size = New System.Drawing.Size(77, 31)
        Me.uxlblHomologacionTelrivel.TabIndex = 22
        Me.uxlblHomologacionTelrivel.Text = "Homologación Telrivel"
        '
        'uxNumericUpDownDuracion
        '
        Me.uxNumericUpDownDuracion.Location = New System.Drawing.Point(148, 236)
        Me.uxNumericUpDownDuracion.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.uxNumericUpDownDuracion.Name = "uxNumericUpDownDuracion"
        Me.uxNumericUpDownDuracion.Size = New System.Drawing.Size(76, 21)
        Me.uxNumericUpDownDuracion.TabIndex = 14
        Me.uxNumericUpDownDuracion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxNumericUpDownDuracion.Value = New Decimal(New Integer() {624, 0, 0, 0})
        '
        'uxlblDuracion
        '
        Me.uxlblDuracion.AutoSize = True
        Me.uxlblDuracion.Location = New System.Drawing.Point(18, 240)
        Me.uxlblDuracion.Name = "uxlblDuracion"
        Me.uxlblDuracion.Size = New System.Drawing.Size(49, 13)
        Me.uxlblDuracion.TabIndex = 13
        Me.uxlblDuracion.Text = "Duración"
        '
        'uxlblDescripcion
        '
        Me.uxlblDescripcion.AutoSize = True
        Me.uxlblDescripcion.Location = New System.Drawing.Point(19, 109)
        Me.uxlblDescripcion.Name = "uxlblDescripcion"
        Me.uxlblDescripcion.Size = New System.Drawing.Size(114, 13)
        Me.uxlblDescripcion.TabIndex = 11
        Me.uxlblDescripcion.Text = "Especialidad formativa"
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.AcceptsTab = True
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(149, 110)
        Me.uxtxtDescripcion.MaxLength = 400
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(835, 93)
        Me.uxtxtDescripcion.TabIndex = 12
        '
        'uxlblEjemplo
        '
        Me.uxlblEjemplo.AutoSize = True
        Me.uxlblEjemplo.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblEjemplo.Location = New System.Drawing.Point(145, 80)
        Me.uxlblEjemplo.Name = "uxlblEjemplo"
        Me.uxlblEjemplo.Size = New System.Drawing.Size(120, 13)
        Me.uxlblEjemplo.TabIndex = 10
        Me.uxlblEjemplo.Text = "Ejemplo: 1234.123.1"
        '
        'uxlblCodigo
        '
        Me.uxlblCodigo.AutoSize = True
        Me.uxlblCodigo.Location = New System.Drawing.Point(19, 50)
        Me.uxlblCodigo.Name = "uxlblCodigo"
        Me.uxlblCodigo.Size = New System.Drawing.Size(40, 13)
        Me.uxlblCodigo.TabIndex = 2
        Me.uxlblCodigo.Text = "Código"
        '
        'uxlblNombre
        '
        Me.uxlblNombre.AutoSize = True
        Me.uxlblNombre.Location = New System.Drawing.Point(19, 23)
        Me.uxlblNombre.Name = "uxlblNombre"
        Me.uxlblNombre.Size = New System.Drawing.Size(44, 13)
        Me.uxlblNombre.TabIndex = 0
        Me.uxlblNombre.Text = "Nombre"
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.Location = New System.Drawing.Point(149, 19)
        Me.uxtxtNombre.MaxLength = 150
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(835, 21)
        Me.uxtxtNombre.TabIndex = 1
        '
        'uxlblPunto1
        '
        Me.uxlblPunto1.AutoSize = True
        Me.uxlblPunto1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblPunto1.Location = New System.Drawing.Point(189, 44)
        Me.uxlblPunto1.Name = "uxlblPunto1"
        Me.uxlblPunto1.Size = New System.Drawing.Size(18, 25)
        Me.uxlblPunto1.TabIndex = 4
        Me.uxlblPunto1.Text = "."
        '
        'uxlblPunto2
        '
        Me.uxlblPunto2.AutoSize = True
        Me.uxlblPunto2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblPunto2.Location = New System.Drawing.Point(230, 44)
        Me.uxlblPunto2.Name = "uxlblPunto2"
        Me.uxlblPunto2.Size = New System.Drawing.Size(18, 25)
        Me.uxlblPunto2.TabIndex = 6
        Me.uxlblPunto2.Text = "."
        '
        'uxTabPageProgramacionSemestral
        '
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxtxtModulo)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxlblSeparador)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxbtnBajar)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxbtnSubir)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxbtnEliminar)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxbtnAñadir)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxbtnModificar)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxNumericUpDownDiasEstimados)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxNumericUpDownHoras)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxNumericUpDownSemestre)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxlblExamen)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxcmbExamen)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxlblDiasEstimados)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxlblHoras)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxlblModulo)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxlblSemestre)
        Me.uxTabPageProgramacionSemestral.Controls.Add(Me.uxgrdModulos)
        Me.uxTabPageProgramacionSemestral.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageProgramacionSemestral.Name = "uxTabPageProgramacionSemestral"
        Me.uxTabPageProgramacionSemestral.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageProgramacionSemestral.Size = New System.Drawing.Size(1001, 634)
        Me.uxTabPageProgramacionSemestral.TabIndex = 1
        Me.uxTabPageProgramacionSemestral.Text = "Programación semestral"
        Me.uxTabPageProgramacionSemestral.UseVisualStyleBackColor = True
        '
        'uxtxtModulo
        '
        Me.uxtxtModulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtModulo.Location = New System.Drawing.Point(128, 54)
        Me.uxtxtModulo.Name = "uxtxtModulo"
        Me.uxtxtModulo.Size = New System.Drawing.Size(352, 21)
        Me.uxtxtModulo.TabIndex = 3
        '
        'uxlblSeparador
        '
        Me.uxlblSeparador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblSeparador.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblSeparador.ForeColor = System.Drawing.SystemColors.Desktop
        Me.uxlblSeparador.Location = New System.Drawing.Point(892, 88)
        Me.uxlblSeparador.Name = "uxlblSeparador"
        Me.uxlblSeparador.Size = New System.Drawing.Size(14, 27)
        Me.uxlblSeparador.TabIndex = 13
        Me.uxlblSeparador.Text = "|"
        '
        'uxNumericUpDownDiasEstimados
        '
        Me.uxNumericUpDownDiasEstimados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxNumericUpDownDiasEstimados.Enabled = False
        Me.uxNumericUpDownDiasEstimados.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.uxNumericUpDownDiasEstimados.Location = New System.Drawing.Point(554, 54)
        Me.uxNumericUpDownDiasEstimados.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.uxNumericUpDownDiasEstimados.Name = "uxNumericUpDownDiasEstimados"
        Me.uxNumericUpDownDiasEstimados.Size = New System.Drawing.Size(67, 21)
        Me.uxNumericUpDownDiasEstimados.TabIndex = 7
        Me.uxNumericUpDownDiasEstimados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uxNumericUpDownHoras
        '
        Me.uxNumericUpDownHoras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxNumericUpDownHoras.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.uxNumericUpDownHoras.Location = New System.Drawing.Point(484, 54)
        Me.uxNumericUpDownHoras.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.uxNumericUpDownHoras.Name = "uxNumericUpDownHoras"
        Me.uxNumericUpDownHoras.Size = New System.Drawing.Size(67, 21)
        Me.uxNumericUpDownHoras.TabIndex = 5
        Me.uxNumericUpDownHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uxNumericUpDownSemestre
        '
        Me.uxNumericUpDownSemestre.Location = New System.Drawing.Point(58, 54)
        Me.uxNumericUpDownSemestre.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.uxNumericUpDownSemestre.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxNumericUpDownSemestre.Name = "uxNumericUpDownSemestre"
        Me.uxNumericUpDownSemestre.Size = New System.Drawing.Size(67, 21)
        Me.uxNumericUpDownSemestre.TabIndex = 2
        Me.uxNumericUpDownSemestre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxNumericUpDownSemestre.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'uxlblExamen
        '
        Me.uxlblExamen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblExamen.AutoSize = True
        Me.uxlblExamen.Location = New System.Drawing.Point(621, 36)
        Me.uxlblExamen.Name = "uxlblExamen"
        Me.uxlblExamen.Size = New System.Drawing.Size(45, 13)
        Me.uxlblExamen.TabIndex = 8
        Me.uxlblExamen.Text = "Examen"
        '
        'uxcmbExamen
        '
        Me.uxcmbExamen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbExamen.FormattingEnabled = True
        Me.uxcmbExamen.Location = New System.Drawing.Point(624, 54)
        Me.uxcmbExamen.Name = "uxcmbExamen"
        Me.uxcmbExamen.Size = New System.Drawing.Size(352, 21)
        Me.uxcmbExamen.TabIndex = 9
        '
        'uxlblDiasEstimados
        '
        Me.uxlblDiasEstimados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblDiasEstimados.Location = New System.Drawing.Point(551, 27)
        Me.uxlblDiasEstimados.Name = "uxlblDiasEstimados"
        Me.uxlblDiasEstimados.Size = New System.Drawing.Size(64, 27)
        Me.uxlblDiasEstimados.TabIndex = 6
        Me.uxlblDiasEstimados.Text = "Días estimados"
        '
        'uxlblHoras
        '
        Me.uxlblHoras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblHoras.AutoSize = True
        Me.uxlblHoras.Location = New System.Drawing.Point(480, 36)
        Me.uxlblHoras.Name = "uxlblHoras"
        Me.uxlblHoras.Size = New System.Drawing.Size(35, 13)
        Me.uxlblHoras.TabIndex = 4
        Me.uxlblHoras.Text = "Horas"
        '
        'uxlblModulo
        '
        Me.uxlblModulo.AutoSize = True
        Me.uxlblModulo.Location = New System.Drawing.Point(125, 36)
        Me.uxlblModulo.Name = "uxlblModulo"
        Me.uxlblModulo.Size = New System.Drawing.Size(41, 13)
        Me.uxlblModulo.TabIndex = 1
        Me.uxlblModulo.Text = "Módulo"
        '
        'uxlblSemestre
        '
        Me.uxlblSemestre.AutoSize = True
        Me.uxlblSemestre.Location = New System.Drawing.Point(55, 36)
        Me.uxlblSemestre.Name = "uxlblSemestre"
        Me.uxlblSemestre.Size = New System.Drawing.Size(52, 13)
        Me.uxlblSemestre.TabIndex = 0
        Me.uxlblSemestre.Text = "Semestre"
        '
        'uxgrdModulos
        '
        Me.uxgrdModulos.AllowUserToAddRows = False
        Me.uxgrdModulos.AllowUserToDeleteRows = False
        Me.uxgrdModulos.AllowUserToResizeRows = False
        Me.uxgrdModulos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdModulos.BackgroundColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.uxgrdModulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdModulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdModulo, Me.uxColumnIdExamen, Me.uxColumnOrden, Me.uxColumnSemestre, Me.uxColumnNombre, Me.uxColumnHoras, Me.uxColumnDiasEstimados, Me.uxColumnExamen})
        Me.uxgrdModulos.Location = New System.Drawing.Point(16, 122)
        Me.uxgrdModulos.MultiSelect = False
        Me.uxgrdModulos.Name = "uxgrdModulos"
        Me.uxgrdModulos.ReadOnly = True
        Me.uxgrdModulos.Size = New System.Drawing.Size(966, 491)
        Me.uxgrdModulos.TabIndex = 16
        '
        'uxColumnIdModulo
        '
        Me.uxColumnIdModulo.DataPropertyName = "IdModulo"
        Me.uxColumnIdModulo.HeaderText = "IdModulo"
        Me.uxColumnIdModulo.Name = "uxColumnIdModulo"
        Me.uxColumnIdModulo.ReadOnly = True
        Me.uxColumnIdModulo.Visible = False
        '
        'uxColumnIdExamen
        '
        Me.uxColumnIdExamen.DataPropertyName = "IdExamen"
        Me.uxColumnIdExamen.HeaderText = "IdExamen"
        Me.uxColumnIdExamen.Name = "uxColumnIdExamen"
        Me.uxColumnIdExamen.ReadOnly = True
        Me.uxColumnIdExamen.Visible = False
        '
        'uxColumnOrden
        '
        Me.uxColumnOrden.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnOrden.DataPropertyName = "Orden"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnOrden.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnOrden.HeaderText = "Orden"
        Me.uxColumnOrden.Name = "uxColumnOrden"
        Me.uxColumnOrden.ReadOnly = True
        Me.uxColumnOrden.Width = 50
        '
        'uxColumnSemestre
        '
        Me.uxColumnSemestre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSemestre.DataPropertyName = "Semestre"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnSemestre.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnSemestre.HeaderText = "Semestre"
        Me.uxColumnSemestre.Name = "uxColumnSemestre"
        Me.uxColumnSemestre.ReadOnly = True
        Me.uxColumnSemestre.Width = 70
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Módulo"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        '
        'uxColumnHoras
        '
        Me.uxColumnHoras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHoras.DataPropertyName = "Horas"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnHoras.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnHoras.HeaderText = "Horas"
        Me.uxColumnHoras.Name = "uxColumnHoras"
        Me.uxColumnHoras.ReadOnly = True
        Me.uxColumnHoras.Width = 70
        '
        'uxColumnDiasEstimados
        '
        Me.uxColumnDiasEstimados.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDiasEstimados.DataPropertyName = "DiasEstimados"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnDiasEstimados.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnDiasEstimados.HeaderText = "Días estimados"
        Me.uxColumnDiasEstimados.Name = "uxColumnDiasEstimados"
        Me.uxColumnDiasEstimados.ReadOnly = True
        Me.uxColumnDiasEstimados.Width = 70
        '
        'uxColumnExamen
        '
        Me.uxColumnExamen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnExamen.DataPropertyName = "Examen"
        Me.uxColumnExamen.HeaderText = "Examen"
        Me.uxColumnExamen.Name = "uxColumnExamen"
        Me.uxColumnExamen.ReadOnly = True
        '
        'uxTabPageEnvioMateriales
        '
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxlblEnvio)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxcmbEnvio)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxlblMaterial)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxcmbMaterial)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxbtnEliminarMaterialSemestre)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxbtnAñadirMaterialSemestre)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxbtnModificarMaterialSemestre)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxlblTipoMaterial)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxcmbTipoMaterial)
        Me.uxTabPageEnvioMateriales.Controls.Add(Me.uxgrdMaterialesSemestre)
        Me.uxTabPageEnvioMateriales.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageEnvioMateriales.Name = "uxTabPageEnvioMateriales"
        Me.uxTabPageEnvioMateriales.Size = New System.Drawing.Size(1001, 634)
        Me.uxTabPageEnvioMateriales.TabIndex = 2
        Me.uxTabPageEnvioMateriales.Text = "Envío de materiales"
        Me.uxTabPageEnvioMateriales.UseVisualStyleBackColor = True
        '
        'uxlblEnvio
        '
        Me.uxlblEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblEnvio.AutoSize = True
        Me.uxlblEnvio.Location = New System.Drawing.Point(720, 31)
        Me.uxlblEnvio.Name = "uxlblEnvio"
        Me.uxlblEnvio.Size = New System.Drawing.Size(33, 13)
        Me.uxlblEnvio.TabIndex = 4
        Me.uxlblEnvio.Text = "Envío"
        '
        'uxcmbEnvio
        '
        Me.uxcmbEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEnvio.FormattingEnabled = True
        Me.uxcmbEnvio.Location = New System.Drawing.Point(723, 49)
        Me.uxcmbEnvio.Name = "uxcmbEnvio"
        Me.uxcmbEnvio.Size = New System.Drawing.Size(262, 21)
        Me.uxcmbEnvio.TabIndex = 5
        '
        'uxlblMaterial
        '
        Me.uxlblMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblMaterial.AutoSize = True
        Me.uxlblMaterial.Location = New System.Drawing.Point(284, 31)
        Me.uxlblMaterial.Name = "uxlblMaterial"
        Me.uxlblMaterial.Size = New System.Drawing.Size(45, 13)
        Me.uxlblMaterial.TabIndex = 2
        Me.uxlblMaterial.Text = "Material"
        '
        'uxcmbMaterial
        '
        Me.uxcmbMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbMaterial.FormattingEnabled = True
        Me.uxcmbMaterial.Location = New System.Drawing.Point(287, 49)
        Me.uxcmbMaterial.Name = "uxcmbMaterial"
        Me.uxcmbMaterial.Size = New System.Drawing.Size(430, 21)
        Me.uxcmbMaterial.TabIndex = 3
        '
        'uxlblTipoMaterial
        '
        Me.uxlblTipoMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblTipoMaterial.AutoSize = True
        Me.uxlblTipoMaterial.Location = New System.Drawing.Point(16, 31)
        Me.uxlblTipoMaterial.Name = "uxlblTipoMaterial"
        Me.uxlblTipoMaterial.Size = New System.Drawing.Size(83, 13)
        Me.uxlblTipoMaterial.TabIndex = 0
        Me.uxlblTipoMaterial.Text = "Tipo de material"
        '
        'uxcmbTipoMaterial
        '
        Me.uxcmbTipoMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoMaterial.FormattingEnabled = True
        Me.uxcmbTipoMaterial.Location = New System.Drawing.Point(19, 49)
        Me.uxcmbTipoMaterial.Name = "uxcmbTipoMaterial"
        Me.uxcmbTipoMaterial.Size = New System.Drawing.Size(262, 21)
        Me.uxcmbTipoMaterial.TabIndex = 1
        '
        'uxgrdMaterialesSemestre
        '
        Me.uxgrdMaterialesSemestre.AllowUserToAddRows = False
        Me.uxgrdMaterialesSemestre.AllowUserToDeleteRows = False
        Me.uxgrdMaterialesSemestre.AllowUserToResizeRows = False
        Me.uxgrdMaterialesSemestre.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdMaterialesSemestre.BackgroundColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.uxgrdMaterialesSemestre.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdMaterialesSemestre.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMaterialSemestre, Me.uxColumnIdTipoMaterial, Me.uxColumnIdTipoEnvio, Me.uxColumnIdManual, Me.uxColumnTipoMaterial, Me.uxColumnManual, Me.uxColumnTipoEnvio})
        Me.uxgrdMaterialesSemestre.Location = New System.Drawing.Point(19, 112)
        Me.uxgrdMaterialesSemestre.MultiSelect = False
        Me.uxgrdMaterialesSemestre.Name = "uxgrdMaterialesSemestre"
        Me.uxgrdMaterialesSemestre.ReadOnly = True
        Me.uxgrdMaterialesSemestre.Size = New System.Drawing.Size(966, 491)
        Me.uxgrdMaterialesSemestre.TabIndex = 9
        '
        'uxTabPageDocentes
        '
        Me.uxTabPageDocentes.Controls.Add(Me.uxbtnEliminarDocente)
        Me.uxTabPageDocentes.Controls.Add(Me.uxbtnAnadirDocente)
        Me.uxTabPageDocentes.Controls.Add(Me.uxlblDocente)
        Me.uxTabPageDocentes.Controls.Add(Me.uxcmbDocente)
        Me.uxTabPageDocentes.Controls.Add(Me.uxgrdDocentes)
        Me.uxTabPageDocentes.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDocentes.Name = "uxTabPageDocentes"
        Me.uxTabPageDocentes.Size = New System.Drawing.Size(1001, 634)
        Me.uxTabPageDocentes.TabIndex = 3
        Me.uxTabPageDocentes.Text = "Docentes"
        Me.uxTabPageDocentes.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarDocente
        '
        Me.uxbtnEliminarDocente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarDocente.Location = New System.Drawing.Point(953, 78)
        Me.uxbtnEliminarDocente.Name = "uxbtnEliminarDocente"
        Me.uxbtnEliminarDocente.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarDocente.TabIndex = 3
        Me.uxbtnEliminarDocente.Tag = "CheckNo16"
        Me.uxbtnEliminarDocente.UseVisualStyleBackColor = True
        '
        'uxbtnAnadirDocente
        '
        Me.uxbtnAnadirDocente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAnadirDocente.Location = New System.Drawing.Point(917, 78)
        Me.uxbtnAnadirDocente.Name = "uxbtnAnadirDocente"
        Me.uxbtnAnadirDocente.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAnadirDocente.TabIndex = 2
        Me.uxbtnAnadirDocente.Tag = "Anadir16"
        Me.uxbtnAnadirDocente.UseVisualStyleBackColor = True
        '
        'uxlblDocente
        '
        Me.uxlblDocente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblDocente.AutoSize = True
        Me.uxlblDocente.Location = New System.Drawing.Point(16, 32)
        Me.uxlblDocente.Name = "uxlblDocente"
        Me.uxlblDocente.Size = New System.Drawing.Size(47, 13)
        Me.uxlblDocente.TabIndex = 0
        Me.uxlblDocente.Text = "Docente"
        '
        'uxcmbDocente
        '
        Me.uxcmbDocente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbDocente.FormattingEnabled = True
        Me.uxcmbDocente.Location = New System.Drawing.Point(19, 50)
        Me.uxcmbDocente.Name = "uxcmbDocente"
        Me.uxcmbDocente.Size = New System.Drawing.Size(481, 21)
        Me.uxcmbDocente.TabIndex = 1
        '
        'uxgrdDocentes
        '
        Me.uxgrdDocentes.AllowUserToAddRows = False
        Me.uxgrdDocentes.AllowUserToDeleteRows = False
        Me.uxgrdDocentes.AllowUserToResizeRows = False
        Me.uxgrdDocentes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdDocentes.BackgroundColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.uxgrdDocentes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdDocentes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdOcupacionProfesionalDocente, Me.uxColumnIdOcupacionProfesional, Me.uxColumnIdPersonal, Me.uxColumnDocente})
        Me.uxgrdDocentes.Location = New System.Drawing.Point(19, 112)
        Me.uxgrdDocentes.MultiSelect = False
        Me.uxgrdDocentes.Name = "uxgrdDocentes"
        Me.uxgrdDocentes.ReadOnly = True
        Me.uxgrdDocentes.Size = New System.Drawing.Size(966, 491)
        Me.uxgrdDocentes.TabIndex = 4
        '
        'uxColumnIdOcupacionProfesionalDocente
        '
        Me.uxColumnIdOcupacionProfesionalDocente.DataPropertyName = "IdOcupacionProfesionalDocente"
        Me.uxColumnIdOcupacionProfesionalDocente.HeaderText = "IdOcupacionProfesionalDocente"
        Me.uxColumnIdOcupacionProfesionalDocente.Name = "uxColumnIdOcupacionProfesionalDocente"
        Me.uxColumnIdOcupacionProfesionalDocente.ReadOnly = True
        Me.uxColumnIdOcupacionProfesionalDocente.Visible = False
        '
        'uxColumnIdOcupacionProfesional
        '
        Me.uxColumnIdOcupacionProfesional.DataPropertyName = "IdOcupacionProfesional"
        Me.uxColumnIdOcupacionProfesional.HeaderText = "IdOcupacionProfesional"
        Me.uxColumnIdOcupacionProfesional.Name = "uxColumnIdOcupacionProfesional"
        Me.uxColumnIdOcupacionProfesional.ReadOnly = True
        Me.uxColumnIdOcupacionProfesional.Visible = False
        '
        'uxColumnIdPersonal
        '
        Me.uxColumnIdPersonal.DataPropertyName = "IdPersonal"
        Me.uxColumnIdPersonal.HeaderText = "IdPersonal"
        Me.uxColumnIdPersonal.Name = "uxColumnIdPersonal"
        Me.uxColumnIdPersonal.ReadOnly = True
        Me.uxColumnIdPersonal.Visible = False
        '
        'uxColumnDocente
        '
        Me.uxColumnDocente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDocente.DataPropertyName = "Docente"
        Me.uxColumnDocente.HeaderText = "Docente"
        Me.uxColumnDocente.Name = "uxColumnDocente"
        Me.uxColumnDocente.ReadOnly = True
        '
        'uxColumnIdMaterialSemestre
        '
        Me.uxColumnIdMaterialSemestre.DataPropertyName = "IdMaterialSemestre"
        Me.uxColumnIdMaterialSemestre.HeaderText = "IdMaterialSemestre"
        Me.uxColumnIdMaterialSemestre.Name = "uxColumnIdMaterialSemestre"
        Me.uxColumnIdMaterialSemestre.ReadOnly = True
        Me.uxColumnIdMaterialSemestre.Visible = False
        '
        'uxColumnIdTipoMaterial
        '
        Me.uxColumnIdTipoMaterial.DataPropertyName = "IdTipoMaterial"
        Me.uxColumnIdTipoMaterial.HeaderText = "IdTipoMaterial"
        Me.uxColumnIdTipoMaterial.Name = "uxColumnIdTipoMaterial"
        Me.uxColumnIdTipoMaterial.ReadOnly = True
        Me.uxColumnIdTipoMaterial.Visible = False
        '
        'uxColumnIdTipoEnvio
        '
        Me.uxColumnIdTipoEnvio.DataPropertyName = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.HeaderText = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.Name = "uxColumnIdTipoEnvio"
        Me.uxColumnIdTipoEnvio.ReadOnly = True
        Me.uxColumnIdTipoEnvio.Visible = False
        '
        'uxColumnIdManual
        '
        Me.uxColumnIdManual.DataPropertyName = "IdManual"
        Me.uxColumnIdManual.HeaderText = "IdManual"
        Me.uxColumnIdManual.Name = "uxColumnIdManual"
        Me.uxColumnIdManual.ReadOnly = True
        Me.uxColumnIdManual.Visible = False
        '
        'uxColumnTipoMaterial
        '
        Me.uxColumnTipoMaterial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoMaterial.DataPropertyName = "TipoMaterial"
        Me.uxColumnTipoMaterial.HeaderText = "Tipo de material"
        Me.uxColumnTipoMaterial.Name = "uxColumnTipoMaterial"
        Me.uxColumnTipoMaterial.ReadOnly = True
        Me.uxColumnTipoMaterial.Width = 250
        '
        'uxColumnManual
        '
        Me.uxColumnManual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnManual.DataPropertyName = "Manual"
        Me.uxColumnManual.HeaderText = "Material"
        Me.uxColumnManual.Name = "uxColumnManual"
        Me.uxColumnManual.ReadOnly = True
        Me.uxColumnManual.Width = 480
        '
        'uxColumnTipoEnvio
        '
        Me.uxColumnTipoEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoEnvio.DataPropertyName = "TipoEnvio"
        Me.uxColumnTipoEnvio.HeaderText = "Envío"
        Me.uxColumnTipoEnvio.Name = "uxColumnTipoEnvio"
        Me.uxColumnTipoEnvio.ReadOnly = True
        Me.uxColumnTipoEnvio.Width = 170
        '
        'OcupacionesProfesionalesModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "OcupacionesProfesionalesModiForm"
        Me.NombreId = "@IdOcupacionProfesional"
        Me.NombreIdRegistro = "IdOcupacionProfesional"
        Me.ProcDelete = "up_cf_OcupacionesProfesionales_Delete"
        Me.ProcInsert = "up_cf_OcupacionesProfesionales_Insert"
        Me.ProcSelect = "up_cf_OcupacionesProfesionales_Select"
        Me.ProcUpdate = "up_cf_OcupacionesProfesionales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Grupos16"
        Me.Text = "Añadir / modificar ocupaciones profesionales"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda todos los cambios realizados."
        ToolTipRow7.Control = Me.uxbtnSalir
        ToolTipRow7.Texto = "Cierra el formulario actual."
        ToolTipRow8.Control = Me.uxbtnSeleccionarCertificadoProfesionalidad
        ToolTipRow8.Texto = "Muestra un diálogo para seleccionar el archivo de certificado de profesionalidad q" & _
            "ue se subirá."
        ToolTipRow9.Control = Me.uxbtnSeleccionarProgramaFormativo
        ToolTipRow9.Texto = "Muestra un diálogo para seleccionar el archivo de programa formativo que se subirá" & _
            "."
        ToolTipRow10.Control = Me.uxbtnBorrarCertificadoProfesionalidad
        ToolTipRow10.Texto = "Borra la ruta de archivo."
        ToolTipRow11.Control = Me.uxbtnBorrarProgramaFormativo
        ToolTipRow11.Texto = "Borra la ruta de archivo."
        ToolTipRow12.Control = Me.uxbtnAñadir
        ToolTipRow12.Texto = "Añade un módulo a la lista."
        ToolTipRow13.Control = Me.uxbtnModificar
        ToolTipRow13.Texto = "Modifica el módulo seleccionado."
        ToolTipRow14.Control = Me.uxbtnEliminar
        ToolTipRow14.Texto = "Elimina el módulo seleccionado."
        ToolTipRow2.Control = Me.uxbtnSubir
        ToolTipRow2.Texto = "Sube una posición el elemento seleccionado de la lista."
        ToolTipRow3.Control = Me.uxbtnBajar
        ToolTipRow3.Texto = "Baja una posición el elemento seleccionado de la lista."
        ToolTipRow4.Control = Me.uxbtnAñadirMaterialSemestre
        ToolTipRow4.Texto = "Añade un envío de material a la lista."
        ToolTipRow5.Control = Me.uxbtnModificarMaterialSemestre
        ToolTipRow5.Texto = "Modifica el envío de material seleccionado."
        ToolTipRow6.Control = Me.uxbtnEliminarMaterialSemestre
        ToolTipRow6.Texto = "Elimina el envío de material seleccionado."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.ToolTipColeccion.Add(ToolTipRow8)
        Me.ToolTipColeccion.Add(ToolTipRow9)
        Me.ToolTipColeccion.Add(ToolTipRow10)
        Me.ToolTipColeccion.Add(ToolTipRow11)
        Me.ToolTipColeccion.Add(ToolTipRow12)
        Me.ToolTipColeccion.Add(ToolTipRow13)
        Me.ToolTipColeccion.Add(ToolTipRow14)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        Me.ToolTipColeccion.Add(ToolTipRow6)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageDatos.ResumeLayout(False)
        Me.uxTabPageDatos.PerformLayout()
        Me.uxGroupBoxDocumentos.ResumeLayout(False)
        Me.uxGroupBoxDocumentos.PerformLayout()
        CType(Me.uxNumericUpDownDuracion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageProgramacionSemestral.ResumeLayout(False)
        Me.uxTabPageProgramacionSemestral.PerformLayout()
        CType(Me.uxNumericUpDownDiasEstimados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxNumericUpDownHoras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxNumericUpDownSemestre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdModulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageEnvioMateriales.ResumeLayout(False)
        Me.uxTabPageEnvioMateriales.PerformLayout()
        CType(Me.uxgrdMaterialesSemestre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageDocentes.ResumeLayout(False)
        Me.uxTabPageDocentes.PerformLayout()
        CType(Me.uxgrdDocentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
