Partial Public Class CurriculumsModiForm

    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim dos As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim tres As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim FilaSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        '
        'uxcmbExperienciaDocenteM
        '
        Me.uxcmbExperienciaDocenteM.UsarCustomTable = True
        '
        'uxcmbExperienciaProfesionalM
        '
        Me.uxcmbExperienciaProfesionalM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbExperienciaProfesionalM.AutoCubrir = False
        Me.uxcmbExperienciaProfesionalM.AutoGuardar = False
        Me.uxcmbExperienciaProfesionalM.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaProfesionalM.ColorFoco = System.Drawing.Color.LightCyan
        dos.Nombre = "No"
        dos.Valor = 0
        tres.Nombre = "Sí"
        tres.Valor = 1
        Me.uxcmbExperienciaProfesionalM.CustomTable.Add(dos)
        Me.uxcmbExperienciaProfesionalM.CustomTable.Add(tres)
        Me.uxcmbExperienciaProfesionalM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbExperienciaProfesionalM.Estilo = Recursos.LabelBase.EstiloControl.Modificación
        Me.uxcmbExperienciaProfesionalM.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automático
        '
        'uxlblEtiqueta
        '
        Me.uxcmbExperienciaProfesionalM.Label.AutoSize = True
        Me.uxcmbExperienciaProfesionalM.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaProfesionalM.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbExperienciaProfesionalM.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbExperienciaProfesionalM.Label.Name = "uxlblEtiqueta"
        Me.uxcmbExperienciaProfesionalM.Label.Size = New System.Drawing.Size(116, 13)
        Me.uxcmbExperienciaProfesionalM.Label.TabIndex = 0
        Me.uxcmbExperienciaProfesionalM.Label.Text = "Experiencia profesional"
        Me.uxcmbExperienciaProfesionalM.Location = New System.Drawing.Point(600, 18)
        Me.uxcmbExperienciaProfesionalM.MargenPanelControles = 0
        Me.uxcmbExperienciaProfesionalM.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbExperienciaProfesionalM.MiembroMostrar = Nothing
        Me.uxcmbExperienciaProfesionalM.MiembroValor = Nothing
        Me.uxcmbExperienciaProfesionalM.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbExperienciaProfesionalM.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.IdMenosUno
        Me.uxcmbExperienciaProfesionalM.Name = "uxcmbExperienciaProfesionalM"
        Me.uxcmbExperienciaProfesionalM.NombreCampo = "ExperienciaProfesional"
        Me.uxcmbExperienciaProfesionalM.NombreParametro = "@ExperienciaProfesional"
        Me.uxcmbExperienciaProfesionalM.ProcSelect = Nothing
        Me.uxcmbExperienciaProfesionalM.Size = New System.Drawing.Size(117, 38)
        Me.uxcmbExperienciaProfesionalM.TabIndex = 3
        Me.uxcmbExperienciaProfesionalM.UsarCustomTable = True
        '
        'uxcmbTipoNivelMateriaM
        '
        Me.uxcmbTipoNivelMateriaM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbTipoNivelMateriaM.AutoCargarDatos = True
        Me.uxcmbTipoNivelMateriaM.AutoCubrir = False
        Me.uxcmbTipoNivelMateriaM.AutoGuardar = False
        Me.uxcmbTipoNivelMateriaM.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelMateriaM.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoNivelMateriaM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoNivelMateriaM.Estilo = Recursos.LabelBase.EstiloControl.Modificación
        Me.uxcmbTipoNivelMateriaM.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automático
        '
        'uxlblEtiqueta
        '
        Me.uxcmbTipoNivelMateriaM.Label.AutoSize = True
        Me.uxcmbTipoNivelMateriaM.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelMateriaM.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoNivelMateriaM.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoNivelMateriaM.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoNivelMateriaM.Label.Size = New System.Drawing.Size(94, 13)
        Me.uxcmbTipoNivelMateriaM.Label.TabIndex = 0
        Me.uxcmbTipoNivelMateriaM.Label.Text = "Nivel de la materia"
        Me.uxcmbTipoNivelMateriaM.Location = New System.Drawing.Point(371, 18)
        Me.uxcmbTipoNivelMateriaM.MargenPanelControles = 0
        Me.uxcmbTipoNivelMateriaM.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoNivelMateriaM.MiembroMostrar = "Nombre"
        Me.uxcmbTipoNivelMateriaM.MiembroValor = "IdTipo"
        Me.uxcmbTipoNivelMateriaM.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoNivelMateriaM.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.IdMenosUno
        Me.uxcmbTipoNivelMateriaM.Name = "uxcmbTipoNivelMateriaM"
        Me.uxcmbTipoNivelMateriaM.NombreCampo = "IdTipoNivelMateria"
        Me.uxcmbTipoNivelMateriaM.NombreParametro = "@IdTipoNivelMateria"
        Me.uxcmbTipoNivelMateriaM.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbTipoNivelMateriaM.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoNivelMateriaM.Size = New System.Drawing.Size(171, 38)
        Me.uxcmbTipoNivelMateriaM.TabIndex = 1
        '
        'uxcmbMateriaM
        '
        Me.uxcmbMateriaM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbMateriaM.AutoCargarDatos = True
        Me.uxcmbMateriaM.AutoCubrir = False
        Me.uxcmbMateriaM.AutoGuardar = False
        Me.uxcmbMateriaM.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMateriaM.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMateriaM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMateriaM.Estilo = Recursos.LabelBase.EstiloControl.Modificación
        Me.uxcmbMateriaM.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automático
        '
        'uxlblEtiqueta
        '
        Me.uxcmbMateriaM.Label.AutoSize = True
        Me.uxcmbMateriaM.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMateriaM.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMateriaM.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMateriaM.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMateriaM.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxcmbMateriaM.Label.TabIndex = 0
        Me.uxcmbMateriaM.Label.Text = "Materia"
        Me.uxcmbMateriaM.Location = New System.Drawing.Point(59, 18)
        Me.uxcmbMateriaM.MargenPanelControles = 0
        Me.uxcmbMateriaM.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMateriaM.MiembroMostrar = "Nombre"
        Me.uxcmbMateriaM.MiembroValor = "IdMateria"
        Me.uxcmbMateriaM.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMateriaM.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.IdMenosUno
        Me.uxcmbMateriaM.Name = "uxcmbMateriaM"
        Me.uxcmbMateriaM.NombreCampo = "IdMateria"
        Me.uxcmbMateriaM.NombreParametro = "@IdMateria"
        Me.uxcmbMateriaM.ProcSelect = "up_Materias_Select"
        Me.uxcmbMateriaM.Size = New System.Drawing.Size(310, 38)
        Me.uxcmbMateriaM.TabIndex = 0
        '
        'uxbtnEliminarM
        '
        Me.uxbtnEliminarM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxbtnEliminarM.Location = New System.Drawing.Point(960, 115)
        Me.uxbtnEliminarM.Name = "uxbtnEliminarM"
        Me.uxbtnEliminarM.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnEliminarM.TabIndex = 9
        Me.uxbtnEliminarM.Tag = "CheckNo16"
        Me.uxbtnEliminarM.UseVisualStyleBackColor = True
        '
        'uxbtnModificarM
        '
        Me.uxbtnModificarM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxbtnModificarM.Location = New System.Drawing.Point(960, 87)
        Me.uxbtnModificarM.Name = "uxbtnModificarM"
        Me.uxbtnModificarM.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnModificarM.TabIndex = 8
        Me.uxbtnModificarM.Tag = "Modificar16"
        Me.uxbtnModificarM.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirM
        '
        Me.uxbtnAñadirM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxbtnAñadirM.Location = New System.Drawing.Point(960, 59)
        Me.uxbtnAñadirM.Name = "uxbtnAñadirM"
        Me.uxbtnAñadirM.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAñadirM.TabIndex = 7
        Me.uxbtnAñadirM.Tag = "Anadir16"
        Me.uxbtnAñadirM.UseVisualStyleBackColor = True
        '
        'uxgrdM
        '
        Me.uxgrdM.AllowUserToAddRows = False
        Me.uxgrdM.AllowUserToDeleteRows = False
        Me.uxgrdM.AllowUserToResizeRows = False
        Me.uxgrdM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgrdM.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdM.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCurriculumMateriaM, Me.uxColumnIdCurriculumM, Me.uxColumnIdMateriaM, Me.uxColumnMateriaM, Me.uxColumnIdTipoNivelMateriaM, Me.uxColumnTipoNivelMateriaM, Me.uxColumnTitulacionM, Me.uxColumnTitulacionTextoM, Me.uxColumnExperienciaProfesionalM, Me.uxColumnExperienciaProfesionalTextoM, Me.ExperienciaDocenteM, Me.uxColumnExperienciaDocenteTextoM, Me.uxColumnExperienciaTeleformacionM, Me.uxColumnExperienciaTeleformacionTextoM})
        Me.uxgrdM.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdM.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdM.Location = New System.Drawing.Point(18, 59)
        Me.uxgrdM.Name = "uxgrdM"
        Me.uxgrdM.ReadOnly = True
        Me.uxgrdM.Size = New System.Drawing.Size(936, 518)
        Me.uxgrdM.TabIndex = 6
        '
        'uxColumnIdCurriculumMateriaM
        '
        Me.uxColumnIdCurriculumMateriaM.DataPropertyName = "IdCurriculumMateria"
        Me.uxColumnIdCurriculumMateriaM.HeaderText = "IdCurriculumMateria"
        Me.uxColumnIdCurriculumMateriaM.Name = "uxColumnIdCurriculumMateriaM"
        Me.uxColumnIdCurriculumMateriaM.ReadOnly = True
        Me.uxColumnIdCurriculumMateriaM.Visible = False
        '
        'uxColumnIdCurriculumM
        '
        Me.uxColumnIdCurriculumM.DataPropertyName = "IdCurriculum"
        Me.uxColumnIdCurriculumM.HeaderText = "IdCurriculum"
        Me.uxColumnIdCurriculumM.Name = "uxColumnIdCurriculumM"
        Me.uxColumnIdCurriculumM.ReadOnly = True
        Me.uxColumnIdCurriculumM.Visible = False
        '
        'uxColumnIdMateriaM
        '
        Me.uxColumnIdMateriaM.DataPropertyName = "IdMateria"
        Me.uxColumnIdMateriaM.HeaderText = "IdMateria"
        Me.uxColumnIdMateriaM.Name = "uxColumnIdMateriaM"
        Me.uxColumnIdMateriaM.ReadOnly = True
        Me.uxColumnIdMateriaM.Visible = False
        '
        'uxColumnMateriaM
        '
        Me.uxColumnMateriaM.DataPropertyName = "Materia"
        Me.uxColumnMateriaM.FillWeight = 310.0!
        Me.uxColumnMateriaM.HeaderText = "Materia"
        Me.uxColumnMateriaM.Name = "uxColumnMateriaM"
        Me.uxColumnMateriaM.ReadOnly = True
        '
        'uxColumnIdTipoNivelMateriaM
        '
        Me.uxColumnIdTipoNivelMateriaM.DataPropertyName = "IdTipoNivelMateria"
        Me.uxColumnIdTipoNivelMateriaM.HeaderText = "IdTipoNivelMateria"
        Me.uxColumnIdTipoNivelMateriaM.Name = "uxColumnIdTipoNivelMateriaM"
        Me.uxColumnIdTipoNivelMateriaM.ReadOnly = True
        Me.uxColumnIdTipoNivelMateriaM.Visible = False
        '
        'uxColumnTipoNivelMateriaM
        '
        Me.uxColumnTipoNivelMateriaM.DataPropertyName = "TipoNivelMateria"
        Me.uxColumnTipoNivelMateriaM.FillWeight = 170.0!
        Me.uxColumnTipoNivelMateriaM.HeaderText = "Nivel de la materia"
        Me.uxColumnTipoNivelMateriaM.Name = "uxColumnTipoNivelMateriaM"
        Me.uxColumnTipoNivelMateriaM.ReadOnly = True
        '
        'uxColumnTitulacionM
        '
        Me.uxColumnTitulacionM.DataPropertyName = "Titulacion"
        Me.uxColumnTitulacionM.HeaderText = "Titulación"
        Me.uxColumnTitulacionM.Name = "uxColumnTitulacionM"
        Me.uxColumnTitulacionM.ReadOnly = True
        Me.uxColumnTitulacionM.Visible = False
        '
        'uxColumnTitulacionTextoM
        '
        Me.uxColumnTitulacionTextoM.DataPropertyName = "TitulacionTexto"
        Me.uxColumnTitulacionTextoM.FillWeight = 55.0!
        Me.uxColumnTitulacionTextoM.HeaderText = "Titulación"
        Me.uxColumnTitulacionTextoM.Name = "uxColumnTitulacionTextoM"
        Me.uxColumnTitulacionTextoM.ReadOnly = True
        '
        'uxColumnExperienciaProfesionalM
        '
        Me.uxColumnExperienciaProfesionalM.DataPropertyName = "ExperienciaProfesional"
        Me.uxColumnExperienciaProfesionalM.HeaderText = "ExperienciaProfesional"
        Me.uxColumnExperienciaProfesionalM.Name = "uxColumnExperienciaProfesionalM"
        Me.uxColumnExperienciaProfesionalM.ReadOnly = True
        Me.uxColumnExperienciaProfesionalM.Visible = False
        '
        'uxColumnExperienciaProfesionalTextoM
        '
        Me.uxColumnExperienciaProfesionalTextoM.DataPropertyName = "ExperienciaProfesionalTexto"
        Me.uxColumnExperienciaProfesionalTextoM.FillWeight = 115.0!
        Me.uxColumnExperienciaProfesionalTextoM.HeaderText = "Experiencia profesional"
        Me.uxColumnExperienciaProfesionalTextoM.Name = "uxColumnExperienciaProfesionalTextoM"
        Me.uxColumnExperienciaProfesionalTextoM.ReadOnly = True
        '
        'ExperienciaDocenteM
        '
        Me.ExperienciaDocenteM.DataPropertyName = "ExperienciaDocente"
        Me.ExperienciaDocenteM.HeaderText = "ExperienciaDocente"
        Me.ExperienciaDocenteM.Name = "ExperienciaDocenteM"
        Me.ExperienciaDocenteM.ReadOnly = True
        Me.ExperienciaDocenteM.Visible = False
        '
        'uxColumnExperienciaDocenteTextoM
        '
        Me.uxColumnExperienciaDocenteTextoM.DataPropertyName = "ExperienciaDocenteTexto"
        Me.uxColumnExperienciaDocenteTextoM.FillWeight = 105.0!
        Me.uxColumnExperienciaDocenteTextoM.HeaderText = "Experiencia docente"
        Me.uxColumnExperienciaDocenteTextoM.Name = "uxColumnExperienciaDocenteTextoM"
        Me.uxColumnExperienciaDocenteTextoM.ReadOnly = True
        '
        'uxColumnExperienciaTeleformacionM
        '
        Me.uxColumnExperienciaTeleformacionM.DataPropertyName = "ExperienciaTeleformacion"
        Me.uxColumnExperienciaTeleformacionM.HeaderText = "ExperienciaTeleformacion"
        Me.uxColumnExperienciaTeleformacionM.Name = "uxColumnExperienciaTeleformacionM"
        Me.uxColumnExperienciaTeleformacionM.ReadOnly = True
        Me.uxColumnExperienciaTeleformacionM.Visible = False
        '
        'uxColumnExperienciaTeleformacionTextoM
        '
        Me.uxColumnExperienciaTeleformacionTextoM.DataPropertyName = "ExperienciaTeleformacionTexto"
        Me.uxColumnExperienciaTeleformacionTextoM.FillWeight = 129.0!
        Me.uxColumnExperienciaTeleformacionTextoM.HeaderText = "Experiencia teleformación"
        Me.uxColumnExperienciaTeleformacionTextoM.Name = "uxColumnExperienciaTeleformacionTextoM"
        Me.uxColumnExperienciaTeleformacionTextoM.ReadOnly = True
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Consulta
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automático
        Me.uxtxtDescripcion.Formato = Nothing
        '
        'uxlblEtiqueta
        '
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(68, 14)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MaxLength = 200
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(727, 24)
        Me.uxtxtDescripcion.TabIndex = 0
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todo
        '
        'uxpckFecha
        '
        Me.uxpckFecha.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaMes
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Consulta
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automático
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        '
        'uxlblEtiqueta
        '
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(812, 14)
        Me.uxpckFecha.MargenPanelControles = -70
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(122, 24)
        Me.uxpckFecha.TabIndex = 1
        '
        'uxgrpDatos
        '
        Me.uxgrpDatos.Controls.Add(Me.uxpckFecha)
        Me.uxgrpDatos.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgrpDatos.Location = New System.Drawing.Point(5, 3)
        Me.uxgrpDatos.Name = "uxgrpDatos"
        Me.uxgrpDatos.Size = New System.Drawing.Size(1002, 41)
        Me.uxgrpDatos.TabIndex = 0
        Me.uxgrpDatos.TabStop = False
        Me.uxgrpDatos.Text = "Datos del currículum"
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
        Me.uxtxtCadenaNombresPropietarios.Estilo = Recursos.LabelBase.EstiloControl.Consulta
        Me.uxtxtCadenaNombresPropietarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automático
        Me.uxtxtCadenaNombresPropietarios.Formato = Nothing
        '
        'uxlblEtiqueta
        '
        Me.uxtxtCadenaNombresPropietarios.Label.AutoSize = True
        Me.uxtxtCadenaNombresPropietarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCadenaNombresPropietarios.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtCadenaNombresPropietarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCadenaNombresPropietarios.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCadenaNombresPropietarios.Label.Size = New System.Drawing.Size(153, 13)
        Me.uxtxtCadenaNombresPropietarios.Label.TabIndex = 0
        Me.uxtxtCadenaNombresPropietarios.Label.Text = "Este curriculum se asignará a :"
        Me.uxtxtCadenaNombresPropietarios.Location = New System.Drawing.Point(12, 674)
        Me.uxtxtCadenaNombresPropietarios.MargenPanelControles = 50
        Me.uxtxtCadenaNombresPropietarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCadenaNombresPropietarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCadenaNombresPropietarios.Multiline = True
        Me.uxtxtCadenaNombresPropietarios.Name = "uxtxtCadenaNombresPropietarios"
        Me.uxtxtCadenaNombresPropietarios.NombreCampo = "CadenaNombresPropietarios"
        Me.uxtxtCadenaNombresPropietarios.NombreParametro = Nothing
        Me.uxtxtCadenaNombresPropietarios.Size = New System.Drawing.Size(590, 39)
        Me.uxtxtCadenaNombresPropietarios.TabIndex = 4
        Me.uxtxtCadenaNombresPropietarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCadenaNombresPropietarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todo
        '
        'CurriculumsModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxtxtCadenaNombresPropietarios)
        Me.Controls.Add(Me.uxgrpDatos)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CurriculumsModiForm"
        Me.NombreId = "@IdCurriculum"
        Me.NombreIdRegistro = "IdCurriculum"
        Me.ProcDelete = "up_Curriculums_Delete"
        Me.ProcInsert = "up_Curriculums_Insert"
        Me.ProcSelect = "up_Curriculums_Select"
        Me.ProcUpdate = "up_Curriculums_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BolsaEmpleo16"
        Me.Text = "Añadir / modificar currículum"
        FilaGuardar.Control = Me.uxbtnGuardar
        FilaGuardar.Texto = "Guarda los cambios realizados."
        FilaSalir.Control = Me.uxbtnSalir
        FilaSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(FilaGuardar)
        Me.ToolTipColeccion.Add(FilaSalir)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageDatosPersonales.ResumeLayout(False)
        Me.uxgbxPaisesNacionalidad.ResumeLayout(False)
        Me.uxTabPageFormacionAcademica.ResumeLayout(False)
        Me.uxgbxFormacionAcademica.ResumeLayout(False)
        CType(Me.uxgrdFA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageDatosLaborales.ResumeLayout(False)
        Me.uxgbxExperienciasProfesionales.ResumeLayout(False)
        CType(Me.uxgrdEP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageOtrosDatos.ResumeLayout(False)
        Me.uxgbxNivelIdioma.ResumeLayout(False)
        CType(Me.uxgrdI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxZonasPreferencia.ResumeLayout(False)
        Me.uxTabPageDatosDocente.ResumeLayout(False)
        Me.uxTabPageElearning.ResumeLayout(False)
        Me.uxgbxGestorContenidos.ResumeLayout(False)
        Me.uxgbxTeleformador.ResumeLayout(False)
        Me.uxgbxTutorDinamizador.ResumeLayout(False)
        Me.uxTabPageMaterias.ResumeLayout(False)
        CType(Me.uxgrdM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgrpDatos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
