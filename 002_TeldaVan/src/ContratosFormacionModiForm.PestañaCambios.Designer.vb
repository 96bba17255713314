Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        'uxpckFechaInicioInterrupcion
        '
        Me.uxpckFechaInicioInterrupcion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDia
        Me.uxpckFechaInicioInterrupcion.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Arriba
        Me.uxpckFechaInicioInterrupcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxpckFechaInicioInterrupcion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioInterrupcion.Label.AutoSize = True
        Me.uxpckFechaInicioInterrupcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioInterrupcion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaInicioInterrupcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicioInterrupcion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicioInterrupcion.Label.Size = New System.Drawing.Size(103, 13)
        Me.uxpckFechaInicioInterrupcion.Label.TabIndex = 0
        Me.uxpckFechaInicioInterrupcion.Label.Text = "F. inicio interrupción"
        Me.uxpckFechaInicioInterrupcion.Location = New System.Drawing.Point(26, 8)
        Me.uxpckFechaInicioInterrupcion.MargenPanelControles = 0
        Me.uxpckFechaInicioInterrupcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicioInterrupcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicioInterrupcion.Name = "uxpckFechaInicioInterrupcion"
        Me.uxpckFechaInicioInterrupcion.NombreCampo = "FechaAlta"
        Me.uxpckFechaInicioInterrupcion.NombreParametro = "@FechaAlta"
        Me.uxpckFechaInicioInterrupcion.ShowCheckBox = False
        Me.uxpckFechaInicioInterrupcion.Size = New System.Drawing.Size(100, 47)
        Me.uxpckFechaInicioInterrupcion.TabIndex = 48
        '
        'uxbtnEliminarInterrupciones
        '
        Me.uxbtnEliminarInterrupciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarInterrupciones.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnEliminarInterrupciones.Location = New System.Drawing.Point(954, 120)
        Me.uxbtnEliminarInterrupciones.Name = "uxbtnEliminarInterrupciones"
        Me.uxbtnEliminarInterrupciones.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarInterrupciones.TabIndex = 47
        Me.uxbtnEliminarInterrupciones.Tag = "CheckNo16"
        Me.uxbtnEliminarInterrupciones.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirInterrupciones
        '
        Me.uxbtnAñadirInterrupciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirInterrupciones.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirInterrupciones.Location = New System.Drawing.Point(954, 60)
        Me.uxbtnAñadirInterrupciones.Name = "uxbtnAñadirInterrupciones"
        Me.uxbtnAñadirInterrupciones.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirInterrupciones.TabIndex = 46
        Me.uxbtnAñadirInterrupciones.Tag = "Anadir16"
        Me.uxbtnAñadirInterrupciones.UseVisualStyleBackColor = True
        '
        'uxgrdInterrupciones
        '
        Me.uxgrdInterrupciones.AllowUserToAddRows = False
        Me.uxgrdInterrupciones.AllowUserToDeleteRows = False
        Me.uxgrdInterrupciones.AllowUserToResizeRows = False
        Me.uxgrdInterrupciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdInterrupciones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdInterrupciones.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdInterrupciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdInterrupciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormacionInterrupcion, Me.uxColumnFechaInicio, Me.uxColumnFechaFin, Me.uxColumnMotivo})
        Me.uxgrdInterrupciones.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdInterrupciones.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdInterrupciones.Location = New System.Drawing.Point(27, 60)
        Me.uxgrdInterrupciones.Name = "uxgrdInterrupciones"
        Me.uxgrdInterrupciones.ReadOnly = True
        Me.uxgrdInterrupciones.RowHeadersWidth = 15
        Me.uxgrdInterrupciones.Size = New System.Drawing.Size(921, 398)
        Me.uxgrdInterrupciones.TabIndex = 45
        '
        'uxColumnIdContratoFormacionInterrupcion
        '
        Me.uxColumnIdContratoFormacionInterrupcion.DataPropertyName = "IdContratoFormacionInterrupcion"
        Me.uxColumnIdContratoFormacionInterrupcion.HeaderText = "IdContratoFormacionInterrupcion"
        Me.uxColumnIdContratoFormacionInterrupcion.Name = "uxColumnIdContratoFormacionInterrupcion"
        Me.uxColumnIdContratoFormacionInterrupcion.ReadOnly = True
        Me.uxColumnIdContratoFormacionInterrupcion.Visible = False
        '
        'uxColumnFechaInicio
        '
        Me.uxColumnFechaInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.uxColumnFechaInicio.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnFechaInicio.HeaderText = "F. inicio"
        Me.uxColumnFechaInicio.Name = "uxColumnFechaInicio"
        Me.uxColumnFechaInicio.ReadOnly = True
        Me.uxColumnFechaInicio.Width = 110
        '
        'uxColumnFechaFin
        '
        Me.uxColumnFechaFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaFin.DataPropertyName = "FechaFin"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.uxColumnFechaFin.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnFechaFin.HeaderText = "F. fin"
        Me.uxColumnFechaFin.Name = "uxColumnFechaFin"
        Me.uxColumnFechaFin.ReadOnly = True
        Me.uxColumnFechaFin.Width = 110
        '
        'uxColumnMotivo
        '
        Me.uxColumnMotivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnMotivo.DataPropertyName = "Motivo"
        Me.uxColumnMotivo.FillWeight = 50.0!
        Me.uxColumnMotivo.HeaderText = "Motivo interrupción"
        Me.uxColumnMotivo.MinimumWidth = 200
        Me.uxColumnMotivo.Name = "uxColumnMotivo"
        Me.uxColumnMotivo.ReadOnly = True
        Me.uxColumnMotivo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnMotivo.Width = 500
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'uxtabPageCambiosContratosFormacion
        '
        Me.uxtabPageCambiosContratosFormacion.Controls.Add(Me.uxcmbCentroFormacionFinal)
        Me.uxtabPageCambiosContratosFormacion.Controls.Add(Me.uxcmbCentroFormacionInicial)
        Me.uxtabPageCambiosContratosFormacion.Controls.Add(Me.uxbtnModificarCambioCentroFormacion)
        Me.uxtabPageCambiosContratosFormacion.Controls.Add(Me.uxpckFechaCambio)
        Me.uxtabPageCambiosContratosFormacion.Controls.Add(Me.uxbtnEliminarCambioCentroFormacion)
        Me.uxtabPageCambiosContratosFormacion.Controls.Add(Me.uxbtnAnadirCambioCentroFormacion)
        Me.uxtabPageCambiosContratosFormacion.Controls.Add(Me.uxgrdCambiosCentroFormacion)
        Me.uxtabPageCambiosContratosFormacion.Location = New System.Drawing.Point(4, 22)
        Me.uxtabPageCambiosContratosFormacion.Name = "uxtabPageCambiosContratosFormacion"
        Me.uxtabPageCambiosContratosFormacion.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabPageCambiosContratosFormacion.Size = New System.Drawing.Size(986, 479)
        Me.uxtabPageCambiosContratosFormacion.TabIndex = 5
        Me.uxtabPageCambiosContratosFormacion.Text = "Cambios C. Formación"
        Me.uxtabPageCambiosContratosFormacion.UseVisualStyleBackColor = True
        '
        'uxcmbCentroFormacionFinal
        '
        Me.uxcmbCentroFormacionFinal.AnadirElementoSinAsignar = True
        Me.uxcmbCentroFormacionFinal.AutoCargarDatos = True
        Me.uxcmbCentroFormacionFinal.AutoCubrir = False
        Me.uxcmbCentroFormacionFinal.AutoGuardar = False
        Me.uxcmbCentroFormacionFinal.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroFormacionFinal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCentroFormacionFinal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCentroFormacionFinal.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Arriba
        Me.uxcmbCentroFormacionFinal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxcmbCentroFormacionFinal.FormularioLink = Nothing
        Me.uxcmbCentroFormacionFinal.Label.AutoSize = True
        Me.uxcmbCentroFormacionFinal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroFormacionFinal.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCentroFormacionFinal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCentroFormacionFinal.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCentroFormacionFinal.Label.Size = New System.Drawing.Size(128, 13)
        Me.uxcmbCentroFormacionFinal.Label.TabIndex = 0
        Me.uxcmbCentroFormacionFinal.Label.Text = "Centro de formación final"
        Me.uxcmbCentroFormacionFinal.Location = New System.Drawing.Point(554, 14)
        Me.uxcmbCentroFormacionFinal.MargenPanelControles = 0
        Me.uxcmbCentroFormacionFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCentroFormacionFinal.MiembroMostrar = "NombreComercial"
        Me.uxcmbCentroFormacionFinal.MiembroValor = "IdEntidad"
        Me.uxcmbCentroFormacionFinal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCentroFormacionFinal.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo_FlechaAbajo
        Me.uxcmbCentroFormacionFinal.Name = "uxcmbCentroFormacionFinal"
        Me.uxcmbCentroFormacionFinal.NombreCampo = Nothing
        Me.uxcmbCentroFormacionFinal.NombreParametro = Nothing
        Me.uxcmbCentroFormacionFinal.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", CType("80", Object)))
        Me.uxcmbCentroFormacionFinal.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidadModi", System.Data.SqlDbType.NVarChar))
        Me.uxcmbCentroFormacionFinal.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidad", System.Data.SqlDbType.NVarChar))
        Me.uxcmbCentroFormacionFinal.ProcSelect = "up_cf_Entidades_Select_CentrosContrato"
        Me.uxcmbCentroFormacionFinal.Size = New System.Drawing.Size(374, 47)
        Me.uxcmbCentroFormacionFinal.TabIndex = 57
        '
        'uxcmbCentroFormacionInicial
        '
        Me.uxcmbCentroFormacionInicial.AnadirElementoSinAsignar = True
        Me.uxcmbCentroFormacionInicial.AutoCargarDatos = True
        Me.uxcmbCentroFormacionInicial.AutoCubrir = False
        Me.uxcmbCentroFormacionInicial.AutoGuardar = False
        Me.uxcmbCentroFormacionInicial.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroFormacionInicial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCentroFormacionInicial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCentroFormacionInicial.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Arriba
        Me.uxcmbCentroFormacionInicial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxcmbCentroFormacionInicial.FormularioLink = Nothing
        Me.uxcmbCentroFormacionInicial.Label.AutoSize = True
        Me.uxcmbCentroFormacionInicial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroFormacionInicial.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCentroFormacionInicial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCentroFormacionInicial.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCentroFormacionInicial.Label.Size = New System.Drawing.Size(133, 13)
        Me.uxcmbCentroFormacionInicial.Label.TabIndex = 0
        Me.uxcmbCentroFormacionInicial.Label.Text = "Centro de formación inicial"
        Me.uxcmbCentroFormacionInicial.Location = New System.Drawing.Point(138, 14)
        Me.uxcmbCentroFormacionInicial.MargenPanelControles = 0
        Me.uxcmbCentroFormacionInicial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCentroFormacionInicial.MiembroMostrar = "NombreComercial"
        Me.uxcmbCentroFormacionInicial.MiembroValor = "IdEntidad"
        Me.uxcmbCentroFormacionInicial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCentroFormacionInicial.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo_FlechaAbajo
        Me.uxcmbCentroFormacionInicial.Name = "uxcmbCentroFormacionInicial"
        Me.uxcmbCentroFormacionInicial.NombreCampo = Nothing
        Me.uxcmbCentroFormacionInicial.NombreParametro = Nothing
        Me.uxcmbCentroFormacionInicial.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", CType("80", Object)))
        Me.uxcmbCentroFormacionInicial.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidadModi", System.Data.SqlDbType.NVarChar))
        Me.uxcmbCentroFormacionInicial.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidad", System.Data.SqlDbType.NVarChar))
        Me.uxcmbCentroFormacionInicial.ProcSelect = "up_cf_Entidades_Select_CentrosContrato"
        Me.uxcmbCentroFormacionInicial.Size = New System.Drawing.Size(397, 47)
        Me.uxcmbCentroFormacionInicial.TabIndex = 56
        '
        'uxbtnModificarCambioCentroFormacion
        '
        Me.uxbtnModificarCambioCentroFormacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarCambioCentroFormacion.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnModificarCambioCentroFormacion.Location = New System.Drawing.Point(945, 96)
        Me.uxbtnModificarCambioCentroFormacion.Name = "uxbtnModificarCambioCentroFormacion"
        Me.uxbtnModificarCambioCentroFormacion.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnModificarCambioCentroFormacion.TabIndex = 55
        Me.uxbtnModificarCambioCentroFormacion.Tag = "Modificar16"
        Me.uxbtnModificarCambioCentroFormacion.UseVisualStyleBackColor = True
        '
        'uxpckFechaCambio
        '
        Me.uxpckFechaCambio.AutoCubrir = False
        Me.uxpckFechaCambio.AutoGuardar = False
        Me.uxpckFechaCambio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCambio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaCambio.DateChecked = False
        Me.uxpckFechaCambio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDia
        Me.uxpckFechaCambio.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Arriba
        Me.uxpckFechaCambio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxpckFechaCambio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCambio.Label.AutoSize = True
        Me.uxpckFechaCambio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCambio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaCambio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaCambio.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaCambio.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxpckFechaCambio.Label.TabIndex = 0
        Me.uxpckFechaCambio.Label.Text = "F. cambio"
        Me.uxpckFechaCambio.Location = New System.Drawing.Point(17, 14)
        Me.uxpckFechaCambio.MargenPanelControles = 0
        Me.uxpckFechaCambio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaCambio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaCambio.Name = "uxpckFechaCambio"
        Me.uxpckFechaCambio.NombreCampo = "FechaCambio"
        Me.uxpckFechaCambio.NombreParametro = "@FechaCambio"
        Me.uxpckFechaCambio.ShowCheckBox = False
        Me.uxpckFechaCambio.Size = New System.Drawing.Size(100, 47)
        Me.uxpckFechaCambio.TabIndex = 54
        '
        'uxbtnEliminarCambioCentroFormacion
        '
        Me.uxbtnEliminarCambioCentroFormacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarCambioCentroFormacion.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnEliminarCambioCentroFormacion.Location = New System.Drawing.Point(945, 126)
        Me.uxbtnEliminarCambioCentroFormacion.Name = "uxbtnEliminarCambioCentroFormacion"
        Me.uxbtnEliminarCambioCentroFormacion.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarCambioCentroFormacion.TabIndex = 53
        Me.uxbtnEliminarCambioCentroFormacion.Tag = "CheckNo16"
        Me.uxbtnEliminarCambioCentroFormacion.UseVisualStyleBackColor = True
        '
        'uxbtnAnadirCambioCentroFormacion
        '
        Me.uxbtnAnadirCambioCentroFormacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAnadirCambioCentroFormacion.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAnadirCambioCentroFormacion.Location = New System.Drawing.Point(945, 66)
        Me.uxbtnAnadirCambioCentroFormacion.Name = "uxbtnAnadirCambioCentroFormacion"
        Me.uxbtnAnadirCambioCentroFormacion.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAnadirCambioCentroFormacion.TabIndex = 52
        Me.uxbtnAnadirCambioCentroFormacion.Tag = "Anadir16"
        Me.uxbtnAnadirCambioCentroFormacion.UseVisualStyleBackColor = True
        '
        'uxgrdCambiosCentroFormacion
        '
        Me.uxgrdCambiosCentroFormacion.AllowUserToAddRows = False
        Me.uxgrdCambiosCentroFormacion.AllowUserToDeleteRows = False
        Me.uxgrdCambiosCentroFormacion.AllowUserToResizeRows = False
        Me.uxgrdCambiosCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdCambiosCentroFormacion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdCambiosCentroFormacion.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdCambiosCentroFormacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCambiosCentroFormacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormacionCambioContrato, Me.uxColumnFechaCambio, Me.uxColumnIdEntidadCentroFormacionInicial, Me.uxColumnIdEntidadCentroFormacionFinal, Me.uxColumnCentroFormacionInicial, Me.uxColumnCentroFormacionFinal})
        Me.uxgrdCambiosCentroFormacion.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdCambiosCentroFormacion.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdCambiosCentroFormacion.Location = New System.Drawing.Point(18, 66)
        Me.uxgrdCambiosCentroFormacion.Name = "uxgrdCambiosCentroFormacion"
        Me.uxgrdCambiosCentroFormacion.ReadOnly = True
        Me.uxgrdCambiosCentroFormacion.RowHeadersWidth = 15
        Me.uxgrdCambiosCentroFormacion.Size = New System.Drawing.Size(921, 398)
        Me.uxgrdCambiosCentroFormacion.TabIndex = 51
        '
        'uxColumnIdContratoFormacionCambioContrato
        '
        Me.uxColumnIdContratoFormacionCambioContrato.DataPropertyName = "IdContratoFormacionCambioContrato"
        Me.uxColumnIdContratoFormacionCambioContrato.HeaderText = "IdContratoFormacionCambioContrato"
        Me.uxColumnIdContratoFormacionCambioContrato.Name = "uxColumnIdContratoFormacionCambioContrato"
        Me.uxColumnIdContratoFormacionCambioContrato.ReadOnly = True
        Me.uxColumnIdContratoFormacionCambioContrato.Visible = False
        '
        'uxColumnFechaCambio
        '
        Me.uxColumnFechaCambio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCambio.DataPropertyName = "FechaCambio"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.uxColumnFechaCambio.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnFechaCambio.HeaderText = "F. cambio"
        Me.uxColumnFechaCambio.Name = "uxColumnFechaCambio"
        Me.uxColumnFechaCambio.ReadOnly = True
        '
        'uxColumnIdEntidadCentroFormacionInicial
        '
        Me.uxColumnIdEntidadCentroFormacionInicial.DataPropertyName = "IdEntidadCentroFormacionInicial"
        Me.uxColumnIdEntidadCentroFormacionInicial.HeaderText = "IdEntidadCentroFormacionInicial"
        Me.uxColumnIdEntidadCentroFormacionInicial.Name = "uxColumnIdEntidadCentroFormacionInicial"
        Me.uxColumnIdEntidadCentroFormacionInicial.ReadOnly = True
        Me.uxColumnIdEntidadCentroFormacionInicial.Visible = False
        '
        'uxColumnIdEntidadCentroFormacionFinal
        '
        Me.uxColumnIdEntidadCentroFormacionFinal.DataPropertyName = "IdEntidadCentroFormacionFinal"
        Me.uxColumnIdEntidadCentroFormacionFinal.HeaderText = "IdEntidadCentroFormacionFinal"
        Me.uxColumnIdEntidadCentroFormacionFinal.Name = "uxColumnIdEntidadCentroFormacionFinal"
        Me.uxColumnIdEntidadCentroFormacionFinal.ReadOnly = True
        Me.uxColumnIdEntidadCentroFormacionFinal.Visible = False
        '
        'uxColumnCentroFormacionInicial
        '
        Me.uxColumnCentroFormacionInicial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCentroFormacionInicial.DataPropertyName = "EntidadCentroFormacionInicial"
        Me.uxColumnCentroFormacionInicial.FillWeight = 50.0!
        Me.uxColumnCentroFormacionInicial.HeaderText = "C. formación inicial"
        Me.uxColumnCentroFormacionInicial.MinimumWidth = 200
        Me.uxColumnCentroFormacionInicial.Name = "uxColumnCentroFormacionInicial"
        Me.uxColumnCentroFormacionInicial.ReadOnly = True
        Me.uxColumnCentroFormacionInicial.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnCentroFormacionInicial.Width = 400
        '
        'uxColumnCentroFormacionFinal
        '
        Me.uxColumnCentroFormacionFinal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCentroFormacionFinal.DataPropertyName = "EntidadCentroFormacionFinal"
        Me.uxColumnCentroFormacionFinal.HeaderText = "C. formacion final"
        Me.uxColumnCentroFormacionFinal.MinimumWidth = 200
        Me.uxColumnCentroFormacionFinal.Name = "uxColumnCentroFormacionFinal"
        Me.uxColumnCentroFormacionFinal.ReadOnly = True
        Me.uxColumnCentroFormacionFinal.Width = 400
        '
        'uxGroupBoxDatosContrato
        '
        Me.uxGroupBoxDatosContrato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxpckFechaBaja)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxchkBajaRealTelrivel)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxbtnSeleccionaContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxcmbEntidadDeudoraComision)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxchkAnulado)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxfndAsesoria)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxfndOcupacionProfesional)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxcmbEmpresaColaboradora)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxcmbPrescriptor)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxcmbConsultor)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxchkFacturable)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxpckFechaFinContratoPadre)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblFechaFinContratoPadre)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxpckFechaInicioContratoPadre)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblFechaInicioContratoPadre)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxtxtIdContratoFormacionPadre)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblIdContratoFormacionPadre)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxpckFechaFinContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblFechaFinContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxpckFechaInicioContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblFechaInicioContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxpckFechaCelebracionContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblFechaCelebracionContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxtxtIdentificadorContratoFormacion)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblIdentificadorContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxcmbImprimirContratoFormacion)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblImprimirContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblEntidadProveedor)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxcmbIdEntidadProveedor)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblTipoContrato)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxcmbIdTipoContratoFormacion)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxtxtIdContratoFormacion)
        Me.uxGroupBoxDatosContrato.Controls.Add(Me.uxlblCodigoContrato)
        Me.uxGroupBoxDatosContrato.Location = New System.Drawing.Point(10, 12)
        Me.uxGroupBoxDatosContrato.Name = "uxGroupBoxDatosContrato"
        Me.uxGroupBoxDatosContrato.Size = New System.Drawing.Size(1001, 182)
        Me.uxGroupBoxDatosContrato.TabIndex = 0
        Me.uxGroupBoxDatosContrato.TabStop = False
        Me.uxGroupBoxDatosContrato.Text = "Datos del contrato"
        '
        'uxbtnSeleccionaContrato
        '
        Me.uxbtnSeleccionaContrato.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSeleccionaContrato.Location = New System.Drawing.Point(218, 69)
        Me.uxbtnSeleccionaContrato.Name = "uxbtnSeleccionaContrato"
        Me.uxbtnSeleccionaContrato.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnSeleccionaContrato.TabIndex = 80
        Me.uxbtnSeleccionaContrato.Tag = "Buscar16"
        Me.uxbtnSeleccionaContrato.UseVisualStyleBackColor = True
        Me.uxbtnSeleccionaContrato.Visible = False
        '
        'uxcmbEntidadDeudoraComision
        '
        Me.uxcmbEntidadDeudoraComision.AnadirElementoSinAsignar = True
        Me.uxcmbEntidadDeudoraComision.AutoCargarDatos = True
        Me.uxcmbEntidadDeudoraComision.AutoCubrir = False
        Me.uxcmbEntidadDeudoraComision.AutoGuardar = False
        Me.uxcmbEntidadDeudoraComision.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEntidadDeudoraComision.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEntidadDeudoraComision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEntidadDeudoraComision.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Izquierda
        Me.uxcmbEntidadDeudoraComision.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxcmbEntidadDeudoraComision.FormularioLink = Nothing
        Me.uxcmbEntidadDeudoraComision.Label.AutoSize = True
        Me.uxcmbEntidadDeudoraComision.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEntidadDeudoraComision.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEntidadDeudoraComision.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEntidadDeudoraComision.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEntidadDeudoraComision.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxcmbEntidadDeudoraComision.Label.TabIndex = 0
        Me.uxcmbEntidadDeudoraComision.Label.Text = "Deudor comis."
        Me.uxcmbEntidadDeudoraComision.Location = New System.Drawing.Point(599, 152)
        Me.uxcmbEntidadDeudoraComision.MargenPanelControles = -35
        Me.uxcmbEntidadDeudoraComision.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEntidadDeudoraComision.MiembroMostrar = "NombreComercial"
        Me.uxcmbEntidadDeudoraComision.MiembroValor = "IdEntidad"
        Me.uxcmbEntidadDeudoraComision.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEntidadDeudoraComision.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo_FlechaAbajo
        Me.uxcmbEntidadDeudoraComision.Name = "uxcmbEntidadDeudoraComision"
        Me.uxcmbEntidadDeudoraComision.NombreCampo = "IdEntidadDeudoraComision"
        Me.uxcmbEntidadDeudoraComision.NombreParametro = "@IdEntidadDeudoraComision"
        Me.uxcmbEntidadDeudoraComision.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdCentroDeudorModi", System.Data.SqlDbType.NVarChar))
        Me.uxcmbEntidadDeudoraComision.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdCentroDeudor", System.Data.SqlDbType.NVarChar))
        Me.uxcmbEntidadDeudoraComision.ProcSelect = "up_cf_Entidades_Select_CentroDeudor"
        Me.uxcmbEntidadDeudoraComision.Size = New System.Drawing.Size(384, 24)
        Me.uxcmbEntidadDeudoraComision.TabIndex = 79
        '
        'uxchkAnulado
        '
        Me.uxchkAnulado.AutoSize = True
        Me.uxchkAnulado.Location = New System.Drawing.Point(492, 141)
        Me.uxchkAnulado.Name = "uxchkAnulado"
        Me.uxchkAnulado.Size = New System.Drawing.Size(65, 17)
        Me.uxchkAnulado.TabIndex = 78
        Me.uxchkAnulado.Text = "Anulado"
        Me.uxchkAnulado.UseVisualStyleBackColor = True
        '
        'uxfndAsesoria
        '
        Me.uxfndAsesoria.AnchoListBox = 0
        Me.uxfndAsesoria.AutoCargarDatos = True
        Me.uxfndAsesoria.AutoCubrir = False
        Me.uxfndAsesoria.AutoGuardar = False
        Me.uxfndAsesoria.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAsesoria.Buscador = True
        Me.uxfndAsesoria.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlCargar
        Me.uxfndAsesoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndAsesoria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndAsesoria.ControlEnlazado = Nothing
        Me.uxfndAsesoria.DataTable = Nothing
        Me.uxfndAsesoria.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Izquierda
        Me.uxfndAsesoria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxfndAsesoria.Habilitado = True
        Me.uxfndAsesoria.IgnorarAcentos = False
        Me.uxfndAsesoria.Label.AutoSize = True
        Me.uxfndAsesoria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAsesoria.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndAsesoria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndAsesoria.Label.Name = "uxlblEtiqueta"
        Me.uxfndAsesoria.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxfndAsesoria.Label.TabIndex = 0
        Me.uxfndAsesoria.Label.Text = "Asesoría"
        Me.uxfndAsesoria.Location = New System.Drawing.Point(17, 43)
        Me.uxfndAsesoria.MargenPanelControles = 10
        Me.uxfndAsesoria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndAsesoria.MiembroFiltrar = Nothing
        Me.uxfndAsesoria.MiembroMostrar = "RazonSocial"
        Me.uxfndAsesoria.MiembroValor = "IdEntidad"
        Me.uxfndAsesoria.MiembroValorSecundario = Nothing
        Me.uxfndAsesoria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndAsesoria.Name = "uxfndAsesoria"
        Me.uxfndAsesoria.NombreCampo = "IdEntidadAsesoria"
        Me.uxfndAsesoria.NombreCampoMostrar = "RazonSocialEntidadFacturacion"
        Me.uxfndAsesoria.NombreParametro = "@IdEntidadFacturacion"
        Me.uxfndAsesoria.NombreParametroFiltrado = "RazonSocial"
        Me.uxfndAsesoria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, CType("41", Object)))
        Me.uxfndAsesoria.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfndAsesoria.Size = New System.Drawing.Size(457, 24)
        Me.uxfndAsesoria.TabIndex = 77
        Me.uxfndAsesoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndAsesoria.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndOcupacionProfesional
        '
        Me.uxfndOcupacionProfesional.AnchoListBox = 0
        Me.uxfndOcupacionProfesional.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndOcupacionProfesional.AutoCargarDatos = True
        Me.uxfndOcupacionProfesional.AutoCubrir = False
        Me.uxfndOcupacionProfesional.AutoGuardar = False
        Me.uxfndOcupacionProfesional.BackColor = System.Drawing.Color.Transparent
        Me.uxfndOcupacionProfesional.Buscador = True
        Me.uxfndOcupacionProfesional.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlCargar
        Me.uxfndOcupacionProfesional.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndOcupacionProfesional.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndOcupacionProfesional.ControlEnlazado = Nothing
        Me.uxfndOcupacionProfesional.DataTable = Nothing
        Me.uxfndOcupacionProfesional.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Izquierda
        Me.uxfndOcupacionProfesional.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxfndOcupacionProfesional.Habilitado = True
        Me.uxfndOcupacionProfesional.IgnorarAcentos = False
        Me.uxfndOcupacionProfesional.Label.AutoSize = True
        Me.uxfndOcupacionProfesional.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndOcupacionProfesional.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndOcupacionProfesional.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndOcupacionProfesional.Label.Name = "uxlblEtiqueta"
        Me.uxfndOcupacionProfesional.Label.Size = New System.Drawing.Size(113, 13)
        Me.uxfndOcupacionProfesional.Label.TabIndex = 0
        Me.uxfndOcupacionProfesional.Label.Text = "Ocupación profesional"
        Me.uxfndOcupacionProfesional.Location = New System.Drawing.Point(491, 43)
        Me.uxfndOcupacionProfesional.MargenPanelControles = 0
        Me.uxfndOcupacionProfesional.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndOcupacionProfesional.MiembroFiltrar = Nothing
        Me.uxfndOcupacionProfesional.MiembroMostrar = "NombreOcupacionEntidadImpartidora"
        Me.uxfndOcupacionProfesional.MiembroValor = "IdOcupacionProfesional"
        Me.uxfndOcupacionProfesional.MiembroValorSecundario = Nothing
        Me.uxfndOcupacionProfesional.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndOcupacionProfesional.Name = "uxfndOcupacionProfesional"
        Me.uxfndOcupacionProfesional.NombreCampo = "Id"
        Me.uxfndOcupacionProfesional.NombreCampoMostrar = "Razon"
        Me.uxfndOcupacionProfesional.NombreParametro = "@Id"
        Me.uxfndOcupacionProfesional.NombreParametroFiltrado = "NombreOcupacionEntidadImpartidora"
        Me.uxfndOcupacionProfesional.ProcSelect = "up_cf_OcupacionesProfesionales_Select"
        Me.uxfndOcupacionProfesional.Size = New System.Drawing.Size(492, 24)
        Me.uxfndOcupacionProfesional.TabIndex = 76
        Me.uxfndOcupacionProfesional.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndOcupacionProfesional.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxcmbEmpresaColaboradora
        '
        Me.uxcmbEmpresaColaboradora.AnadirElementoSinAsignar = True
        Me.uxcmbEmpresaColaboradora.AutoCargarDatos = True
        Me.uxcmbEmpresaColaboradora.AutoCubrir = False
        Me.uxcmbEmpresaColaboradora.AutoGuardar = False
        Me.uxcmbEmpresaColaboradora.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEmpresaColaboradora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEmpresaColaboradora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEmpresaColaboradora.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Izquierda
        Me.uxcmbEmpresaColaboradora.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxcmbEmpresaColaboradora.FormularioLink = Nothing
        Me.uxcmbEmpresaColaboradora.Label.AutoSize = True
        Me.uxcmbEmpresaColaboradora.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEmpresaColaboradora.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEmpresaColaboradora.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEmpresaColaboradora.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEmpresaColaboradora.Label.Size = New System.Drawing.Size(117, 13)
        Me.uxcmbEmpresaColaboradora.Label.TabIndex = 0
        Me.uxcmbEmpresaColaboradora.Label.Text = "Empresa colaboradora "
        Me.uxcmbEmpresaColaboradora.Location = New System.Drawing.Point(17, 145)
        Me.uxcmbEmpresaColaboradora.MargenPanelControles = 10
        Me.uxcmbEmpresaColaboradora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEmpresaColaboradora.MiembroMostrar = "NombreComercial"
        Me.uxcmbEmpresaColaboradora.MiembroValor = "IdEntidad"
        Me.uxcmbEmpresaColaboradora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEmpresaColaboradora.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo_FlechaAbajo
        Me.uxcmbEmpresaColaboradora.Name = "uxcmbEmpresaColaboradora"
        Me.uxcmbEmpresaColaboradora.NombreCampo = Nothing
        Me.uxcmbEmpresaColaboradora.NombreParametro = Nothing
        Me.uxcmbEmpresaColaboradora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEmpresaColaboradoraModi", CType("", Object)))
        Me.uxcmbEmpresaColaboradora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEmpresaColaboradora", System.Data.SqlDbType.NVarChar))
        Me.uxcmbEmpresaColaboradora.ProcSelect = "up_cf_Entidades_Select_EmpresaColaboradora"
        Me.uxcmbEmpresaColaboradora.Size = New System.Drawing.Size(457, 24)
        Me.uxcmbEmpresaColaboradora.TabIndex = 75
        '
        'uxcmbPrescriptor
        '
        Me.uxcmbPrescriptor.AnadirElementoSinAsignar = True
        Me.uxcmbPrescriptor.AutoCargarDatos = True
        Me.uxcmbPrescriptor.AutoCubrir = False
        Me.uxcmbPrescriptor.AutoGuardar = False
        Me.uxcmbPrescriptor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPrescriptor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPrescriptor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPrescriptor.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Izquierda
        Me.uxcmbPrescriptor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxcmbPrescriptor.FormularioLink = Nothing
        Me.uxcmbPrescriptor.Label.AutoSize = True
        Me.uxcmbPrescriptor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPrescriptor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPrescriptor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPrescriptor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPrescriptor.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxcmbPrescriptor.Label.TabIndex = 0
        Me.uxcmbPrescriptor.Label.Text = "Prescriptor"
        Me.uxcmbPrescriptor.Location = New System.Drawing.Point(17, 121)
        Me.uxcmbPrescriptor.MargenPanelControles = 10
        Me.uxcmbPrescriptor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPrescriptor.MiembroMostrar = "NombreComercial"
        Me.uxcmbPrescriptor.MiembroValor = "IdEntidad"
        Me.uxcmbPrescriptor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPrescriptor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo_FlechaAbajo
        Me.uxcmbPrescriptor.Name = "uxcmbPrescriptor"
        Me.uxcmbPrescriptor.NombreCampo = Nothing
        Me.uxcmbPrescriptor.NombreParametro = Nothing
        Me.uxcmbPrescriptor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPrescriptor", System.Data.SqlDbType.NVarChar))
        Me.uxcmbPrescriptor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPrescriptorModi", System.Data.SqlDbType.NVarChar))
        Me.uxcmbPrescriptor.ProcSelect = "up_cf_Entidades_Select_Prescriptor"
        Me.uxcmbPrescriptor.Size = New System.Drawing.Size(457, 24)
        Me.uxcmbPrescriptor.TabIndex = 74
        Me.uxcmbPrescriptor.UsarComboEscribe = True
        '
        'uxcmbConsultor
        '
        Me.uxcmbConsultor.AnadirElementoSinAsignar = True
        Me.uxcmbConsultor.AutoCargarDatos = True
        Me.uxcmbConsultor.AutoCubrir = False
        Me.uxcmbConsultor.AutoGuardar = False
        Me.uxcmbConsultor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConsultor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConsultor.Estilo = Recursos.LabelBase.EstiloControl.Etiqueta_Izquierda
        Me.uxcmbConsultor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxcmbConsultor.FormularioLink = Nothing
        Me.uxcmbConsultor.Label.AutoSize = True
        Me.uxcmbConsultor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbConsultor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConsultor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConsultor.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbConsultor.Label.TabIndex = 0
        Me.uxcmbConsultor.Label.Text = "Consultor"
        Me.uxcmbConsultor.Location = New System.Drawing.Point(17, 97)
        Me.uxcmbConsultor.MargenPanelControles = 10
        Me.uxcmbConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConsultor.MiembroMostrar = "NombreCompleto"
        Me.uxcmbConsultor.MiembroValor = "idpersonal"
        Me.uxcmbConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConsultor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo_FlechaAbajo
        Me.uxcmbConsultor.Name = "uxcmbConsultor"
        Me.uxcmbConsultor.NombreCampo = Nothing
        Me.uxcmbConsultor.NombreParametro = Nothing
        Me.uxcmbConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidad", System.Data.SqlDbType.NVarChar))
        Me.uxcmbConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdConsultorModi", System.Data.SqlDbType.NVarChar))
        Me.uxcmbConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidadActual", System.Data.SqlDbType.NVarChar))
        Me.uxcmbConsultor.ProcSelect = "up_fx_Personal_cf_Select_Consultores"
        Me.uxcmbConsultor.SeleccionarSiempre = True
        Me.uxcmbConsultor.Size = New System.Drawing.Size(457, 24)
        Me.uxcmbConsultor.TabIndex = 73
        Me.uxcmbConsultor.UsarComboEscribe = True
        '
        'uxchkFacturable
        '
        Me.uxchkFacturable.AutoSize = True
        Me.uxchkFacturable.Checked = True
        Me.uxchkFacturable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkFacturable.Location = New System.Drawing.Point(492, 123)
        Me.uxchkFacturable.Name = "uxchkFacturable"
        Me.uxchkFacturable.Size = New System.Drawing.Size(77, 17)
        Me.uxchkFacturable.TabIndex = 24
        Me.uxchkFacturable.Text = "Facturable"
        Me.uxchkFacturable.UseVisualStyleBackColor = True
        '
        'uxpckFechaFinContratoPadre
        '
        Me.uxpckFechaFinContratoPadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaFinContratoPadre.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinContratoPadre.Location = New System.Drawing.Point(762, 94)
        Me.uxpckFechaFinContratoPadre.Name = "uxpckFechaFinContratoPadre"
        Me.uxpckFechaFinContratoPadre.Size = New System.Drawing.Size(76, 21)
        Me.uxpckFechaFinContratoPadre.TabIndex = 23
        Me.uxpckFechaFinContratoPadre.Visible = False
        '
        'uxlblFechaFinContratoPadre
        '
        Me.uxlblFechaFinContratoPadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblFechaFinContratoPadre.AutoSize = True
        Me.uxlblFechaFinContratoPadre.Location = New System.Drawing.Point(683, 98)
        Me.uxlblFechaFinContratoPadre.Name = "uxlblFechaFinContratoPadre"
    End Sub

End Class
