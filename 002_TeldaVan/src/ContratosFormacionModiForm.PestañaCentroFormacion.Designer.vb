Partial Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContratosFormacionModiForm))
        'uxcmbSuspensionImplicaAmpliacionContrato
        '
        Me.uxcmbSuspensionImplicaAmpliacionContrato.Size = New System.Drawing.Size(37, 21)
        Me.uxcmbSuspensionImplicaAmpliacionContrato.TabIndex = 28
        Me.uxcmbSuspensionImplicaAmpliacionContrato.Tag = "1"
        Me.uxcmbSuspensionImplicaAmpliacionContrato.UsarCustomTable = True
        Me.uxcmbSuspensionImplicaAmpliacionContrato.ValueMember = "Valor"
        '
        'uxlblSuspensionImplicaAmpliacionContrato
        '
        Me.uxlblSuspensionImplicaAmpliacionContrato.AutoSize = True
        Me.uxlblSuspensionImplicaAmpliacionContrato.Location = New System.Drawing.Point(5, 355)
        Me.uxlblSuspensionImplicaAmpliacionContrato.Name = "uxlblSuspensionImplicaAmpliacionContrato"
        Me.uxlblSuspensionImplicaAmpliacionContrato.Size = New System.Drawing.Size(937, 13)
        Me.uxlblSuspensionImplicaAmpliacionContrato.TabIndex = 27
        Me.uxlblSuspensionImplicaAmpliacionContrato.Tag = "1"
        Me.uxlblSuspensionImplicaAmpliacionContrato.Text = resources.GetString("uxlblSuspensionImplicaAmpliacionContrato.Text")
        '
        'uxtxtDuracionPeriodoPrueba
        '
        Me.uxtxtDuracionPeriodoPrueba.Location = New System.Drawing.Point(421, 328)
        Me.uxtxtDuracionPeriodoPrueba.MaxLength = 100
        Me.uxtxtDuracionPeriodoPrueba.Name = "uxtxtDuracionPeriodoPrueba"
        Me.uxtxtDuracionPeriodoPrueba.Size = New System.Drawing.Size(86, 21)
        Me.uxtxtDuracionPeriodoPrueba.TabIndex = 25
        Me.uxtxtDuracionPeriodoPrueba.Tag = "1"
        '
        'uxtxtDuracionInicialContrato
        '
        Me.uxtxtDuracionInicialContrato.Location = New System.Drawing.Point(176, 328)
        Me.uxtxtDuracionInicialContrato.MaxLength = 100
        Me.uxtxtDuracionInicialContrato.Name = "uxtxtDuracionInicialContrato"
        Me.uxtxtDuracionInicialContrato.Size = New System.Drawing.Size(86, 21)
        Me.uxtxtDuracionInicialContrato.TabIndex = 24
        Me.uxtxtDuracionInicialContrato.Tag = "1"
        '
        'uxlblDuracionContrato
        '
        Me.uxlblDuracionContrato.AutoSize = True
        Me.uxlblDuracionContrato.Location = New System.Drawing.Point(5, 331)
        Me.uxlblDuracionContrato.Name = "uxlblDuracionContrato"
        Me.uxlblDuracionContrato.Size = New System.Drawing.Size(964, 13)
        Me.uxlblDuracionContrato.TabIndex = 23
        Me.uxlblDuracionContrato.Tag = "1"
        Me.uxlblDuracionContrato.Text = resources.GetString("uxlblDuracionContrato.Text")
        '
        'uxtxtTiempoFormacionYHorario
        '
        Me.uxtxtTiempoFormacionYHorario.Location = New System.Drawing.Point(342, 304)
        Me.uxtxtTiempoFormacionYHorario.MaxLength = 150
        Me.uxtxtTiempoFormacionYHorario.Name = "uxtxtTiempoFormacionYHorario"
        Me.uxtxtTiempoFormacionYHorario.Size = New System.Drawing.Size(560, 21)
        Me.uxtxtTiempoFormacionYHorario.TabIndex = 22
        Me.uxtxtTiempoFormacionYHorario.Tag = "1"
        '
        'uxlblTiempoFormacionYHorario
        '
        Me.uxlblTiempoFormacionYHorario.AutoSize = True
        Me.uxlblTiempoFormacionYHorario.Location = New System.Drawing.Point(5, 307)
        Me.uxlblTiempoFormacionYHorario.Name = "uxlblTiempoFormacionYHorario"
        Me.uxlblTiempoFormacionYHorario.Size = New System.Drawing.Size(907, 13)
        Me.uxlblTiempoFormacionYHorario.TabIndex = 21
        Me.uxlblTiempoFormacionYHorario.Tag = "1"
        Me.uxlblTiempoFormacionYHorario.Text = resources.GetString("uxlblTiempoFormacionYHorario.Text")
        '
        'uxlblDiasTrabajoEfectivoYHorario
        '
        Me.uxlblDiasTrabajoEfectivoYHorario.AutoSize = True
        Me.uxlblDiasTrabajoEfectivoYHorario.Location = New System.Drawing.Point(5, 283)
        Me.uxlblDiasTrabajoEfectivoYHorario.Name = "uxlblDiasTrabajoEfectivoYHorario"
        Me.uxlblDiasTrabajoEfectivoYHorario.Size = New System.Drawing.Size(832, 13)
        Me.uxlblDiasTrabajoEfectivoYHorario.TabIndex = 19
        Me.uxlblDiasTrabajoEfectivoYHorario.Tag = "1"
        Me.uxlblDiasTrabajoEfectivoYHorario.Text = resources.GetString("uxlblDiasTrabajoEfectivoYHorario.Text")
        '
        'uxtxtConvenioColectivo
        '
        Me.uxtxtConvenioColectivo.Location = New System.Drawing.Point(149, 256)
        Me.uxtxtConvenioColectivo.MaxLength = 150
        Me.uxtxtConvenioColectivo.Name = "uxtxtConvenioColectivo"
        Me.uxtxtConvenioColectivo.Size = New System.Drawing.Size(448, 21)
        Me.uxtxtConvenioColectivo.TabIndex = 18
        Me.uxtxtConvenioColectivo.Tag = "1"
        '
        'uxlblConvenioColectivo
        '
        Me.uxlblConvenioColectivo.AutoSize = True
        Me.uxlblConvenioColectivo.Location = New System.Drawing.Point(14, 259)
        Me.uxlblConvenioColectivo.Name = "uxlblConvenioColectivo"
        Me.uxlblConvenioColectivo.Size = New System.Drawing.Size(593, 13)
        Me.uxlblConvenioColectivo.TabIndex = 17
        Me.uxlblConvenioColectivo.Tag = "1"
        Me.uxlblConvenioColectivo.Text = "en el convenio colectivo de                                                                                                                                                       ."
        '
        'uxtxtPorcentajeHorasFormacionTeorica
        '
        Me.uxtxtPorcentajeHorasFormacionTeorica.Location = New System.Drawing.Point(563, 232)
        Me.uxtxtPorcentajeHorasFormacionTeorica.MaxLength = 50
        Me.uxtxtPorcentajeHorasFormacionTeorica.Name = "uxtxtPorcentajeHorasFormacionTeorica"
        Me.uxtxtPorcentajeHorasFormacionTeorica.Size = New System.Drawing.Size(34, 21)
        Me.uxtxtPorcentajeHorasFormacionTeorica.TabIndex = 16
        Me.uxtxtPorcentajeHorasFormacionTeorica.Tag = "1"
        '
        'uxtxtHorasTotalesFormacionTeorica
        '
        Me.uxtxtHorasTotalesFormacionTeorica.Location = New System.Drawing.Point(392, 232)
        Me.uxtxtHorasTotalesFormacionTeorica.MaxLength = 50
        Me.uxtxtHorasTotalesFormacionTeorica.Name = "uxtxtHorasTotalesFormacionTeorica"
        Me.uxtxtHorasTotalesFormacionTeorica.Size = New System.Drawing.Size(36, 21)
        Me.uxtxtHorasTotalesFormacionTeorica.TabIndex = 15
        Me.uxtxtHorasTotalesFormacionTeorica.Tag = "1"
        '
        'uxtxtHorasJornada
        '
        Me.uxtxtHorasJornada.Location = New System.Drawing.Point(110, 232)
        Me.uxtxtHorasJornada.MaxLength = 50
        Me.uxtxtHorasJornada.Name = "uxtxtHorasJornada"
        Me.uxtxtHorasJornada.Size = New System.Drawing.Size(23, 21)
        Me.uxtxtHorasJornada.TabIndex = 14
        Me.uxtxtHorasJornada.Tag = "1"
        '
        'uxlblHorasContratoFormacion
        '
        Me.uxlblHorasContratoFormacion.AutoSize = True
        Me.uxlblHorasContratoFormacion.Location = New System.Drawing.Point(5, 235)
        Me.uxlblHorasContratoFormacion.Name = "uxlblHorasContratoFormacion"
        Me.uxlblHorasContratoFormacion.Size = New System.Drawing.Size(757, 13)
        Me.uxlblHorasContratoFormacion.TabIndex = 13
        Me.uxlblHorasContratoFormacion.Tag = "1"
        Me.uxlblHorasContratoFormacion.Text = "-  La jornada será de          horas. El total de horas de formación teórica será de              horas, que representan un             % de la jornada máxima prevista"
        '
        'uxtxtPuestoTrabajoObjetoFormacion
        '
        Me.uxtxtPuestoTrabajoObjetoFormacion.Location = New System.Drawing.Point(242, 205)
        Me.uxtxtPuestoTrabajoObjetoFormacion.MaxLength = 150
        Me.uxtxtPuestoTrabajoObjetoFormacion.Name = "uxtxtPuestoTrabajoObjetoFormacion"
        Me.uxtxtPuestoTrabajoObjetoFormacion.Size = New System.Drawing.Size(242, 21)
        Me.uxtxtPuestoTrabajoObjetoFormacion.TabIndex = 11
        Me.uxtxtPuestoTrabajoObjetoFormacion.Tag = "1"
        '
        'uxlblPuestoTrabajoObjetoFormacion
        '
        Me.uxlblPuestoTrabajoObjetoFormacion.AutoSize = True
        Me.uxlblPuestoTrabajoObjetoFormacion.Location = New System.Drawing.Point(5, 208)
        Me.uxlblPuestoTrabajoObjetoFormacion.Name = "uxlblPuestoTrabajoObjetoFormacion"
        Me.uxlblPuestoTrabajoObjetoFormacion.Size = New System.Drawing.Size(921, 13)
        Me.uxlblPuestoTrabajoObjetoFormacion.TabIndex = 10
        Me.uxlblPuestoTrabajoObjetoFormacion.Tag = "1"
        Me.uxlblPuestoTrabajoObjetoFormacion.Text = resources.GetString("uxlblPuestoTrabajoObjetoFormacion.Text")
        '
        'uxtxtNumContratosFormacionDiscapacidadEntidadCliente
        '
        Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Location = New System.Drawing.Point(561, 181)
        Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Name = "uxtxtNumContratosFormacionDiscapacidadEntidadCliente"
        Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Size = New System.Drawing.Size(36, 21)
        Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente.TabIndex = 9
        Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Tag = "1"
        '
        'uxtxtNumContratosFormacionEntidadCliente
        '
        Me.uxtxtNumContratosFormacionEntidadCliente.Location = New System.Drawing.Point(304, 181)
        Me.uxtxtNumContratosFormacionEntidadCliente.Name = "uxtxtNumContratosFormacionEntidadCliente"
        Me.uxtxtNumContratosFormacionEntidadCliente.Size = New System.Drawing.Size(35, 21)
        Me.uxtxtNumContratosFormacionEntidadCliente.TabIndex = 8
        Me.uxtxtNumContratosFormacionEntidadCliente.Tag = "1"
        '
        'uxlblNumContratosFormacion
        '
        Me.uxlblNumContratosFormacion.AutoSize = True
        Me.uxlblNumContratosFormacion.Location = New System.Drawing.Point(5, 184)
        Me.uxlblNumContratosFormacion.Name = "uxlblNumContratosFormacion"
        Me.uxlblNumContratosFormacion.Size = New System.Drawing.Size(827, 13)
        Me.uxlblNumContratosFormacion.TabIndex = 7
        Me.uxlblNumContratosFormacion.Tag = "1"
        Me.uxlblNumContratosFormacion.Text = "-  El nº de contratos de formación del centro de trabajo es de             , incluida la nueva contratación, de los cuales              corresponden a trabajadores con discapacidad."
        '
        'uxoptParadoMayor21Alumno
        '
        Me.uxoptParadoMayor21Alumno.AutoSize = True
        Me.uxoptParadoMayor21Alumno.Location = New System.Drawing.Point(9, 87)
        Me.uxoptParadoMayor21Alumno.Name = "uxoptParadoMayor21Alumno"
        Me.uxoptParadoMayor21Alumno.Size = New System.Drawing.Size(497, 17)
        Me.uxoptParadoMayor21Alumno.TabIndex = 5
        Me.uxoptParadoMayor21Alumno.Tag = "1"
        Me.uxoptParadoMayor21Alumno.Text = "El trabajador es desempleado mayor de 25 años y pertenece a alguno de los siguientes colectivos:"
        Me.uxoptParadoMayor21Alumno.UseVisualStyleBackColor = True
        '
        'uxGroupBoxColectivosAlumno
        '
        Me.uxGroupBoxColectivosAlumno.Controls.Add(Me.uxchkIncorporadoTalleresAlumno)
        Me.uxGroupBoxColectivosAlumno.Controls.Add(Me.uxchkDiscapacidadAlumno)
        Me.uxGroupBoxColectivosAlumno.Enabled = False
        Me.uxGroupBoxColectivosAlumno.Location = New System.Drawing.Point(17, 102)
        Me.uxGroupBoxColectivosAlumno.Name = "uxGroupBoxColectivosAlumno"
        Me.uxGroupBoxColectivosAlumno.Size = New System.Drawing.Size(947, 75)
        Me.uxGroupBoxColectivosAlumno.TabIndex = 6
        Me.uxGroupBoxColectivosAlumno.TabStop = False
        Me.uxGroupBoxColectivosAlumno.Tag = "1"
        '
        'uxchkIncorporadoTalleresAlumno
        '
        Me.uxchkIncorporadoTalleresAlumno.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxchkIncorporadoTalleresAlumno.AutoSize = True
        Me.uxchkIncorporadoTalleresAlumno.Location = New System.Drawing.Point(9, 43)
        Me.uxchkIncorporadoTalleresAlumno.Name = "uxchkIncorporadoTalleresAlumno"
        Me.uxchkIncorporadoTalleresAlumno.Size = New System.Drawing.Size(518, 17)
        Me.uxchkIncorporadoTalleresAlumno.TabIndex = 1
        Me.uxchkIncorporadoTalleresAlumno.Tag = "1"
        Me.uxchkIncorporadoTalleresAlumno.Text = "Los que se incorporen como alumnos-trabajadores a los programas de escuelas taller y casas de oficio."
        Me.uxchkIncorporadoTalleresAlumno.UseVisualStyleBackColor = True
        '
        'uxchkDiscapacidadAlumno
        '
        Me.uxchkDiscapacidadAlumno.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxchkDiscapacidadAlumno.AutoSize = True
        Me.uxchkDiscapacidadAlumno.Location = New System.Drawing.Point(9, 20)
        Me.uxchkDiscapacidadAlumno.Name = "uxchkDiscapacidadAlumno"
        Me.uxchkDiscapacidadAlumno.Size = New System.Drawing.Size(651, 17)
        Me.uxchkDiscapacidadAlumno.TabIndex = 0
        Me.uxchkDiscapacidadAlumno.Tag = "1"
        Me.uxchkDiscapacidadAlumno.Text = "Los que se incorporen como alumnos-trabajadores a los programas de talleres de empleo o se trate de personas con discapacidad."
        Me.uxchkDiscapacidadAlumno.UseVisualStyleBackColor = True
        '
        'uxoptEdad16A21Alumno
        '
        Me.uxoptEdad16A21Alumno.AutoSize = True
        Me.uxoptEdad16A21Alumno.Checked = True
        Me.uxoptEdad16A21Alumno.Location = New System.Drawing.Point(9, 67)
        Me.uxoptEdad16A21Alumno.Name = "uxoptEdad16A21Alumno"
        Me.uxoptEdad16A21Alumno.Size = New System.Drawing.Size(240, 17)
        Me.uxoptEdad16A21Alumno.TabIndex = 4
        Me.uxoptEdad16A21Alumno.TabStop = True
        Me.uxoptEdad16A21Alumno.Tag = "1"
        Me.uxoptEdad16A21Alumno.Text = "El trabajador es mayor de 16 y menor de 25."
        Me.uxoptEdad16A21Alumno.UseVisualStyleBackColor = True
        '
        'uxcmbEscolaridadObligatoriaFinalizadaAlumno
        '
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Sí"
        CustomTableRow1.Valor = 1
        CustomTableRow2.Nombre = "No"
        CustomTableRow2.Valor = 0
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.CustomTable.Add(CustomTableRow1)
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.CustomTable.Add(CustomTableRow2)
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.DisplayMember = "Nombre"
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.FormattingEnabled = True
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.Location = New System.Drawing.Point(83, 45)
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.MiembroMostrar = Nothing
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.MiembroValor = Nothing
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.Name = "uxcmbEscolaridadObligatoriaFinalizadaAlumno"
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.ProcSelect = Nothing
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.Size = New System.Drawing.Size(37, 21)
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.TabIndex = 3
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.Tag = "1"
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.UsarCustomTable = True
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno.ValueMember = "Valor"
        '
        'uxlblEscolaridadObligatoriaFinalizadaAlumno
        '
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno.AutoSize = True
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno.Location = New System.Drawing.Point(5, 48)
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno.Name = "uxlblEscolaridadObligatoriaFinalizadaAlumno"
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno.Size = New System.Drawing.Size(309, 13)
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno.TabIndex = 2
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno.Tag = "1"
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno.Text = "-  El trabajador               ha finalizado la escolaridad obligatoria."
        '
        'uxlblDelegacionesInem
        '
        Me.uxlblDelegacionesInem.AutoSize = True
        Me.uxlblDelegacionesInem.Location = New System.Drawing.Point(5, 403)
        Me.uxlblDelegacionesInem.Name = "uxlblDelegacionesInem"
        Me.uxlblDelegacionesInem.Size = New System.Drawing.Size(953, 13)
        Me.uxlblDelegacionesInem.TabIndex = 33
        Me.uxlblDelegacionesInem.Tag = "1"
        Me.uxlblDelegacionesInem.Text = resources.GetString("uxlblDelegacionesInem.Text")
        '
        'uxTabPageCentroFormacion
        '
        Me.uxTabPageCentroFormacion.Controls.Add(Me.uxcmbCentroFormacion)
        Me.uxTabPageCentroFormacion.Controls.Add(Me.uxGroupBoxIdentificadorCentroFormacion)
        Me.uxTabPageCentroFormacion.Controls.Add(Me.uxGroupBoxDatosContactoCentroFormacion)
        Me.uxTabPageCentroFormacion.Controls.Add(Me.uxGroupBoxDatosPrincipalesCentroFormacion)
        Me.uxTabPageCentroFormacion.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageCentroFormacion.Name = "uxTabPageCentroFormacion"
        Me.uxTabPageCentroFormacion.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageCentroFormacion.Size = New System.Drawing.Size(986, 479)
        Me.uxTabPageCentroFormacion.TabIndex = 3
        Me.uxTabPageCentroFormacion.Text = "Centro de formación"
        Me.uxTabPageCentroFormacion.UseVisualStyleBackColor = True
        '
        'uxcmbCentroFormacion
        '
        Me.uxcmbCentroFormacion.AutoCargarDatos = True
        Me.uxcmbCentroFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroFormacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCentroFormacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCentroFormacion.Estilo = Recursos.LabelBase.EstiloControl.Mantenimiento
        Me.uxcmbCentroFormacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Nota
        Me.uxcmbCentroFormacion.FormularioLink = Nothing
        '
        'uxcmbCentroFormacion.Label
        '
        Me.uxcmbCentroFormacion.Label.AutoSize = True
        Me.uxcmbCentroFormacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroFormacion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCentroFormacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCentroFormacion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCentroFormacion.Label.Size = New System.Drawing.Size(105, 13)
        Me.uxcmbCentroFormacion.Label.TabIndex = 0
        Me.uxcmbCentroFormacion.Label.Text = "Centro de formación"
        Me.uxcmbCentroFormacion.Location = New System.Drawing.Point(6, 12)
        Me.uxcmbCentroFormacion.MargenPanelControles = 0
        Me.uxcmbCentroFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCentroFormacion.MiembroMostrar = "NombreComercial"
        Me.uxcmbCentroFormacion.MiembroValor = "IdEntidad"
        Me.uxcmbCentroFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCentroFormacion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Simple
        Me.uxcmbCentroFormacion.Name = "uxcmbCentroFormacion"
        Me.uxcmbCentroFormacion.NombreCampo = Nothing
        Me.uxcmbCentroFormacion.NombreParametro = Nothing
        Me.uxcmbCentroFormacion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", "80"))
        Me.uxcmbCentroFormacion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidadModi", System.Data.SqlDbType.NVarChar))
        Me.uxcmbCentroFormacion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidad", System.Data.SqlDbType.NVarChar))
        Me.uxcmbCentroFormacion.ProcSelect = "up_cf_Entidades_Select_CentrosContrato"
        Me.uxcmbCentroFormacion.Size = New System.Drawing.Size(447, 24)
        Me.uxcmbCentroFormacion.TabIndex = 3
        '
        'uxGroupBoxIdentificadorCentroFormacion
        '
        Me.uxGroupBoxIdentificadorCentroFormacion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxIdentificadorCentroFormacion.Controls.Add(Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion)
        Me.uxGroupBoxIdentificadorCentroFormacion.Controls.Add(Me.uxtxtNumeroIdentificadorCentroFormacion)
        Me.uxGroupBoxIdentificadorCentroFormacion.Controls.Add(Me.uxlblNumeroCentroFormacion)
        Me.uxGroupBoxIdentificadorCentroFormacion.Controls.Add(Me.uxlblCodProvinciaCentroFormacion)
        Me.uxGroupBoxIdentificadorCentroFormacion.Enabled = False
        Me.uxGroupBoxIdentificadorCentroFormacion.Location = New System.Drawing.Point(459, 48)
        Me.uxGroupBoxIdentificadorCentroFormacion.Name = "uxGroupBoxIdentificadorCentroFormacion"
        Me.uxGroupBoxIdentificadorCentroFormacion.Size = New System.Drawing.Size(409, 75)
        Me.uxGroupBoxIdentificadorCentroFormacion.TabIndex = 2
        Me.uxGroupBoxIdentificadorCentroFormacion.TabStop = False
        Me.uxGroupBoxIdentificadorCentroFormacion.Tag = "1"
        Me.uxGroupBoxIdentificadorCentroFormacion.Text = "Identificador de centros"
        '
        'uxtxtCodigoProvinciaIdentificadorCentroFormacion
        '
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Location = New System.Drawing.Point(9, 39)
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.MaxLength = 2
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Name = "uxtxtCodigoProvinciaIdentificadorCentroFormacion"
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Size = New System.Drawing.Size(94, 21)
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.TabIndex = 1
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Tag = "1"
        '
        'uxtxtNumeroIdentificadorCentroFormacion
        '
        Me.uxtxtNumeroIdentificadorCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNumeroIdentificadorCentroFormacion.Location = New System.Drawing.Point(124, 39)
        Me.uxtxtNumeroIdentificadorCentroFormacion.MaxLength = 8
        Me.uxtxtNumeroIdentificadorCentroFormacion.Name = "uxtxtNumeroIdentificadorCentroFormacion"
        Me.uxtxtNumeroIdentificadorCentroFormacion.Size = New System.Drawing.Size(264, 21)
        Me.uxtxtNumeroIdentificadorCentroFormacion.TabIndex = 3
        Me.uxtxtNumeroIdentificadorCentroFormacion.Tag = "1"
        '
        'uxlblNumeroCentroFormacion
        '
        Me.uxlblNumeroCentroFormacion.AutoSize = True
        Me.uxlblNumeroCentroFormacion.Location = New System.Drawing.Point(121, 23)
        Me.uxlblNumeroCentroFormacion.Name = "uxlblNumeroCentroFormacion"
        Me.uxlblNumeroCentroFormacion.Size = New System.Drawing.Size(44, 13)
        Me.uxlblNumeroCentroFormacion.TabIndex = 2
        Me.uxlblNumeroCentroFormacion.Tag = "1"
        Me.uxlblNumeroCentroFormacion.Text = "Número"
        '
        'uxlblCodProvinciaCentroFormacion
        '
        Me.uxlblCodProvinciaCentroFormacion.AutoSize = True
        Me.uxlblCodProvinciaCentroFormacion.Location = New System.Drawing.Point(6, 23)
        Me.uxlblCodProvinciaCentroFormacion.Name = "uxlblCodProvinciaCentroFormacion"
        Me.uxlblCodProvinciaCentroFormacion.Size = New System.Drawing.Size(101, 13)
        Me.uxlblCodProvinciaCentroFormacion.TabIndex = 0
        Me.uxlblCodProvinciaCentroFormacion.Tag = "1"
        Me.uxlblCodProvinciaCentroFormacion.Text = "Código de provincia"
        '
        'uxGroupBoxDatosContactoCentroFormacion
        '
        Me.uxGroupBoxDatosContactoCentroFormacion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxlblPersonaContactoCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxtxtEmailCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxtxtPersonaContactoCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxlblEmailCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxlblTelefonoCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxtxtFaxCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxtxtTelefonoCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Controls.Add(Me.uxlblFaxCentroFormacion)
        Me.uxGroupBoxDatosContactoCentroFormacion.Enabled = False
        Me.uxGroupBoxDatosContactoCentroFormacion.Location = New System.Drawing.Point(6, 304)
        Me.uxGroupBoxDatosContactoCentroFormacion.Name = "uxGroupBoxDatosContactoCentroFormacion"
        Me.uxGroupBoxDatosContactoCentroFormacion.Size = New System.Drawing.Size(447, 143)
        Me.uxGroupBoxDatosContactoCentroFormacion.TabIndex = 1
        Me.uxGroupBoxDatosContactoCentroFormacion.TabStop = False
        Me.uxGroupBoxDatosContactoCentroFormacion.Tag = "1"
        Me.uxGroupBoxDatosContactoCentroFormacion.Text = "Datos de contacto"
        '
        'uxlblPersonaContactoCentroFormacion
        '
        Me.uxlblPersonaContactoCentroFormacion.AutoSize = True
        Me.uxlblPersonaContactoCentroFormacion.Location = New System.Drawing.Point(6, 23)
        Me.uxlblPersonaContactoCentroFormacion.Name = "uxlblPersonaContactoCentroFormacion"
        Me.uxlblPersonaContactoCentroFormacion.Size = New System.Drawing.Size(106, 13)
        Me.uxlblPersonaContactoCentroFormacion.TabIndex = 0
        Me.uxlblPersonaContactoCentroFormacion.Tag = "1"
        Me.uxlblPersonaContactoCentroFormacion.Text = "Persona de contacto"
        '
        'uxtxtEmailCentroFormacion
        '
        Me.uxtxtEmailCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtEmailCentroFormacion.Location = New System.Drawing.Point(118, 101)
        Me.uxtxtEmailCentroFormacion.MaxLength = 100
        Me.uxtxtEmailCentroFormacion.Name = "uxtxtEmailCentroFormacion"
        Me.uxtxtEmailCentroFormacion.Size = New System.Drawing.Size(309, 21)
        Me.uxtxtEmailCentroFormacion.TabIndex = 7
        Me.uxtxtEmailCentroFormacion.Tag = "1"
        '
        'uxtxtPersonaContactoCentroFormacion
        '
        Me.uxtxtPersonaContactoCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPersonaContactoCentroFormacion.Location = New System.Drawing.Point(118, 20)
        Me.uxtxtPersonaContactoCentroFormacion.MaxLength = 200
        Me.uxtxtPersonaContactoCentroFormacion.Name = "uxtxtPersonaContactoCentroFormacion"
        Me.uxtxtPersonaContactoCentroFormacion.Size = New System.Drawing.Size(309, 21)
        Me.uxtxtPersonaContactoCentroFormacion.TabIndex = 1
        Me.uxtxtPersonaContactoCentroFormacion.Tag = "1"
        '
        'uxlblEmailCentroFormacion
        '
        Me.uxlblEmailCentroFormacion.AutoSize = True
        Me.uxlblEmailCentroFormacion.Location = New System.Drawing.Point(6, 104)
        Me.uxlblEmailCentroFormacion.Name = "uxlblEmailCentroFormacion"
        Me.uxlblEmailCentroFormacion.Size = New System.Drawing.Size(31, 13)
        Me.uxlblEmailCentroFormacion.TabIndex = 6
        Me.uxlblEmailCentroFormacion.Tag = "1"
        Me.uxlblEmailCentroFormacion.Text = "Email"
        '
        'uxlblTelefonoCentroFormacion
        '
        Me.uxlblTelefonoCentroFormacion.AutoSize = True
        Me.uxlblTelefonoCentroFormacion.Location = New System.Drawing.Point(6, 50)
        Me.uxlblTelefonoCentroFormacion.Name = "uxlblTelefonoCentroFormacion"
        Me.uxlblTelefonoCentroFormacion.Size = New System.Drawing.Size(49, 13)
        Me.uxlblTelefonoCentroFormacion.TabIndex = 2
        Me.uxlblTelefonoCentroFormacion.Tag = "1"
        Me.uxlblTelefonoCentroFormacion.Text = "Teléfono"
        '
        'uxtxtFaxCentroFormacion
        '
        Me.uxtxtFaxCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFaxCentroFormacion.Location = New System.Drawing.Point(118, 74)
        Me.uxtxtFaxCentroFormacion.MaxLength = 20
        Me.uxtxtFaxCentroFormacion.Name = "uxtxtFaxCentroFormacion"
        Me.uxtxtFaxCentroFormacion.Size = New System.Drawing.Size(309, 21)
        Me.uxtxtFaxCentroFormacion.TabIndex = 5
        Me.uxtxtFaxCentroFormacion.Tag = "1"
        '
        'uxtxtTelefonoCentroFormacion
        '
        Me.uxtxtTelefonoCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTelefonoCentroFormacion.Location = New System.Drawing.Point(118, 47)
        Me.uxtxtTelefonoCentroFormacion.MaxLength = 20
        Me.uxtxtTelefonoCentroFormacion.Name = "uxtxtTelefonoCentroFormacion"
        Me.uxtxtTelefonoCentroFormacion.Size = New System.Drawing.Size(309, 21)
        Me.uxtxtTelefonoCentroFormacion.TabIndex = 3
        Me.uxtxtTelefonoCentroFormacion.Tag = "1"
        '
        'uxlblFaxCentroFormacion
        '
        Me.uxlblFaxCentroFormacion.AutoSize = True
        Me.uxlblFaxCentroFormacion.Location = New System.Drawing.Point(6, 77)
        Me.uxlblFaxCentroFormacion.Name = "uxlblFaxCentroFormacion"
        Me.uxlblFaxCentroFormacion.Size = New System.Drawing.Size(25, 13)
        Me.uxlblFaxCentroFormacion.TabIndex = 4
        Me.uxlblFaxCentroFormacion.Tag = "1"
        Me.uxlblFaxCentroFormacion.Text = "Fax"
        '
        'uxGroupBoxDatosPrincipalesCentroFormacion
        '
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxtxtDocumentoIdentificacionCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlblDocumentoIdentificacionCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxtxtRazonSocialCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlblRazonSocialCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxtxtNombreComercialCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlblNombreComercialCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlblModalidadDocencia)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxcmbIdTipoModalidadDocencia)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlbllProvinciaCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxcmbIdProvinciaCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxtxtCPCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlblCPCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxtxtPoblacionCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlblPoblacionCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxtxtDireccionCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Controls.Add(Me.uxlblDireccionCentroFormacion)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Enabled = False
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Location = New System.Drawing.Point(6, 48)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Name = "uxGroupBoxDatosPrincipalesCentroFormacion"
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Size = New System.Drawing.Size(447, 250)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.TabIndex = 0
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.TabStop = False
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Tag = "1"
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.Text = "Datos principales"
        '
        'uxtxtDocumentoIdentificacionCentroFormacion
        '
        Me.uxtxtDocumentoIdentificacionCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDocumentoIdentificacionCentroFormacion.Enabled = False
        Me.uxtxtDocumentoIdentificacionCentroFormacion.Location = New System.Drawing.Point(153, 74)
        Me.uxtxtDocumentoIdentificacionCentroFormacion.MaxLength = 0
        Me.uxtxtDocumentoIdentificacionCentroFormacion.Name = "uxtxtDocumentoIdentificacionCentroFormacion"
        Me.uxtxtDocumentoIdentificacionCentroFormacion.Size = New System.Drawing.Size(274, 21)
        Me.uxtxtDocumentoIdentificacionCentroFormacion.TabIndex = 5
        Me.uxtxtDocumentoIdentificacionCentroFormacion.Tag = "1"
        '
        'uxlblDocumentoIdentificacionCentroFormacion
        '
        Me.uxlblDocumentoIdentificacionCentroFormacion.AutoSize = True
        Me.uxlblDocumentoIdentificacionCentroFormacion.Location = New System.Drawing.Point(6, 77)
        Me.uxlblDocumentoIdentificacionCentroFormacion.Name = "uxlblDocumentoIdentificacionCentroFormacion"
        Me.uxlblDocumentoIdentificacionCentroFormacion.Size = New System.Drawing.Size(141, 13)
        Me.uxlblDocumentoIdentificacionCentroFormacion.TabIndex = 4
        Me.uxlblDocumentoIdentificacionCentroFormacion.Tag = "1"
        Me.uxlblDocumentoIdentificacionCentroFormacion.Text = "Documento de identificación"
        '
        'uxtxtRazonSocialCentroFormacion
        '
        Me.uxtxtRazonSocialCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRazonSocialCentroFormacion.Enabled = False
        Me.uxtxtRazonSocialCentroFormacion.Location = New System.Drawing.Point(153, 47)
        Me.uxtxtRazonSocialCentroFormacion.MaxLength = 0
        Me.uxtxtRazonSocialCentroFormacion.Name = "uxtxtRazonSocialCentroFormacion"
        Me.uxtxtRazonSocialCentroFormacion.Size = New System.Drawing.Size(274, 21)
        Me.uxtxtRazonSocialCentroFormacion.TabIndex = 3
        Me.uxtxtRazonSocialCentroFormacion.Tag = "1"
        '
        'uxlblRazonSocialCentroFormacion
        '
        Me.uxlblRazonSocialCentroFormacion.AutoSize = True
        Me.uxlblRazonSocialCentroFormacion.Location = New System.Drawing.Point(6, 50)
        Me.uxlblRazonSocialCentroFormacion.Name = "uxlblRazonSocialCentroFormacion"
        Me.uxlblRazonSocialCentroFormacion.Size = New System.Drawing.Size(66, 13)
        Me.uxlblRazonSocialCentroFormacion.TabIndex = 2
        Me.uxlblRazonSocialCentroFormacion.Tag = "1"
        Me.uxlblRazonSocialCentroFormacion.Text = "Razón social"
        '
        'uxtxtNombreComercialCentroFormacion
        '
        Me.uxtxtNombreComercialCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreComercialCentroFormacion.Enabled = False
        Me.uxtxtNombreComercialCentroFormacion.Location = New System.Drawing.Point(153, 20)
        Me.uxtxtNombreComercialCentroFormacion.MaxLength = 0
        Me.uxtxtNombreComercialCentroFormacion.Name = "uxtxtNombreComercialCentroFormacion"
        Me.uxtxtNombreComercialCentroFormacion.Size = New System.Drawing.Size(274, 21)
        Me.uxtxtNombreComercialCentroFormacion.TabIndex = 1
        Me.uxtxtNombreComercialCentroFormacion.Tag = "1"
        '
        'uxlblNombreComercialCentroFormacion
        '
        Me.uxlblNombreComercialCentroFormacion.AutoSize = True
        Me.uxlblNombreComercialCentroFormacion.Location = New System.Drawing.Point(6, 23)
        Me.uxlblNombreComercialCentroFormacion.Name = "uxlblNombreComercialCentroFormacion"
        Me.uxlblNombreComercialCentroFormacion.Size = New System.Drawing.Size(91, 13)
        Me.uxlblNombreComercialCentroFormacion.TabIndex = 0
        Me.uxlblNombreComercialCentroFormacion.Tag = "1"
        Me.uxlblNombreComercialCentroFormacion.Text = "Nombre comercial"
        '
        'uxlblModalidadDocencia
        '
        Me.uxlblModalidadDocencia.AutoSize = True
        Me.uxlblModalidadDocencia.Location = New System.Drawing.Point(6, 212)
        Me.uxlblModalidadDocencia.Name = "uxlblModalidadDocencia"
        Me.uxlblModalidadDocencia.Size = New System.Drawing.Size(115, 13)
        Me.uxlblModalidadDocencia.TabIndex = 14
        Me.uxlblModalidadDocencia.Tag = "1"
        Me.uxlblModalidadDocencia.Text = "Modalidad de docencia"
        '
        'uxcmbIdTipoModalidadDocencia
        '
        Me.uxcmbIdTipoModalidadDocencia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdTipoModalidadDocencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoModalidadDocencia.FormattingEnabled = True
        Me.uxcmbIdTipoModalidadDocencia.Location = New System.Drawing.Point(153, 209)
        Me.uxcmbIdTipoModalidadDocencia.Name = "uxcmbIdTipoModalidadDocencia"
        Me.uxcmbIdTipoModalidadDocencia.Size = New System.Drawing.Size(274, 21)
        Me.uxcmbIdTipoModalidadDocencia.TabIndex = 15
        Me.uxcmbIdTipoModalidadDocencia.Tag = "1"
        '
        'uxlbllProvinciaCentroFormacion
        '
        Me.uxlbllProvinciaCentroFormacion.AutoSize = True
        Me.uxlbllProvinciaCentroFormacion.Location = New System.Drawing.Point(6, 185)
        Me.uxlbllProvinciaCentroFormacion.Name = "uxlbllProvinciaCentroFormacion"
        Me.uxlbllProvinciaCentroFormacion.Size = New System.Drawing.Size(50, 13)
        Me.uxlbllProvinciaCentroFormacion.TabIndex = 12
        Me.uxlbllProvinciaCentroFormacion.Tag = "1"
        Me.uxlbllProvinciaCentroFormacion.Text = "Provincia"
        '
        'uxcmbIdProvinciaCentroFormacion
        '
        Me.uxcmbIdProvinciaCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdProvinciaCentroFormacion.FormattingEnabled = True
        Me.uxcmbIdProvinciaCentroFormacion.Location = New System.Drawing.Point(153, 182)
        Me.uxcmbIdProvinciaCentroFormacion.Name = "uxcmbIdProvinciaCentroFormacion"
        Me.uxcmbIdProvinciaCentroFormacion.Size = New System.Drawing.Size(274, 21)
        Me.uxcmbIdProvinciaCentroFormacion.TabIndex = 13
        Me.uxcmbIdProvinciaCentroFormacion.Tag = "1"
        '
        'uxlblCPCentroFormacion
        '
        Me.uxlblCPCentroFormacion.AutoSize = True
        Me.uxlblCPCentroFormacion.Location = New System.Drawing.Point(6, 158)
        Me.uxlblCPCentroFormacion.Name = "uxlblCPCentroFormacion"
        Me.uxlblCPCentroFormacion.Size = New System.Drawing.Size(72, 13)
        Me.uxlblCPCentroFormacion.TabIndex = 10
        Me.uxlblCPCentroFormacion.Tag = "1"
        Me.uxlblCPCentroFormacion.Text = "Código postal"
        '
        'uxtxtPoblacionCentroFormacion
        '
        Me.uxtxtPoblacionCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPoblacionCentroFormacion.Location = New System.Drawing.Point(153, 128)
        Me.uxtxtPoblacionCentroFormacion.MaxLength = 100
        Me.uxtxtPoblacionCentroFormacion.Name = "uxtxtPoblacionCentroFormacion"
        Me.uxtxtPoblacionCentroFormacion.Size = New System.Drawing.Size(274, 21)
        Me.uxtxtPoblacionCentroFormacion.TabIndex = 9
        Me.uxtxtPoblacionCentroFormacion.Tag = "1"
        '
        'uxlblPoblacionCentroFormacion
        '
        Me.uxlblPoblacionCentroFormacion.AutoSize = True
        Me.uxlblPoblacionCentroFormacion.Location = New System.Drawing.Point(6, 131)
        Me.uxlblPoblacionCentroFormacion.Name = "uxlblPoblacionCentroFormacion"
        Me.uxlblPoblacionCentroFormacion.Size = New System.Drawing.Size(52, 13)
        Me.uxlblPoblacionCentroFormacion.TabIndex = 8
        Me.uxlblPoblacionCentroFormacion.Tag = "1"
        Me.uxlblPoblacionCentroFormacion.Text = "Población"
        '
        'uxtxtDireccionCentroFormacion
        '
        Me.uxtxtDireccionCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccionCentroFormacion.Location = New System.Drawing.Point(153, 101)
        Me.uxtxtDireccionCentroFormacion.MaxLength = 100
        Me.uxtxtDireccionCentroFormacion.Name = "uxtxtDireccionCentroFormacion"
        Me.uxtxtDireccionCentroFormacion.Size = New System.Drawing.Size(274, 21)
        Me.uxtxtDireccionCentroFormacion.TabIndex = 7
        Me.uxtxtDireccionCentroFormacion.Tag = "1"
        '
        'uxlblDireccionCentroFormacion
        '
        Me.uxlblDireccionCentroFormacion.AutoSize = True
        Me.uxlblDireccionCentroFormacion.Location = New System.Drawing.Point(6, 104)
        Me.uxlblDireccionCentroFormacion.Name = "uxlblDireccionCentroFormacion"
        Me.uxlblDireccionCentroFormacion.Size = New System.Drawing.Size(50, 13)
        Me.uxlblDireccionCentroFormacion.TabIndex = 6
        Me.uxlblDireccionCentroFormacion.Tag = "1"
        Me.uxlblDireccionCentroFormacion.Text = "Dirección"
        '
        'uxtabPageInterrupciones
        '
        Me.uxtabPageInterrupciones.Controls.Add(Me.uxtxtMotivoInterrupcion)
        Me.uxtabPageInterrupciones.Controls.Add(Me.uxbtnModificarInterrupciones)
        Me.uxtabPageInterrupciones.Controls.Add(Me.uxpckFechaFinInterrupcion)
        Me.uxtabPageInterrupciones.Controls.Add(Me.uxpckFechaInicioInterrupcion)
        Me.uxtabPageInterrupciones.Controls.Add(Me.uxbtnEliminarInterrupciones)
        Me.uxtabPageInterrupciones.Controls.Add(Me.uxbtnAñadirInterrupciones)
        Me.uxtabPageInterrupciones.Controls.Add(Me.uxgrdInterrupciones)
        Me.uxtabPageInterrupciones.Location = New System.Drawing.Point(4, 22)
        Me.uxtabPageInterrupciones.Name = "uxtabPageInterrupciones"
        Me.uxtabPageInterrupciones.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabPageInterrupciones.Size = New System.Drawing.Size(986, 479)
        Me.uxtabPageInterrupciones.TabIndex = 4
        Me.uxtabPageInterrupciones.Text = "Interrupciones del contrato"
        Me.uxtabPageInterrupciones.UseVisualStyleBackColor = True
        '
        'uxtxtMotivoInterrupcion
        '
        Me.uxtxtMotivoInterrupcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtMotivoInterrupcion.AutoCubrir = False
        Me.uxtxtMotivoInterrupcion.AutoGuardar = False
        Me.uxtxtMotivoInterrupcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtMotivoInterrupcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtMotivoInterrupcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtMotivoInterrupcion.Estilo = Recursos.LabelBase.EstiloControl.BusquedaFiltrado
        Me.uxtxtMotivoInterrupcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Nota
        Me.uxtxtMotivoInterrupcion.Formato = Nothing
        '
        'uxtxtMotivoInterrupcion.Label
        '
        Me.uxtxtMotivoInterrupcion.Label.AutoSize = True
        Me.uxtxtMotivoInterrupcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtMotivoInterrupcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtMotivoInterrupcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtMotivoInterrupcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtMotivoInterrupcion.Label.Size = New System.Drawing.Size(97, 13)
        Me.uxtxtMotivoInterrupcion.Label.TabIndex = 0
        Me.uxtxtMotivoInterrupcion.Label.Text = "Motivo interrupción"
        Me.uxtxtMotivoInterrupcion.Location = New System.Drawing.Point(262, 8)
        Me.uxtxtMotivoInterrupcion.MargenPanelControles = -25
        Me.uxtxtMotivoInterrupcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtMotivoInterrupcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtMotivoInterrupcion.Name = "uxtxtMotivoInterrupcion"
        Me.uxtxtMotivoInterrupcion.NombreCampo = "MotivoInterrupcion"
        Me.uxtxtMotivoInterrupcion.NombreParametro = "@MotivoInterrupcion"
        Me.uxtxtMotivoInterrupcion.Size = New System.Drawing.Size(661, 47)
        Me.uxtxtMotivoInterrupcion.TabIndex = 51
        Me.uxtxtMotivoInterrupcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtMotivoInterrupcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.AlfaNumerico
        '
        'uxbtnModificarInterrupciones
        '
        Me.uxbtnModificarInterrupciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarInterrupciones.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnModificarInterrupciones.Location = New System.Drawing.Point(954, 90)
        Me.uxbtnModificarInterrupciones.Name = "uxbtnModificarInterrupciones"
        Me.uxbtnModificarInterrupciones.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnModificarInterrupciones.TabIndex = 50
        Me.uxbtnModificarInterrupciones.Tag = "Modificar16"
        Me.uxbtnModificarInterrupciones.UseVisualStyleBackColor = True
        '
        'uxpckFechaFinInterrupcion
        '
        Me.uxpckFechaFinInterrupcion.AutoCubrir = False
        Me.uxpckFechaFinInterrupcion.AutoGuardar = False
        Me.uxpckFechaFinInterrupcion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinInterrupcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinInterrupcion.DateChecked = False
        Me.uxpckFechaFinInterrupcion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaMesXDefecto
        Me.uxpckFechaFinInterrupcion.Estilo = Recursos.LabelBase.EstiloControl.BusquedaFiltrado
        Me.uxpckFechaFinInterrupcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Nota
        Me.uxpckFechaFinInterrupcion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        '
        'uxpckFechaFinInterrupcion.Label
        '
        Me.uxpckFechaFinInterrupcion.Label.AutoSize = True
        Me.uxpckFechaFinInterrupcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinInterrupcion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaFinInterrupcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinInterrupcion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinInterrupcion.Label.Size = New System.Drawing.Size(92, 13)
        Me.uxpckFechaFinInterrupcion.Label.TabIndex = 0
        Me.uxpckFechaFinInterrupcion.Label.Text = "F. fin interrupción"
        Me.uxpckFechaFinInterrupcion.Location = New System.Drawing.Point(140, 8)
        Me.uxpckFechaFinInterrupcion.MargenPanelControles = 0
        Me.uxpckFechaFinInterrupcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinInterrupcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinInterrupcion.Name = "uxpckFechaFinInterrupcion"
        Me.uxpckFechaFinInterrupcion.NombreCampo = "FechaFin"
        Me.uxpckFechaFinInterrupcion.NombreParametro = "@FechaFin"
        Me.uxpckFechaFinInterrupcion.Size = New System.Drawing.Size(110, 47)
        Me.uxpckFechaFinInterrupcion.TabIndex = 49
        '
        'uxpckFechaInicioInterrupcion
        '
        Me.uxpckFechaInicioInterrupcion.AutoCubrir = False
        Me.uxpckFechaInicioInterrupcion.AutoGuardar = False
        Me.uxpckFechaInicioInterrupcion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioInterrupcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicioInterrupcion.DateChecked = False
    End Sub
End Class
