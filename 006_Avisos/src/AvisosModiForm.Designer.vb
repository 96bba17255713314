Partial Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxcmbRequiereParametros = New Recursos.LabelCombo()
        Me.uxbtnVerPlantillaProcedimientoSQL = New Recursos.BotonAmpliarTexto()
        Me.uxcmbEnviarAlFinal = New Recursos.LabelCombo()
        Me.uxgbxDatosBasicos = New System.Windows.Forms.GroupBox()
        Me.uxbtnAmpliarTexto = New Recursos.BotonAmpliarTexto()
        Me.uxtxtTexto = New Recursos.LabelText()
        Me.uxbtnAmpliarListaCCO = New Recursos.BotonAmpliarTexto()
        Me.uxtxtListaCCO = New Recursos.LabelText()
        Me.uxbtnAmpliarListaCC = New Recursos.BotonAmpliarTexto()
        Me.uxtxtListaCC = New Recursos.LabelText()
        Me.uxbtnAmpliarObservacionesListaDestinatarios = New Recursos.BotonAmpliarTexto()
        Me.uxtxtObservacionesListaDestinatarios = New Recursos.LabelText()
        Me.uxbtnAmpliarListaDestinatarios = New Recursos.BotonAmpliarTexto()
        Me.uxtxtListaDestinatarios = New Recursos.LabelText()
        Me.uxbtnAmpliarDescripcion = New Recursos.BotonAmpliarTexto()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxlblObservacionesListaDestinatarios = New System.Windows.Forms.Label()
        Me.uxcmbListaCCOEsSQL = New Recursos.LabelCombo()
        Me.uxcmbListaCCEsSQL = New Recursos.LabelCombo()
        Me.uxcmbListaDestinatariosEsSQL = New Recursos.LabelCombo()
        Me.uxcmbTextoEsSQL = New Recursos.LabelCombo()
        Me.uxcmbAsuntoEsSQL = New Recursos.LabelCombo()
        Me.uxtxtAsunto = New Recursos.LabelText()
        Me.uxcmbIdTipoEnvio = New Recursos.LabelCombo()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxlblNumeroCaracteres = New System.Windows.Forms.Label()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxConfiguracion = New System.Windows.Forms.GroupBox()
        Me.uxfndIdProveedorServicio = New Recursos.LabelBuscar()
        Me.uxfndIdRemitente = New Recursos.LabelBuscar()
        Me.uxfndIdFondo = New Recursos.LabelBuscar()
        Me.uxfndIdTipoAviso = New Recursos.LabelBuscar()
        Me.uxcmbIdTipoMetodoEnvio = New Recursos.LabelCombo()
        Me.uxcmbIdTipoAccesoAviso = New Recursos.LabelCombo()
        Me.uxgbxProgramacion = New System.Windows.Forms.GroupBox()
        Me.uxpckEnviarAPartirDeHora = New Recursos.LabelDate()
        Me.uxbtnAmpliarDescripcionEvento = New Recursos.BotonAmpliarTexto()
        Me.uxtxtDescripcionEvento = New Recursos.LabelText()
        Me.uxlblDescripcionEvento = New System.Windows.Forms.Label()
        Me.uxpckFechaFin = New Recursos.LabelDate()
        Me.uxpckFechaInicio = New Recursos.LabelDate()
        Me.uxcmbIdTipoEjecucion = New Recursos.LabelCombo()
        Me.uxgbxProgramacionPeriodica = New System.Windows.Forms.GroupBox()
        Me.uxlstIdTipoFrecuenciaRepeticion = New Recursos.LabelList()
        Me.uxgbxFrecuenciaDiaria = New System.Windows.Forms.GroupBox()
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion = New Recursos.LabelNumeric()
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables = New System.Windows.Forms.RadioButton()
        Me.uxoptFrecuenciaDiariaCadaXDias = New System.Windows.Forms.RadioButton()
        Me.uxgbxFrecuenciaSemanal = New System.Windows.Forms.GroupBox()
        Me.uxchkFrecuenciaSemanalDomingo = New System.Windows.Forms.CheckBox()
        Me.uxchkFrecuenciaSemanalSabado = New System.Windows.Forms.CheckBox()
        Me.uxchkFrecuenciaSemanalViernes = New System.Windows.Forms.CheckBox()
        Me.uxchkFrecuenciaSemanalJueves = New System.Windows.Forms.CheckBox()
        Me.uxchkFrecuenciaSemanalMiercoles = New System.Windows.Forms.CheckBox()
        Me.uxchkFrecuenciaSemanalMartes = New System.Windows.Forms.CheckBox()
        Me.uxchkFrecuenciaSemanalLunes = New System.Windows.Forms.CheckBox()
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion = New Recursos.LabelNumeric()
        Me.uxlblFrecuenciaSemanalCadaXSemanas = New System.Windows.Forms.Label()
        Me.uxgbxFrecuenciaMensual = New System.Windows.Forms.GroupBox()
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2 = New Recursos.LabelCombo()
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3 = New Recursos.LabelNumeric()
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses = New System.Windows.Forms.RadioButton()
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana = New Recursos.LabelCombo()
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1 = New Recursos.LabelCombo()
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2 = New Recursos.LabelNumeric()
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1 = New Recursos.LabelNumeric()
        Me.uxnudFrecuenciaMensualDiaDelMes = New Recursos.LabelNumeric()
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses = New System.Windows.Forms.RadioButton()
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses = New System.Windows.Forms.RadioButton()
        Me.uxgbxFrecuenciaAnual = New System.Windows.Forms.GroupBox()
        Me.uxcmbFrecuenciaAnualIdTipoMes3 = New Recursos.LabelCombo()
        Me.uxcmbFrecuenciaAnualIdTipoMes2 = New Recursos.LabelCombo()
        Me.uxcmbFrecuenciaAnualIdTipoMes1 = New Recursos.LabelCombo()
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes = New Recursos.LabelCombo()
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX = New System.Windows.Forms.RadioButton()
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana = New Recursos.LabelCombo()
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1 = New Recursos.LabelCombo()
        Me.uxnudFrecuenciaAnualDiaDelMes = New Recursos.LabelNumeric()
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX = New System.Windows.Forms.RadioButton()
        Me.uxoptFrecuenciaAnualElDiaXDelMesX = New System.Windows.Forms.RadioButton()
        Me.uxtxtProcedimientoSQL = New Recursos.LabelText()
        Me.uxgbxOculto = New System.Windows.Forms.GroupBox()
        Me.uxgrdParametros = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnIdParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreCampo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxcmbEsDestinatario = New Recursos.LabelCombo()
        Me.uxfndIdTipoAvisoPorEvento = New Recursos.LabelBuscar()
        Me.uxcmbIdTipoPropietarioEsSQL = New Recursos.LabelCombo()
        Me.uxcmbIdTipoPropietario = New Recursos.LabelCombo()
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatosBasicos.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxConfiguracion.SuspendLayout()
        Me.uxgbxProgramacion.SuspendLayout()
        Me.uxgbxProgramacionPeriodica.SuspendLayout()
        Me.uxgbxFrecuenciaDiaria.SuspendLayout()
        Me.uxgbxFrecuenciaSemanal.SuspendLayout()
        Me.uxgbxFrecuenciaMensual.SuspendLayout()
        Me.uxgbxFrecuenciaAnual.SuspendLayout()
        Me.uxgbxOculto.SuspendLayout()
        CType(Me.uxgrdParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 4
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxcmbRequiereParametros
        '
        Me.uxcmbRequiereParametros.AutoCubrir = False
        Me.uxcmbRequiereParametros.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRequiereParametros.CargarConSiNo = True
        Me.uxcmbRequiereParametros.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbRequiereParametros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbRequiereParametros.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbRequiereParametros.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbRequiereParametros.ForeColor = System.Drawing.Color.DimGray
        Me.uxcmbRequiereParametros.Label.AutoSize = True
        Me.uxcmbRequiereParametros.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRequiereParametros.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbRequiereParametros.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbRequiereParametros.Label.Name = "uxlblEtiqueta"
        Me.uxcmbRequiereParametros.Label.Size = New System.Drawing.Size(108, 13)
        Me.uxcmbRequiereParametros.Label.TabIndex = 0
        Me.uxcmbRequiereParametros.Label.Text = "Requiere parámetros"
        Me.uxcmbRequiereParametros.Location = New System.Drawing.Point(3, 134)
        Me.uxcmbRequiereParametros.MargenPanelControles = 0
        Me.uxcmbRequiereParametros.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbRequiereParametros.MiembroMostrar = Nothing
        Me.uxcmbRequiereParametros.MiembroValor = Nothing
        Me.uxcmbRequiereParametros.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbRequiereParametros.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbRequiereParametros.Name = "uxcmbRequiereParametros"
        Me.uxcmbRequiereParametros.NombreCampo = "RequiereParametros"
        Me.uxcmbRequiereParametros.NombreParametro = "@RequiereParametros"
        Me.uxcmbRequiereParametros.ProcSelect = Nothing
        Me.uxcmbRequiereParametros.SeleccionarSiempre = True
        Me.uxcmbRequiereParametros.Size = New System.Drawing.Size(159, 24)
        Me.uxcmbRequiereParametros.TabIndex = 7
        '
        'uxbtnVerPlantillaProcedimientoSQL
        '
        Me.uxbtnVerPlantillaProcedimientoSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnVerPlantillaProcedimientoSQL.ControlAsociado = Nothing
        Me.uxbtnVerPlantillaProcedimientoSQL.Location = New System.Drawing.Point(435, 111)
        Me.uxbtnVerPlantillaProcedimientoSQL.Name = "uxbtnVerPlantillaProcedimientoSQL"
        Me.uxbtnVerPlantillaProcedimientoSQL.Size = New System.Drawing.Size(23, 22)
        Me.uxbtnVerPlantillaProcedimientoSQL.TabIndex = 6
        Me.uxbtnVerPlantillaProcedimientoSQL.Tag = "Ayuda16"
        Me.uxbtnVerPlantillaProcedimientoSQL.Texto = Nothing
        Me.uxbtnVerPlantillaProcedimientoSQL.Titulo = "Plantilla"
        Me.uxbtnVerPlantillaProcedimientoSQL.UseVisualStyleBackColor = True
        '
        'uxcmbEnviarAlFinal
        '
        Me.uxcmbEnviarAlFinal.AutoCubrir = False
        Me.uxcmbEnviarAlFinal.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEnviarAlFinal.CargarConSiNo = True
        Me.uxcmbEnviarAlFinal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEnviarAlFinal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbEnviarAlFinal.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbEnviarAlFinal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEnviarAlFinal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxcmbEnviarAlFinal.Label.AutoSize = True
        Me.uxcmbEnviarAlFinal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEnviarAlFinal.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEnviarAlFinal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEnviarAlFinal.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEnviarAlFinal.Label.Size = New System.Drawing.Size(71, 13)
        Me.uxcmbEnviarAlFinal.Label.TabIndex = 0
        Me.uxcmbEnviarAlFinal.Label.Text = "Enviar al final"
        Me.uxcmbEnviarAlFinal.Location = New System.Drawing.Point(3, 113)
        Me.uxcmbEnviarAlFinal.MargenPanelControles = 0
        Me.uxcmbEnviarAlFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEnviarAlFinal.MiembroMostrar = Nothing
        Me.uxcmbEnviarAlFinal.MiembroValor = Nothing
        Me.uxcmbEnviarAlFinal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEnviarAlFinal.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbEnviarAlFinal.Name = "uxcmbEnviarAlFinal"
        Me.uxcmbEnviarAlFinal.NombreCampo = "EnviarAlFinal"
        Me.uxcmbEnviarAlFinal.NombreParametro = "@EnviarAlFinal"
        Me.uxcmbEnviarAlFinal.ProcSelect = Nothing
        Me.uxcmbEnviarAlFinal.SeleccionarSiempre = True
        Me.uxcmbEnviarAlFinal.Size = New System.Drawing.Size(159, 24)
        Me.uxcmbEnviarAlFinal.TabIndex = 6
        '
        'uxgbxDatosBasicos
        '
        Me.uxgbxDatosBasicos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxbtnAmpliarTexto)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxbtnAmpliarListaCCO)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxbtnAmpliarListaCC)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxbtnAmpliarObservacionesListaDestinatarios)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxbtnAmpliarListaDestinatarios)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxbtnAmpliarDescripcion)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxlblObservacionesListaDestinatarios)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtObservacionesListaDestinatarios)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxcmbListaCCOEsSQL)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtListaCCO)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxcmbListaCCEsSQL)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtListaCC)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxcmbListaDestinatariosEsSQL)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtListaDestinatarios)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxcmbTextoEsSQL)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxcmbAsuntoEsSQL)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtAsunto)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxcmbIdTipoEnvio)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtNombre)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxlblNumeroCaracteres)
        Me.uxgbxDatosBasicos.Controls.Add(Me.uxtxtTexto)
        Me.uxgbxDatosBasicos.Location = New System.Drawing.Point(6, 6)
        Me.uxgbxDatosBasicos.Name = "uxgbxDatosBasicos"
        Me.uxgbxDatosBasicos.Size = New System.Drawing.Size(521, 664)
        Me.uxgbxDatosBasicos.TabIndex = 0
        Me.uxgbxDatosBasicos.TabStop = False
        Me.uxgbxDatosBasicos.Text = "Datos básicos"
        '
        'uxbtnAmpliarTexto
        '
        Me.uxbtnAmpliarTexto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarTexto.ControlAsociado = Me.uxtxtTexto
        Me.uxbtnAmpliarTexto.Location = New System.Drawing.Point(493, 495)
        Me.uxbtnAmpliarTexto.Name = "uxbtnAmpliarTexto"
        Me.uxbtnAmpliarTexto.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarTexto.TabIndex = 19
        Me.uxbtnAmpliarTexto.Texto = Nothing
        Me.uxbtnAmpliarTexto.Titulo = Nothing
        Me.uxbtnAmpliarTexto.UseVisualStyleBackColor = True
        '
        'uxtxtTexto
        '
        Me.uxtxtTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTexto.AutoCubrir = False
        Me.uxtxtTexto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTexto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTexto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTexto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtTexto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTexto.Formato = Nothing
        Me.uxtxtTexto.Label.AutoSize = True
        Me.uxtxtTexto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTexto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTexto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTexto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTexto.Label.Size = New System.Drawing.Size(34, 13)
        Me.uxtxtTexto.Label.TabIndex = 0
        Me.uxtxtTexto.Label.Text = "Texto"
        Me.uxtxtTexto.Location = New System.Drawing.Point(3, 493)
        Me.uxtxtTexto.MargenPanelControles = -26
        Me.uxtxtTexto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTexto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTexto.Multiline = True
        Me.uxtxtTexto.Name = "uxtxtTexto"
        Me.uxtxtTexto.NombreCampo = "Texto"
        Me.uxtxtTexto.NombreParametro = "@Texto"
        Me.uxtxtTexto.Size = New System.Drawing.Size(487, 168)
        Me.uxtxtTexto.TabIndex = 13
        Me.uxtxtTexto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTexto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnAmpliarListaCCO
        '
        Me.uxbtnAmpliarListaCCO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarListaCCO.ControlAsociado = Me.uxtxtListaCCO
        Me.uxbtnAmpliarListaCCO.Location = New System.Drawing.Point(493, 423)
        Me.uxbtnAmpliarListaCCO.Name = "uxbtnAmpliarListaCCO"
        Me.uxbtnAmpliarListaCCO.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarListaCCO.TabIndex = 18
        Me.uxbtnAmpliarListaCCO.Texto = Nothing
        Me.uxbtnAmpliarListaCCO.Titulo = Nothing
        Me.uxbtnAmpliarListaCCO.UseVisualStyleBackColor = True
        '
        'uxtxtListaCCO
        '
        Me.uxtxtListaCCO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtListaCCO.AutoCubrir = False
        Me.uxtxtListaCCO.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCCO.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtListaCCO.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtListaCCO.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtListaCCO.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtListaCCO.Formato = Nothing
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxtxtListaCCO, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxtxtListaCCO, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxtxtListaCCO.Label.AutoSize = True
        Me.uxtxtListaCCO.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCCO.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtListaCCO.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtListaCCO.Label.Name = "uxlblEtiqueta"
        Me.uxtxtListaCCO.Label.Size = New System.Drawing.Size(38, 13)
        Me.uxtxtListaCCO.Label.TabIndex = 0
        Me.uxtxtListaCCO.Label.Text = "C.C.O."
        Me.uxtxtListaCCO.Location = New System.Drawing.Point(3, 421)
        Me.uxtxtListaCCO.MargenPanelControles = -26
        Me.uxtxtListaCCO.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtListaCCO.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtListaCCO.Multiline = True
        Me.uxtxtListaCCO.Name = "uxtxtListaCCO"
        Me.uxtxtListaCCO.NombreCampo = "ListaCCO"
        Me.uxtxtListaCCO.NombreParametro = "@ListaCCO"
        Me.uxtxtListaCCO.Size = New System.Drawing.Size(487, 48)
        Me.uxtxtListaCCO.TabIndex = 9
        Me.uxtxtListaCCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtListaCCO.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnAmpliarListaCC
        '
        Me.uxbtnAmpliarListaCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarListaCC.ControlAsociado = Me.uxtxtListaCC
        Me.uxbtnAmpliarListaCC.Location = New System.Drawing.Point(493, 375)
        Me.uxbtnAmpliarListaCC.Name = "uxbtnAmpliarListaCC"
        Me.uxbtnAmpliarListaCC.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarListaCC.TabIndex = 17
        Me.uxbtnAmpliarListaCC.Texto = Nothing
        Me.uxbtnAmpliarListaCC.Titulo = Nothing
        Me.uxbtnAmpliarListaCC.UseVisualStyleBackColor = True
        '
        'uxtxtListaCC
        '
        Me.uxtxtListaCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtListaCC.AutoCubrir = False
        Me.uxtxtListaCC.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtListaCC.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtListaCC.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtListaCC.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtListaCC.Formato = Nothing
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxtxtListaCC, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxtxtListaCC, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxtxtListaCC.Label.AutoSize = True
        Me.uxtxtListaCC.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaCC.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtListaCC.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtListaCC.Label.Name = "uxlblEtiqueta"
        Me.uxtxtListaCC.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxtxtListaCC.Label.TabIndex = 0
        Me.uxtxtListaCC.Label.Text = "C.C."
        Me.uxtxtListaCC.Location = New System.Drawing.Point(3, 373)
        Me.uxtxtListaCC.MargenPanelControles = -26
        Me.uxtxtListaCC.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtListaCC.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtListaCC.Multiline = True
        Me.uxtxtListaCC.Name = "uxtxtListaCC"
        Me.uxtxtListaCC.NombreCampo = "ListaCC"
        Me.uxtxtListaCC.NombreParametro = "@ListaCC"
        Me.uxtxtListaCC.Size = New System.Drawing.Size(487, 48)
        Me.uxtxtListaCC.TabIndex = 7
        Me.uxtxtListaCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtListaCC.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnAmpliarObservacionesListaDestinatarios
        '
        Me.uxbtnAmpliarObservacionesListaDestinatarios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarObservacionesListaDestinatarios.ControlAsociado = Me.uxtxtObservacionesListaDestinatarios
        Me.uxbtnAmpliarObservacionesListaDestinatarios.Location = New System.Drawing.Point(493, 327)
        Me.uxbtnAmpliarObservacionesListaDestinatarios.Name = "uxbtnAmpliarObservacionesListaDestinatarios"
        Me.uxbtnAmpliarObservacionesListaDestinatarios.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarObservacionesListaDestinatarios.TabIndex = 16
        Me.uxbtnAmpliarObservacionesListaDestinatarios.Texto = Nothing
        Me.uxbtnAmpliarObservacionesListaDestinatarios.Titulo = Nothing
        Me.uxbtnAmpliarObservacionesListaDestinatarios.UseVisualStyleBackColor = True
        '
        'uxtxtObservacionesListaDestinatarios
        '
        Me.uxtxtObservacionesListaDestinatarios.AcceptsReturn = True
        Me.uxtxtObservacionesListaDestinatarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesListaDestinatarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesListaDestinatarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservacionesListaDestinatarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservacionesListaDestinatarios.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtObservacionesListaDestinatarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservacionesListaDestinatarios.Formato = Nothing
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxtxtObservacionesListaDestinatarios, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxtxtObservacionesListaDestinatarios, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxtxtObservacionesListaDestinatarios.Label.AutoSize = True
        Me.uxtxtObservacionesListaDestinatarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesListaDestinatarios.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservacionesListaDestinatarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservacionesListaDestinatarios.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservacionesListaDestinatarios.Label.Size = New System.Drawing.Size(174, 13)
        Me.uxtxtObservacionesListaDestinatarios.Label.TabIndex = 0
        Me.uxtxtObservacionesListaDestinatarios.Label.Text = " Observaciones de los destinatarios"
        Me.uxtxtObservacionesListaDestinatarios.Location = New System.Drawing.Point(3, 325)
        Me.uxtxtObservacionesListaDestinatarios.MargenPanelControles = -26
        Me.uxtxtObservacionesListaDestinatarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservacionesListaDestinatarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservacionesListaDestinatarios.Multiline = True
        Me.uxtxtObservacionesListaDestinatarios.Name = "uxtxtObservacionesListaDestinatarios"
        Me.uxtxtObservacionesListaDestinatarios.NombreCampo = "ObservacionesListaDestinatarios"
        Me.uxtxtObservacionesListaDestinatarios.NombreParametro = "@ObservacionesListaDestinatarios"
        Me.uxtxtObservacionesListaDestinatarios.Size = New System.Drawing.Size(487, 48)
        Me.uxtxtObservacionesListaDestinatarios.TabIndex = 5
        Me.uxtxtObservacionesListaDestinatarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservacionesListaDestinatarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxtxtObservacionesListaDestinatarios.UtilizarCorrectorOrtografico = True
        '
        'uxbtnAmpliarListaDestinatarios
        '
        Me.uxbtnAmpliarListaDestinatarios.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarListaDestinatarios.ControlAsociado = Me.uxtxtListaDestinatarios
        Me.uxbtnAmpliarListaDestinatarios.Location = New System.Drawing.Point(493, 115)
        Me.uxbtnAmpliarListaDestinatarios.Name = "uxbtnAmpliarListaDestinatarios"
        Me.uxbtnAmpliarListaDestinatarios.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarListaDestinatarios.TabIndex = 15
        Me.uxbtnAmpliarListaDestinatarios.Texto = Nothing
        Me.uxbtnAmpliarListaDestinatarios.Titulo = Nothing
        Me.uxbtnAmpliarListaDestinatarios.UseVisualStyleBackColor = True
        '
        'uxtxtListaDestinatarios
        '
        Me.uxtxtListaDestinatarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtListaDestinatarios.AutoCubrir = False
        Me.uxtxtListaDestinatarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaDestinatarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtListaDestinatarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtListaDestinatarios.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtListaDestinatarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtListaDestinatarios.Formato = Nothing
        Me.uxtxtListaDestinatarios.Label.AutoSize = True
        Me.uxtxtListaDestinatarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtListaDestinatarios.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtListaDestinatarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtListaDestinatarios.Label.Name = "uxlblEtiqueta"
        Me.uxtxtListaDestinatarios.Label.Size = New System.Drawing.Size(68, 13)
        Me.uxtxtListaDestinatarios.Label.TabIndex = 0
        Me.uxtxtListaDestinatarios.Label.Text = "Destinatarios"
        Me.uxtxtListaDestinatarios.Location = New System.Drawing.Point(3, 113)
        Me.uxtxtListaDestinatarios.MargenPanelControles = -26
        Me.uxtxtListaDestinatarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtListaDestinatarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtListaDestinatarios.Multiline = True
        Me.uxtxtListaDestinatarios.Name = "uxtxtListaDestinatarios"
        Me.uxtxtListaDestinatarios.NombreCampo = "ListaDestinatarios"
        Me.uxtxtListaDestinatarios.NombreParametro = "@ListaDestinatarios"
        Me.uxtxtListaDestinatarios.Size = New System.Drawing.Size(487, 212)
        Me.uxtxtListaDestinatarios.TabIndex = 4
        Me.uxtxtListaDestinatarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtListaDestinatarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnAmpliarDescripcion
        '
        Me.uxbtnAmpliarDescripcion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarDescripcion.ControlAsociado = Me.uxtxtDescripcion
        Me.uxbtnAmpliarDescripcion.Location = New System.Drawing.Point(493, 67)
        Me.uxbtnAmpliarDescripcion.Name = "uxbtnAmpliarDescripcion"
        Me.uxbtnAmpliarDescripcion.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarDescripcion.TabIndex = 14
        Me.uxbtnAmpliarDescripcion.Texto = Nothing
        Me.uxbtnAmpliarDescripcion.Titulo = Nothing
        Me.uxbtnAmpliarDescripcion.UseVisualStyleBackColor = True
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.AcceptsReturn = True
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxErrorProviderSugerencias.SetIconAlignment(Me.uxtxtDescripcion, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxErrorProvider.SetIconAlignment(Me.uxtxtDescripcion, System.Windows.Forms.ErrorIconAlignment.BottomRight)
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(3, 65)
        Me.uxtxtDescripcion.MargenPanelControles = -26
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(487, 48)
        Me.uxtxtDescripcion.TabIndex = 2
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        Me.uxtxtDescripcion.UtilizarCorrectorOrtografico = True
        '
        'uxlblObservacionesListaDestinatarios
        '
        Me.uxlblObservacionesListaDestinatarios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblObservacionesListaDestinatarios.Location = New System.Drawing.Point(3, 325)
        Me.uxlblObservacionesListaDestinatarios.Name = "uxlblObservacionesListaDestinatarios"
        Me.uxlblObservacionesListaDestinatarios.Size = New System.Drawing.Size(85, 44)
        Me.uxlblObservacionesListaDestinatarios.TabIndex = 3
        Me.uxlblObservacionesListaDestinatarios.Text = "Observaciones de los destinatarios"
        '
        'uxcmbListaCCOEsSQL
        '
        Me.uxcmbListaCCOEsSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbListaCCOEsSQL.AutoCubrir = False
        Me.uxcmbListaCCOEsSQL.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbListaCCOEsSQL.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Manual"
        CustomTableRow1.Valor = CType(0, Short)
        CustomTableRow2.Nombre = "Automático"
        CustomTableRow2.Valor = CType(1, Short)
        Me.uxcmbListaCCOEsSQL.CustomTable.Add(CustomTableRow1)
        Me.uxcmbListaCCOEsSQL.CustomTable.Add(CustomTableRow2)
        Me.uxcmbListaCCOEsSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbListaCCOEsSQL.Enabled = False
        Me.uxcmbListaCCOEsSQL.Estilo = Recursos.LabelBase.EstiloControl.SoloLectura
        Me.uxcmbListaCCOEsSQL.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbListaCCOEsSQL.Label.AutoSize = True
        Me.uxcmbListaCCOEsSQL.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbListaCCOEsSQL.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbListaCCOEsSQL.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbListaCCOEsSQL.Label.Name = "uxlblEtiqueta"
        Me.uxcmbListaCCOEsSQL.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxcmbListaCCOEsSQL.Label.TabIndex = 0
        Me.uxcmbListaCCOEsSQL.Label.Text = "C. C. O."
        Me.uxcmbListaCCOEsSQL.Location = New System.Drawing.Point(3, 421)
        Me.uxcmbListaCCOEsSQL.MargenPanelControles = -35
        Me.uxcmbListaCCOEsSQL.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbListaCCOEsSQL.MiembroMostrar = ""
        Me.uxcmbListaCCOEsSQL.MiembroValor = ""
        Me.uxcmbListaCCOEsSQL.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbListaCCOEsSQL.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbListaCCOEsSQL.Name = "uxcmbListaCCOEsSQL"
        Me.uxcmbListaCCOEsSQL.NombreCampo = "ListaCCOEsSQL"
        Me.uxcmbListaCCOEsSQL.NombreParametro = "@ListaCCOEsSQL"
        Me.uxcmbListaCCOEsSQL.ProcSelect = ""
        Me.uxcmbListaCCOEsSQL.SeleccionarSiempre = True
        Me.uxcmbListaCCOEsSQL.Size = New System.Drawing.Size(81, 41)
        Me.uxcmbListaCCOEsSQL.TabIndex = 8
        Me.uxcmbListaCCOEsSQL.UsarCustomTable = True
        '
        'uxcmbListaCCEsSQL
        '
        Me.uxcmbListaCCEsSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbListaCCEsSQL.AutoCubrir = False
        Me.uxcmbListaCCEsSQL.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbListaCCEsSQL.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow3.Nombre = "Manual"
        CustomTableRow3.Valor = CType(0, Short)
        CustomTableRow4.Nombre = "Automático"
        CustomTableRow4.Valor = CType(1, Short)
        Me.uxcmbListaCCEsSQL.CustomTable.Add(CustomTableRow3)
        Me.uxcmbListaCCEsSQL.CustomTable.Add(CustomTableRow4)
        Me.uxcmbListaCCEsSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbListaCCEsSQL.Enabled = False
        Me.uxcmbListaCCEsSQL.Estilo = Recursos.LabelBase.EstiloControl.SoloLectura
        Me.uxcmbListaCCEsSQL.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbListaCCEsSQL.Label.AutoSize = True
        Me.uxcmbListaCCEsSQL.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbListaCCEsSQL.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbListaCCEsSQL.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbListaCCEsSQL.Label.Name = "uxlblEtiqueta"
        Me.uxcmbListaCCEsSQL.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxcmbListaCCEsSQL.Label.TabIndex = 0
        Me.uxcmbListaCCEsSQL.Label.Text = "C. C."
        Me.uxcmbListaCCEsSQL.Location = New System.Drawing.Point(3, 373)
        Me.uxcmbListaCCEsSQL.MargenPanelControles = -35
        Me.uxcmbListaCCEsSQL.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbListaCCEsSQL.MiembroMostrar = ""
        Me.uxcmbListaCCEsSQL.MiembroValor = ""
        Me.uxcmbListaCCEsSQL.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbListaCCEsSQL.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbListaCCEsSQL.Name = "uxcmbListaCCEsSQL"
        Me.uxcmbListaCCEsSQL.NombreCampo = "ListaCCEsSQL"
        Me.uxcmbListaCCEsSQL.NombreParametro = "@ListaCCEsSQL"
        Me.uxcmbListaCCEsSQL.ProcSelect = ""
        Me.uxcmbListaCCEsSQL.SeleccionarSiempre = True
        Me.uxcmbListaCCEsSQL.Size = New System.Drawing.Size(81, 41)
        Me.uxcmbListaCCEsSQL.TabIndex = 6
        Me.uxcmbListaCCEsSQL.UsarCustomTable = True
        '
        'uxcmbListaDestinatariosEsSQL
        '
        Me.uxcmbListaDestinatariosEsSQL.AutoCubrir = False
        Me.uxcmbListaDestinatariosEsSQL.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbListaDestinatariosEsSQL.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow5.Nombre = "Manual"
        CustomTableRow5.Valor = CType(0, Short)
        CustomTableRow6.Nombre = "Automático"
        CustomTableRow6.Valor = CType(1, Short)
        Me.uxcmbListaDestinatariosEsSQL.CustomTable.Add(CustomTableRow5)
        Me.uxcmbListaDestinatariosEsSQL.CustomTable.Add(CustomTableRow6)
        Me.uxcmbListaDestinatariosEsSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbListaDestinatariosEsSQL.Enabled = False
        Me.uxcmbListaDestinatariosEsSQL.Estilo = Recursos.LabelBase.EstiloControl.SoloLectura
        Me.uxcmbListaDestinatariosEsSQL.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbListaDestinatariosEsSQL.Label.AutoSize = True
        Me.uxcmbListaDestinatariosEsSQL.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbListaDestinatariosEsSQL.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbListaDestinatariosEsSQL.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbListaDestinatariosEsSQL.Label.Name = "uxlblEtiqueta"
        Me.uxcmbListaDestinatariosEsSQL.Label.Size = New System.Drawing.Size(68, 13)
        Me.uxcmbListaDestinatariosEsSQL.Label.TabIndex = 0
        Me.uxcmbListaDestinatariosEsSQL.Label.Text = "Destinatarios"
        Me.uxcmbListaDestinatariosEsSQL.Location = New System.Drawing.Point(3, 113)
        Me.uxcmbListaDestinatariosEsSQL.MargenPanelControles = -35
        Me.uxcmbListaDestinatariosEsSQL.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbListaDestinatariosEsSQL.MiembroMostrar = ""
        Me.uxcmbListaDestinatariosEsSQL.MiembroValor = ""
        Me.uxcmbListaDestinatariosEsSQL.MinimumSize = New System.Drawing.Size(0, 24)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
