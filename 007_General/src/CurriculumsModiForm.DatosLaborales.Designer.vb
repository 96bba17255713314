Partial Class CurriculumsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim dataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'uxtxtOtraTitulacionFA
        '
        Me.uxtxtOtraTitulacionFA.NombreParametro = "@OtraTitulacion"
        Me.uxtxtOtraTitulacionFA.Size = New System.Drawing.Size(170, 38)
        Me.uxtxtOtraTitulacionFA.TabIndex = 2
        Me.uxtxtOtraTitulacionFA.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtOtraTitulacionFA.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxcmbTipoEstudiosFA
        '
        Me.uxcmbTipoEstudiosFA.AutoCargarDatos = True
        Me.uxcmbTipoEstudiosFA.AutoCubrir = False
        Me.uxcmbTipoEstudiosFA.AutoGuardar = False
        Me.uxcmbTipoEstudiosFA.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstudiosFA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoEstudiosFA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoEstudiosFA.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxcmbTipoEstudiosFA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxcmbTipoEstudiosFA.Label.AutoSize = True
        Me.uxcmbTipoEstudiosFA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstudiosFA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoEstudiosFA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoEstudiosFA.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoEstudiosFA.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxcmbTipoEstudiosFA.Label.TabIndex = 0
        Me.uxcmbTipoEstudiosFA.Label.Text = "Estudios"
        Me.uxcmbTipoEstudiosFA.Location = New System.Drawing.Point(59, 17)
        Me.uxcmbTipoEstudiosFA.MargenPanelControles = 0
        Me.uxcmbTipoEstudiosFA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoEstudiosFA.MiembroMostrar = "Nombre"
        Me.uxcmbTipoEstudiosFA.MiembroValor = "IdTipo"
        Me.uxcmbTipoEstudiosFA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoEstudiosFA.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccion
        Me.uxcmbTipoEstudiosFA.Name = "uxcmbTipoEstudiosFA"
        Me.uxcmbTipoEstudiosFA.NombreCampo = "IdTipoEstudios"
        Me.uxcmbTipoEstudiosFA.NombreParametro = "@IdTipoEstudios"
        Me.uxcmbTipoEstudiosFA.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "5"))
        Me.uxcmbTipoEstudiosFA.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoEstudiosFA.Size = New System.Drawing.Size(152, 38)
        Me.uxcmbTipoEstudiosFA.TabIndex = 0
        '
        'uxgrdFA
        '
        Me.uxgrdFA.AllowUserToAddRows = False
        Me.uxgrdFA.AllowUserToDeleteRows = False
        Me.uxgrdFA.AllowUserToResizeRows = False
        Me.uxgrdFA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdFA.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdFA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdFA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdFA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCurriculumTipoEstudiosFA, Me.uxColumnIdCurriculumFA, Me.uxColumnIdTipoEstudiosFA, Me.uxColumnTipoEstudiosFA, Me.uxColumnIdTitulacionFA, Me.uxColumnTitulacionFA, Me.uxColumnOtraTitulacionFA, Me.uxColumnCentroFA, Me.uxColumnFechaInicioFA, Me.uxColumnFechaFinFA})
        Me.uxgrdFA.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdFA.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdFA.Location = New System.Drawing.Point(19, 58)
        Me.uxgrdFA.Name = "uxgrdFA"
        Me.uxgrdFA.ReadOnly = True
        Me.uxgrdFA.Size = New System.Drawing.Size(898, 232)
        Me.uxgrdFA.TabIndex = 6
        '
        'uxColumnIdCurriculumTipoEstudiosFA
        '
        Me.uxColumnIdCurriculumTipoEstudiosFA.DataPropertyName = "IdCurriculumTipoEstudios"
        Me.uxColumnIdCurriculumTipoEstudiosFA.HeaderText = "IdCurriculumTipoEstudios"
        Me.uxColumnIdCurriculumTipoEstudiosFA.Name = "uxColumnIdCurriculumTipoEstudiosFA"
        Me.uxColumnIdCurriculumTipoEstudiosFA.ReadOnly = True
        Me.uxColumnIdCurriculumTipoEstudiosFA.Visible = False
        '
        'uxColumnIdCurriculumFA
        '
        Me.uxColumnIdCurriculumFA.DataPropertyName = "IdCurriculum"
        Me.uxColumnIdCurriculumFA.HeaderText = "IdCurriculum"
        Me.uxColumnIdCurriculumFA.Name = "uxColumnIdCurriculumFA"
        Me.uxColumnIdCurriculumFA.ReadOnly = True
        Me.uxColumnIdCurriculumFA.Visible = False
        '
        'uxColumnIdTipoEstudiosFA
        '
        Me.uxColumnIdTipoEstudiosFA.DataPropertyName = "IdTipoEstudios"
        Me.uxColumnIdTipoEstudiosFA.HeaderText = "IdTipoEstudios"
        Me.uxColumnIdTipoEstudiosFA.Name = "uxColumnIdTipoEstudiosFA"
        Me.uxColumnIdTipoEstudiosFA.ReadOnly = True
        Me.uxColumnIdTipoEstudiosFA.Visible = False
        '
        'uxColumnTipoEstudiosFA
        '
        Me.uxColumnTipoEstudiosFA.DataPropertyName = "TipoEstudios"
        Me.uxColumnTipoEstudiosFA.FillWeight = 90.0!
        Me.uxColumnTipoEstudiosFA.HeaderText = "Estudios"
        Me.uxColumnTipoEstudiosFA.Name = "uxColumnTipoEstudiosFA"
        Me.uxColumnTipoEstudiosFA.ReadOnly = True
        '
        'uxColumnIdTitulacionFA
        '
        Me.uxColumnIdTitulacionFA.DataPropertyName = "IdTitulacion"
        Me.uxColumnIdTitulacionFA.HeaderText = "IdTitulacion"
        Me.uxColumnIdTitulacionFA.Name = "uxColumnIdTitulacionFA"
        Me.uxColumnIdTitulacionFA.ReadOnly = True
        Me.uxColumnIdTitulacionFA.Visible = False
        '
        'uxColumnTitulacionFA
        '
        Me.uxColumnTitulacionFA.DataPropertyName = "Titulacion"
        Me.uxColumnTitulacionFA.HeaderText = "Titulación"
        Me.uxColumnTitulacionFA.Name = "uxColumnTitulacionFA"
        Me.uxColumnTitulacionFA.ReadOnly = True
        '
        'uxColumnOtraTitulacionFA
        '
        Me.uxColumnOtraTitulacionFA.DataPropertyName = "OtraTitulacion"
        Me.uxColumnOtraTitulacionFA.HeaderText = "Otra titulación"
        Me.uxColumnOtraTitulacionFA.Name = "uxColumnOtraTitulacionFA"
        Me.uxColumnOtraTitulacionFA.ReadOnly = True
        '
        'uxColumnCentroFA
        '
        Me.uxColumnCentroFA.DataPropertyName = "Centro"
        Me.uxColumnCentroFA.FillWeight = 112.0!
        Me.uxColumnCentroFA.HeaderText = "Centro"
        Me.uxColumnCentroFA.Name = "uxColumnCentroFA"
        Me.uxColumnCentroFA.ReadOnly = True
        '
        'uxColumnFechaInicioFA
        '
        Me.uxColumnFechaInicioFA.DataPropertyName = "FechaInicio"
        dataGridViewCellStyle11.Format = "d"
        dataGridViewCellStyle11.NullValue = Nothing
        Me.uxColumnFechaInicioFA.DefaultCellStyle = dataGridViewCellStyle11
        Me.uxColumnFechaInicioFA.FillWeight = 52.0!
        Me.uxColumnFechaInicioFA.HeaderText = "Fecha inicio"
        Me.uxColumnFechaInicioFA.Name = "uxColumnFechaInicioFA"
        Me.uxColumnFechaInicioFA.ReadOnly = True
        '
        'uxColumnFechaFinFA
        '
        Me.uxColumnFechaFinFA.DataPropertyName = "FechaFin"
        dataGridViewCellStyle12.Format = "d"
        Me.uxColumnFechaFinFA.DefaultCellStyle = dataGridViewCellStyle12
        Me.uxColumnFechaFinFA.FillWeight = 55.0!
        Me.uxColumnFechaFinFA.HeaderText = "Fecha fin"
        Me.uxColumnFechaFinFA.Name = "uxColumnFechaFinFA"
        Me.uxColumnFechaFinFA.ReadOnly = True
        '
        'uxtxtFormacionExtraAcademica
        '
        Me.uxtxtFormacionExtraAcademica.AcceptsReturn = True
        Me.uxtxtFormacionExtraAcademica.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtFormacionExtraAcademica.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFormacionExtraAcademica.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFormacionExtraAcademica.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFormacionExtraAcademica.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxtxtFormacionExtraAcademica.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxtxtFormacionExtraAcademica.Formato = Nothing
        Me.uxtxtFormacionExtraAcademica.Label.AutoSize = True
        Me.uxtxtFormacionExtraAcademica.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFormacionExtraAcademica.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFormacionExtraAcademica.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFormacionExtraAcademica.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFormacionExtraAcademica.Label.Size = New System.Drawing.Size(137, 13)
        Me.uxtxtFormacionExtraAcademica.Label.TabIndex = 0
        Me.uxtxtFormacionExtraAcademica.Label.Text = "Formación extra académica"
        Me.uxtxtFormacionExtraAcademica.Location = New System.Drawing.Point(20, 320)
        Me.uxtxtFormacionExtraAcademica.MargenPanelControles = 0
        Me.uxtxtFormacionExtraAcademica.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFormacionExtraAcademica.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFormacionExtraAcademica.Multiline = True
        Me.uxtxtFormacionExtraAcademica.Name = "uxtxtFormacionExtraAcademica"
        Me.uxtxtFormacionExtraAcademica.NombreCampo = "FormacionExtraAcademica"
        Me.uxtxtFormacionExtraAcademica.NombreParametro = "@FormacionExtraAcademica"
        Me.uxtxtFormacionExtraAcademica.Size = New System.Drawing.Size(958, 260)
        Me.uxtxtFormacionExtraAcademica.TabIndex = 1
        Me.uxtxtFormacionExtraAcademica.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFormacionExtraAcademica.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxTabPageDatosLaborales
        '
        Me.uxTabPageDatosLaborales.Controls.Add(Me.uxgbxExperienciasProfesionales)
        Me.uxTabPageDatosLaborales.Controls.Add(Me.uxcmbSituacionLaboral)
        Me.uxTabPageDatosLaborales.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDatosLaborales.Name = "uxTabPageDatosLaborales"
        Me.uxTabPageDatosLaborales.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDatosLaborales.Size = New System.Drawing.Size(999, 597)
        Me.uxTabPageDatosLaborales.TabIndex = 1
        Me.uxTabPageDatosLaborales.Text = "Datos laborales"
        Me.uxTabPageDatosLaborales.UseVisualStyleBackColor = True
        '
        'uxgbxExperienciasProfesionales
        '
        Me.uxgbxExperienciasProfesionales.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxbtnDescripcionPuestoEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxcmbSectorEmpresaEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxgrdEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxtxtDescripcionPuestoEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxtxtPuestoEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxpckFechaFinEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxpckFechaInicioEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxtxtEmpresaEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxbtnEliminarEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxbtnModificarEP)
        Me.uxgbxExperienciasProfesionales.Controls.Add(Me.uxbtnAñadirEP)
        Me.uxgbxExperienciasProfesionales.Location = New System.Drawing.Point(21, 46)
        Me.uxgbxExperienciasProfesionales.Name = "uxgbxExperienciasProfesionales"
        Me.uxgbxExperienciasProfesionales.Size = New System.Drawing.Size(952, 533)
        Me.uxgbxExperienciasProfesionales.TabIndex = 1
        Me.uxgbxExperienciasProfesionales.TabStop = False
        Me.uxgbxExperienciasProfesionales.Text = "Experiencias profesionales"
        '
        'uxbtnDescripcionPuestoEP
        '
        Me.uxbtnDescripcionPuestoEP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDescripcionPuestoEP.Location = New System.Drawing.Point(922, 39)
        Me.uxbtnDescripcionPuestoEP.Name = "uxbtnDescripcionPuestoEP"
        Me.uxbtnDescripcionPuestoEP.Size = New System.Drawing.Size(20, 21)
        Me.uxbtnDescripcionPuestoEP.TabIndex = 6
        Me.uxbtnDescripcionPuestoEP.Tag = "Ampliar16"
        Me.uxbtnDescripcionPuestoEP.UseVisualStyleBackColor = True
        '
        'uxcmbSectorEmpresaEP
        '
        Me.uxcmbSectorEmpresaEP.AutoCargarDatos = True
        Me.uxcmbSectorEmpresaEP.AutoCubrir = False
        Me.uxcmbSectorEmpresaEP.AutoGuardar = False
        Me.uxcmbSectorEmpresaEP.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSectorEmpresaEP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSectorEmpresaEP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSectorEmpresaEP.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxcmbSectorEmpresaEP.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxcmbSectorEmpresaEP.Label.AutoSize = True
        Me.uxcmbSectorEmpresaEP.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSectorEmpresaEP.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSectorEmpresaEP.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSectorEmpresaEP.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSectorEmpresaEP.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbSectorEmpresaEP.Label.TabIndex = 0
        Me.uxcmbSectorEmpresaEP.Label.Text = "Sector empresa"
        Me.uxcmbSectorEmpresaEP.Location = New System.Drawing.Point(239, 22)
        Me.uxcmbSectorEmpresaEP.MargenPanelControles = 0
        Me.uxcmbSectorEmpresaEP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSectorEmpresaEP.MiembroMostrar = "Nombre"
        Me.uxcmbSectorEmpresaEP.MiembroValor = "IdSector"
        Me.uxcmbSectorEmpresaEP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSectorEmpresaEP.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccion
        Me.uxcmbSectorEmpresaEP.Name = "uxcmbSectorEmpresaEP"
        Me.uxcmbSectorEmpresaEP.NombreCampo = "IdSectorEmpresa"
        Me.uxcmbSectorEmpresaEP.NombreParametro = "@IdSectorEmpresa"
        Me.uxcmbSectorEmpresaEP.ProcSelect = "up_Sectores_Select"
        Me.uxcmbSectorEmpresaEP.Size = New System.Drawing.Size(178, 38)
        Me.uxcmbSectorEmpresaEP.TabIndex = 1
        '
        'uxgrdEP
        '
        Me.uxgrdEP.AllowUserToAddRows = False
        Me.uxgrdEP.AllowUserToDeleteRows = False
        Me.uxgrdEP.AllowUserToResizeRows = False
        Me.uxgrdEP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdEP.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdEP.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdEP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdEP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCurriculumExperienciaProfesionalEP, Me.uxColumnIdCurriculumEP, Me.uxColumnEmpresaFE, Me.uxColumnIdSectorEmpresaFE, Me.uxColumnSectorEmpresaFE, Me.uxColumnFechaInicioFE, Me.uxColumnFechaFinFE, Me.uxColumnPuestoFE, Me.uxColumnDescripcionPuestoFE})
        Me.uxgrdEP.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdEP.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdEP.Location = New System.Drawing.Point(16, 63)
        Me.uxgrdEP.Name = "uxgrdEP"
        Me.uxgrdEP.ReadOnly = True
        Me.uxgrdEP.Size = New System.Drawing.Size(900, 454)
        Me.uxgrdEP.TabIndex = 7
        '
        'uxColumnIdCurriculumExperienciaProfesionalEP
        '
        Me.uxColumnIdCurriculumExperienciaProfesionalEP.DataPropertyName = "IdCurriculumExperienciaProfesional"
        Me.uxColumnIdCurriculumExperienciaProfesionalEP.HeaderText = "IdCurriculumExperienciaProfesional"
        Me.uxColumnIdCurriculumExperienciaProfesionalEP.Name = "uxColumnIdCurriculumExperienciaProfesionalEP"
        Me.uxColumnIdCurriculumExperienciaProfesionalEP.ReadOnly = True
        Me.uxColumnIdCurriculumExperienciaProfesionalEP.Visible = False
        '
        'uxColumnIdCurriculumEP
        '
        Me.uxColumnIdCurriculumEP.DataPropertyName = "IdCurriculum"
        Me.uxColumnIdCurriculumEP.HeaderText = "IdCurriculum"
        Me.uxColumnIdCurriculumEP.Name = "uxColumnIdCurriculumEP"
        Me.uxColumnIdCurriculumEP.ReadOnly = True
        Me.uxColumnIdCurriculumEP.Visible = False
        '
        'uxColumnEmpresaFE
        '
        Me.uxColumnEmpresaFE.DataPropertyName = "Empresa"
        Me.uxColumnEmpresaFE.FillWeight = 176.0!
        Me.uxColumnEmpresaFE.HeaderText = "Empresa"
        Me.uxColumnEmpresaFE.Name = "uxColumnEmpresaFE"
        Me.uxColumnEmpresaFE.ReadOnly = True
        '
        'uxColumnIdSectorEmpresaFE
        '
        Me.uxColumnIdSectorEmpresaFE.DataPropertyName = "IdSectorEmpresa"
        Me.uxColumnIdSectorEmpresaFE.HeaderText = "IdSectorEmpresa"
        Me.uxColumnIdSectorEmpresaFE.Name = "uxColumnIdSectorEmpresaFE"
        Me.uxColumnIdSectorEmpresaFE.ReadOnly = True
        Me.uxColumnIdSectorEmpresaFE.Visible = False
        '
        'uxColumnSectorEmpresaFE
        '
        Me.uxColumnSectorEmpresaFE.DataPropertyName = "SectorEmpresa"
        Me.uxColumnSectorEmpresaFE.FillWeight = 174.0!
        Me.uxColumnSectorEmpresaFE.HeaderText = "Sector empresa"
        Me.uxColumnSectorEmpresaFE.Name = "uxColumnSectorEmpresaFE"
        Me.uxColumnSectorEmpresaFE.ReadOnly = True
        '
        'uxColumnFechaInicioFE
        '
        Me.uxColumnFechaInicioFE.DataPropertyName = "FechaInicio"
        dataGridViewCellStyle13.Format = "d"
        Me.uxColumnFechaInicioFE.DefaultCellStyle = dataGridViewCellStyle13
        Me.uxColumnFechaInicioFE.FillWeight = 85.0!
        Me.uxColumnFechaInicioFE.HeaderText = "Fecha inicio"
        Me.uxColumnFechaInicioFE.Name = "uxColumnFechaInicioFE"
        Me.uxColumnFechaInicioFE.ReadOnly = True
        '
        'uxColumnFechaFinFE
        '
        Me.uxColumnFechaFinFE.DataPropertyName = "FechaFin"
        dataGridViewCellStyle14.Format = "d"
        Me.uxColumnFechaFinFE.DefaultCellStyle = dataGridViewCellStyle14
        Me.uxColumnFechaFinFE.FillWeight = 90.0!
        Me.uxColumnFechaFinFE.HeaderText = "Fecha fin"
        Me.uxColumnFechaFinFE.Name = "uxColumnFechaFinFE"
        Me.uxColumnFechaFinFE.ReadOnly = True
        '
        'uxColumnPuestoFE
        '
        Me.uxColumnPuestoFE.DataPropertyName = "Puesto"
        Me.uxColumnPuestoFE.FillWeight = 170.0!
        Me.uxColumnPuestoFE.HeaderText = "Puesto"
        Me.uxColumnPuestoFE.Name = "uxColumnPuestoFE"
        Me.uxColumnPuestoFE.ReadOnly = True
        '
        'uxColumnDescripcionPuestoFE
        '
        Me.uxColumnDescripcionPuestoFE.DataPropertyName = "DescripcionPuesto"
        Me.uxColumnDescripcionPuestoFE.FillWeight = 142.0!
        Me.uxColumnDescripcionPuestoFE.HeaderText = "Descripción puesto"
        Me.uxColumnDescripcionPuestoFE.Name = "uxColumnDescripcionPuestoFE"
        Me.uxColumnDescripcionPuestoFE.ReadOnly = True
        '
        'uxtxtDescripcionPuestoEP
        '
        Me.uxtxtDescripcionPuestoEP.AutoCubrir = False
        Me.uxtxtDescripcionPuestoEP.AutoGuardar = False
        Me.uxtxtDescripcionPuestoEP.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionPuestoEP.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcionPuestoEP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcionPuestoEP.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxtxtDescripcionPuestoEP.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxtxtDescripcionPuestoEP.Formato = Nothing
        Me.uxtxtDescripcionPuestoEP.Label.AutoSize = True
        Me.uxtxtDescripcionPuestoEP.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionPuestoEP.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcionPuestoEP.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcionPuestoEP.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcionPuestoEP.Label.Size = New System.Drawing.Size(115, 13)
        Me.uxtxtDescripcionPuestoEP.Label.TabIndex = 0
        Me.uxtxtDescripcionPuestoEP.Label.Text = "Descripción del puesto"
        Me.uxtxtDescripcionPuestoEP.Location = New System.Drawing.Point(773, 22)
        Me.uxtxtDescripcionPuestoEP.MargenPanelControles = 0
        Me.uxtxtDescripcionPuestoEP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcionPuestoEP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcionPuestoEP.Name = "uxtxtDescripcionPuestoEP"
        Me.uxtxtDescripcionPuestoEP.NombreCampo = "DescripcionPuesto"
        Me.uxtxtDescripcionPuestoEP.NombreParametro = "@DescripcionPuesto"
        Me.uxtxtDescripcionPuestoEP.Size = New System.Drawing.Size(143, 38)
        Me.uxtxtDescripcionPuestoEP.TabIndex = 5
        Me.uxtxtDescripcionPuestoEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcionPuestoEP.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxtxtPuestoEP
        '
        Me.uxtxtPuestoEP.AutoCubrir = False
        Me.uxtxtPuestoEP.AutoGuardar = False
        Me.uxtxtPuestoEP.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPuestoEP.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPuestoEP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPuestoEP.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxtxtPuestoEP.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxtxtPuestoEP.Formato = Nothing
        Me.uxtxtPuestoEP.Label.AutoSize = True
        Me.uxtxtPuestoEP.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPuestoEP.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPuestoEP.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPuestoEP.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPuestoEP.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtPuestoEP.Label.TabIndex = 0
        Me.uxtxtPuestoEP.Label.Text = "Puesto"
        Me.uxtxtPuestoEP.Location = New System.Drawing.Point(598, 22)
        Me.uxtxtPuestoEP.MargenPanelControles = 0
        Me.uxtxtPuestoEP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPuestoEP.MaxLength = 100
        Me.uxtxtPuestoEP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPuestoEP.Name = "uxtxtPuestoEP"
        Me.uxtxtPuestoEP.NombreCampo = "Puesto"
        Me.uxtxtPuestoEP.NombreParametro = "@Puesto"
        Me.uxtxtPuestoEP.Size = New System.Drawing.Size(173, 38)
        Me.uxtxtPuestoEP.TabIndex = 4
        Me.uxtxtPuestoEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPuestoEP.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxpckFechaFinEP
        '
        Me.uxpckFechaFinEP.AutoCubrir = False
        Me.uxpckFechaFinEP.AutoGuardar = False
        Me.uxpckFechaFinEP.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinEP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinEP.DateChecked = False
        Me.uxpckFechaFinEP.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDia
        Me.uxpckFechaFinEP.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxpckFechaFinEP.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxpckFechaFinEP.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinEP.Label.AutoSize = True
        Me.uxpckFechaFinEP.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinEP.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaFinEP.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinEP.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinEP.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxpckFechaFinEP.Label.TabIndex = 0
        Me.uxpckFechaFinEP.Label.Text = "Fecha fin"
        Me.uxpckFechaFinEP.Location = New System.Drawing.Point(500, 22)
        Me.uxpckFechaFinEP.MargenPanelControles = 0
        Me.uxpckFechaFinEP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinEP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinEP.Name = "uxpckFechaFinEP"
        Me.uxpckFechaFinEP.NombreCampo = "FechaFin"
        Me.uxpckFechaFinEP.NombreParametro = "@FechaFin"
        Me.uxpckFechaFinEP.Size = New System.Drawing.Size(95, 38)
        Me.uxpckFechaFinEP.TabIndex = 3
        '
        'uxpckFechaInicioEP
        '
        Me.uxpckFechaInicioEP.AutoCubrir = False
        Me.uxpckFechaInicioEP.AutoGuardar = False
        Me.uxpckFechaInicioEP.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioEP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicioEP.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDia
        Me.uxpckFechaInicioEP.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxpckFechaInicioEP.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxpckFechaInicioEP.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioEP.Label.AutoSize = True
        Me.uxpckFechaInicioEP.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioEP.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaInicioEP.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicioEP.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicioEP.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxpckFechaInicioEP.Label.TabIndex = 0
        Me.uxpckFechaInicioEP.Label.Text = "Fecha inicio"
        Me.uxpckFechaInicioEP.Location = New System.Drawing.Point(419, 22)
        Me.uxpckFechaInicioEP.MargenPanelControles = 0
        Me.uxpckFechaInicioEP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicioEP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicioEP.Name = "uxpckFechaInicioEP"
        Me.uxpckFechaInicioEP.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicioEP.NombreParametro = "@FechaInicio"
        Me.uxpckFechaInicioEP.ShowCheckBox = False
        Me.uxpckFechaInicioEP.Size = New System.Drawing.Size(79, 38)
        Me.uxpckFechaInicioEP.TabIndex = 2
        '
        'uxtxtEmpresaEP
        '
        Me.uxtxtEmpresaEP.AutoCubrir = False
        Me.uxtxtEmpresaEP.AutoGuardar = False
        Me.uxtxtEmpresaEP.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmpresaEP.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtEmpresaEP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEmpresaEP.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxtxtEmpresaEP.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxtxtEmpresaEP.Formato = Nothing
        Me.uxtxtEmpresaEP.Label.AutoSize = True
        Me.uxtxtEmpresaEP.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmpresaEP.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEmpresaEP.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEmpresaEP.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEmpresaEP.Label.Size = New System.Drawing.Size(48, 13)
        Me.uxtxtEmpresaEP.Label.TabIndex = 0
        Me.uxtxtEmpresaEP.Label.Text = "Empresa"
        Me.uxtxtEmpresaEP.Location = New System.Drawing.Point(57, 22)
        Me.uxtxtEmpresaEP.MargenPanelControles = 0
        Me.uxtxtEmpresaEP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEmpresaEP.MaxLength = 100
        Me.uxtxtEmpresaEP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEmpresaEP.Name = "uxtxtEmpresaEP"
        Me.uxtxtEmpresaEP.NombreCampo = "Empresa"
        Me.uxtxtEmpresaEP.NombreParametro = "@Empresa"
        Me.uxtxtEmpresaEP.Size = New System.Drawing.Size(180, 38)
        Me.uxtxtEmpresaEP.TabIndex = 0
        Me.uxtxtEmpresaEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEmpresaEP.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxbtnEliminarEP
        '
        Me.uxbtnEliminarEP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarEP.Location = New System.Drawing.Point(922, 119)
        Me.uxbtnEliminarEP.Name = "uxbtnEliminarEP"
        Me.uxbtnEliminarEP.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnEliminarEP.TabIndex = 10
        Me.uxbtnEliminarEP.Tag = "CheckNo16"
        Me.uxbtnEliminarEP.UseVisualStyleBackColor = True
        '
        'uxbtnModificarEP
        '
        Me.uxbtnModificarEP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarEP.Location = New System.Drawing.Point(922, 91)
        Me.uxbtnModificarEP.Name = "uxbtnModificarEP"
        Me.uxbtnModificarEP.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnModificarEP.TabIndex = 9
        Me.uxbtnModificarEP.Tag = "Modificar16"
        Me.uxbtnModificarEP.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirEP
        '
        Me.uxbtnAñadirEP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirEP.Location = New System.Drawing.Point(922, 63)
        Me.uxbtnAñadirEP.Name = "uxbtnAñadirEP"
        Me.uxbtnAñadirEP.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAñadirEP.TabIndex = 8
        Me.uxbtnAñadirEP.Tag = "Anadir16"
        Me.uxbtnAñadirEP.UseVisualStyleBackColor = True
        '
        'uxcmbSituacionLaboral
        '
        Me.uxcmbSituacionLaboral.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbSituacionLaboral.AutoCargarDatos = True
        Me.uxcmbSituacionLaboral.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSituacionLaboral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSituacionLaboral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSituacionLaboral.Estilo = Recursos.LabelBase.EstiloControl.PorDefecto
        Me.uxcmbSituacionLaboral.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxcmbSituacionLaboral.Label.AutoSize = True
        Me.uxcmbSituacionLaboral.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSituacionLaboral.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSituacionLaboral.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSituacionLaboral.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSituacionLaboral.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxcmbSituacionLaboral.Label.TabIndex = 0
        Me.uxcmbSituacionLaboral.Label.Text = "Situación laboral"
        Me.uxcmbSituacionLaboral.Location = New System.Drawing.Point(21, 14)
        Me.uxcmbSituacionLaboral.MargenPanelControles = -20
        Me.uxcmbSituacionLaboral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSituacionLaboral.MiembroMostrar = "Nombre"
        Me.uxcmbSituacionLaboral.MiembroValor = "IdTipo"
        Me.uxcmbSituacionLaboral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSituacionLaboral.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccion
        Me.uxcmbSituacionLaboral.Name = "uxcmbSituacionLaboral"
        Me.uxcmbSituacionLaboral.NombreCampo = "IdTipoSituacionLaboral"
        Me.uxcmbSituacionLaboral.NombreParametro = "@IdTipoSituacionLaboral"
        Me.uxcmbSituacionLaboral.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "4"))
        Me.uxcmbSituacionLaboral.ProcSelect = "up_Tipos_Select"
        Me.uxcmbSituacionLaboral.Size = New System.Drawing.Size(549, 24)
        Me.uxcmbSituacionLaboral.TabIndex = 0
        '
        'uxTabPageOtrosDatos
        '
        Me.uxTabPageOtrosDatos.Controls.Add(Me.uxlstPermisosConduccion)
        Me.uxTabPageOtrosDatos.Controls.Add(Me.uxgbxNivelIdioma)
        Me.uxTabPageOtrosDatos.Controls.Add(Me.uxcmbDisponibilidadViajar)
        Me.uxTabPageOtrosDatos.Controls.Add(Me.uxcmbVehiculoPropio)
        Me.uxTabPageOtrosDatos.Controls.Add(Me.uxgbxZonasPreferencia)
        Me.uxTabPageOtrosDatos.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageOtrosDatos.Name = "uxTabPageOtrosDatos"
        Me.uxTabPageOtrosDatos.Size = New System.Drawing.Size(999, 597)
        Me.uxTabPageOtrosDatos.TabIndex = 5
        Me.uxTabPageOtrosDatos.Text = "Otros datos"
        Me.uxTabPageOtrosDatos.UseVisualStyleBackColor = True
        '
        'uxlstPermisosConduccion
        '
        Me.uxlstPermisosConduccion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxlstPermisosConduccion.AutoCargarDatos = True
        Me.uxlstPermisosConduccion.AutoCubrir = False
        Me.uxlstPermisosConduccion.AutoGuardar = False
        Me.uxlstPermisosConduccion.BackColor = System.Drawing.Color.Transparent
        Me.uxlstPermisosConduccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlstPermisosConduccion.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxlstPermisosConduccion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxlstPermisosConduccion.Label.AutoSize = True
        Me.uxlstPermisosConduccion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlstPermisosConduccion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxlstPermisosConduccion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlstPermisosConduccion.Label.Name = "uxlblEtiqueta"
        Me.uxlstPermisosConduccion.Label.Size = New System.Drawing.Size(123, 13)
        Me.uxlstPermisosConduccion.Label.TabIndex = 0
        Me.uxlstPermisosConduccion.Label.Text = "Permisos de conducción"
        Me.uxlstPermisosConduccion.Location = New System.Drawing.Point(40, 390)
        Me.uxlstPermisosConduccion.MargenPanelControles = 0
        Me.uxlstPermisosConduccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlstPermisosConduccion.MiembroMostrar = "Nombre"
        Me.uxlstPermisosConduccion.MiembroValor = "IdTipo"
        Me.uxlstPermisosConduccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlstPermisosConduccion.Name = "uxlstPermisosConduccion"
        Me.uxlstPermisosConduccion.NombreCampo = Nothing
        Me.uxlstPermisosConduccion.NombreParametro = Nothing
        Me.uxlstPermisosConduccion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "1"))
        Me.uxlstPermisosConduccion.ProcSelect = "up_TiposCerrados_Select"
        Me.uxlstPermisosConduccion.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxlstPermisosConduccion.Size = New System.Drawing.Size(252, 193)
        Me.uxlstPermisosConduccion.TabIndex = 1
        '
        'uxgbxNivelIdioma
        '
        Me.uxgbxNivelIdioma.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxbtnEliminarI)
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxbtnModificarI)
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxbtnAñadirI)
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxcmbTipoNivelIdiomaConversacionI)
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxcmbTipoNivelIdiomaEscrituraI)
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxcmbTipoNivelIdiomaLecturaI)
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxcmbIdiomaI)
        Me.uxgbxNivelIdioma.Controls.Add(Me.uxgrdI)
        Me.uxgbxNivelIdioma.Location = New System.Drawing.Point(21, 21)
        Me.uxgbxNivelIdioma.Name = "uxgbxNivelIdioma"
        Me.uxgbxNivelIdioma.Size = New System.Drawing.Size(683, 364)
        Me.uxgbxNivelIdioma.TabIndex = 0
        Me.uxgbxNivelIdioma.TabStop = False
        Me.uxgbxNivelIdioma.Text = "Nivel idiomas"
        '
        'uxbtnEliminarI
        '
        Me.uxbtnEliminarI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarI.Location = New System.Drawing.Point(655, 115)
        Me.uxbtnEliminarI.Name = "uxbtnEliminarI"
        Me.uxbtnEliminarI.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnEliminarI.TabIndex = 7
        Me.uxbtnEliminarI.Tag = "CheckNo16"
        Me.uxbtnEliminarI.UseVisualStyleBackColor = True
        '
        'uxbtnModificarI
        '
        Me.uxbtnModificarI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarI.Location = New System.Drawing.Point(655, 87)
        Me.uxbtnModificarI.Name = "uxbtnModificarI"
        Me.uxbtnModificarI.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnModificarI.TabIndex = 6
        Me.uxbtnModificarI.Tag = "Modificar16"
        Me.uxbtnModificarI.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirI
        '
        Me.uxbtnAñadirI.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirI.Location = New System.Drawing.Point(655, 59)
        Me.uxbtnAñadirI.Name = "uxbtnAñadirI"
        Me.uxbtnAñadirI.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAñadirI.TabIndex = 5
        Me.uxbtnAñadirI.Tag = "Anadir16"
        Me.uxbtnAñadirI.UseVisualStyleBackColor = True
        '
        'uxcmbTipoNivelIdiomaConversacionI
        '
        Me.uxcmbTipoNivelIdiomaConversacionI.AutoCargarDatos = True
        Me.uxcmbTipoNivelIdiomaConversacionI.AutoCubrir = False
        Me.uxcmbTipoNivelIdiomaConversacionI.AutoGuardar = False
        Me.uxcmbTipoNivelIdiomaConversacionI.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelIdiomaConversacionI.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoNivelIdiomaConversacionI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoNivelIdiomaConversacionI.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxcmbTipoNivelIdiomaConversacionI.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.AutoSize = True
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.Size = New System.Drawing.Size(98, 13)
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.TabIndex = 0
        Me.uxcmbTipoNivelIdiomaConversacionI.Label.Text = "Nivel conversación"
        Me.uxcmbTipoNivelIdiomaConversacionI.Location = New System.Drawing.Point(500, 18)
        Me.uxcmbTipoNivelIdiomaConversacionI.MargenPanelControles = 0
        Me.uxcmbTipoNivelIdiomaConversacionI.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoNivelIdiomaConversacionI.MiembroMostrar = "Nombre"
        Me.uxcmbTipoNivelIdiomaConversacionI.MiembroValor = "IdTipo"
        Me.uxcmbTipoNivelIdiomaConversacionI.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoNivelIdiomaConversacionI.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccion
        Me.uxcmbTipoNivelIdiomaConversacionI.Name = "uxcmbTipoNivelIdiomaConversacionI"
        Me.uxcmbTipoNivelIdiomaConversacionI.NombreCampo = "IdTipoNivelIdiomaConversacion"
        Me.uxcmbTipoNivelIdiomaConversacionI.NombreParametro = "@IdTipoNivelIdiomaConversacion"
        Me.uxcmbTipoNivelIdiomaConversacionI.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbTipoNivelIdiomaConversacionI.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoNivelIdiomaConversacionI.Size = New System.Drawing.Size(148, 38)
        Me.uxcmbTipoNivelIdiomaConversacionI.TabIndex = 3
        '
        'uxcmbTipoNivelIdiomaEscrituraI
        '
        Me.uxcmbTipoNivelIdiomaEscrituraI.AutoCargarDatos = True
        Me.uxcmbTipoNivelIdiomaEscrituraI.AutoCubrir = False
        Me.uxcmbTipoNivelIdiomaEscrituraI.AutoGuardar = False
        Me.uxcmbTipoNivelIdiomaEscrituraI.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelIdiomaEscrituraI.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoNivelIdiomaEscrituraI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoNivelIdiomaEscrituraI.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta
        Me.uxcmbTipoNivelIdiomaEscrituraI.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Centrada
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.AutoSize = True
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.Size = New System.Drawing.Size(74, 13)
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.TabIndex = 0
        Me.uxcmbTipoNivelIdiomaEscrituraI.Label.Text = "Nivel escritura"
        Me.uxcmbTipoNivelIdiomaEscrituraI.Location = New System.Drawing.Point(356, 18)
        Me.uxcmbTipoNivelIdiomaEscrituraI.MargenPanelControles = 0
        Me.uxcmbTipoNivelIdiomaEscrituraI.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoNivelIdiomaEscrituraI.MiembroMostrar = "Nombre"
        Me.uxcmbTipoNivelIdiomaEscrituraI.MiembroValor = "IdTipo"
        Me.uxcmbTipoNivelIdiomaEscrituraI.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoNivelIdiomaEscrituraI.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccion
        Me.uxcmbTipoNivelIdiomaEscrituraI.Name = "uxcmbTipoNivelIdiomaEscrituraI"
        Me.uxcmbTipoNivelIdiomaEscrituraI.NombreCampo = "IdTipoNivelIdiomaEscritura"
        Me.uxcmbTipoNivelIdiomaEscrituraI.NombreParametro = "@IdTipoNivelIdiomaEscritura"
        Me.uxcmbTipoNivelIdiomaEscrituraI.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbTipoNivelIdiomaEscrituraI.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoNivelIdiomaEscrituraI.Size = New System.Drawing.Size(141, 38)

    End Sub
End Class
