<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadEjerciciosModiForm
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
        Me.components = New System.ComponentModel.Container()
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow7 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow8 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow9 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgrdTiposDiario = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdEjercicioTipoDiario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoDiario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoDiario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsignado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnNumeroAsientos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos = New Recursos.LabelCombo()
        Me.uxlblCuentasProximas = New System.Windows.Forms.Label()
        Me.uxcmbGenerarInformesProvisionales = New Recursos.LabelCombo()
        Me.uxlblModoVisualizacionLibroDiario = New Recursos.LabelCombo()
        Me.uxcmbGenerarAsientosAutomaticamente = New Recursos.LabelCombo()
        Me.uxcmbPlanGeneral = New Recursos.LabelCombo()
        Me.uxpckFechaFin = New Recursos.LabelDate()
        Me.uxpckFechaInicio = New Recursos.LabelDate()
        Me.uxnudNumeroDigitosPlanContable = New Recursos.LabelNumeric()
        Me.uxcmbCerrado = New Recursos.LabelCombo()
        Me.uxnudAño = New Recursos.LabelNumeric()
        Me.uxcmbSociedad = New LabelComboSociedad()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxcmbCrearAsientosRealesProvisionales = New Recursos.LabelCombo()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdTiposDiario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(567, 504)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(633, 504)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbCrearAsientosRealesProvisionales)
        Me.uxgbx.Controls.Add(Me.uxgrdTiposDiario)
        Me.uxgbx.Controls.Add(Me.uxcmbFechaPredeterminadaIntroduccionAsientos)
        Me.uxgbx.Controls.Add(Me.uxlblCuentasProximas)
        Me.uxgbx.Controls.Add(Me.uxcmbGenerarInformesProvisionales)
        Me.uxgbx.Controls.Add(Me.uxlblModoVisualizacionLibroDiario)
        Me.uxgbx.Controls.Add(Me.uxcmbGenerarAsientosAutomaticamente)
        Me.uxgbx.Controls.Add(Me.uxcmbPlanGeneral)
        Me.uxgbx.Controls.Add(Me.uxpckFechaFin)
        Me.uxgbx.Controls.Add(Me.uxpckFechaInicio)
        Me.uxgbx.Controls.Add(Me.uxnudNumeroDigitosPlanContable)
        Me.uxgbx.Controls.Add(Me.uxcmbCerrado)
        Me.uxgbx.Controls.Add(Me.uxnudAño)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(687, 492)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del ejercicio"
        '
        'uxgrdTiposDiario
        '
        Me.uxgrdTiposDiario.AllowUserToAddRows = False
        Me.uxgrdTiposDiario.AllowUserToDeleteRows = False
        Me.uxgrdTiposDiario.AllowUserToResizeRows = False
        Me.uxgrdTiposDiario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposDiario.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdTiposDiario.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdTiposDiario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTiposDiario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdEjercicioTipoDiario, Me.uxColumnIdTipoDiario, Me.uxColumnIdEjercicio, Me.uxColumnTipoDiario, Me.uxColumnAsignado, Me.uxColumnNumeroAsientos})
        Me.uxgrdTiposDiario.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdTiposDiario.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdTiposDiario.Location = New System.Drawing.Point(14, 310)
        Me.uxgrdTiposDiario.Name = "uxgrdTiposDiario"
        Me.uxgrdTiposDiario.Size = New System.Drawing.Size(647, 168)
        Me.uxgrdTiposDiario.TabIndex = 8
        '
        'uxColumnIdEjercicioTipoDiario
        '
        Me.uxColumnIdEjercicioTipoDiario.DataPropertyName = "IdEjercicioTipoDiario"
        Me.uxColumnIdEjercicioTipoDiario.HeaderText = "IdEjercicioTipoDiario"
        Me.uxColumnIdEjercicioTipoDiario.Name = "uxColumnIdEjercicioTipoDiario"
        Me.uxColumnIdEjercicioTipoDiario.ReadOnly = True
        Me.uxColumnIdEjercicioTipoDiario.Visible = False
        '
        'uxColumnIdTipoDiario
        '
        Me.uxColumnIdTipoDiario.DataPropertyName = "IdTipoDiario"
        Me.uxColumnIdTipoDiario.HeaderText = "IdTipoDiario"
        Me.uxColumnIdTipoDiario.Name = "uxColumnIdTipoDiario"
        Me.uxColumnIdTipoDiario.ReadOnly = True
        Me.uxColumnIdTipoDiario.Visible = False
        '
        'uxColumnIdEjercicio
        '
        Me.uxColumnIdEjercicio.DataPropertyName = "IdEjercicio"
        Me.uxColumnIdEjercicio.HeaderText = "IdEjercicio"
        Me.uxColumnIdEjercicio.Name = "uxColumnIdEjercicio"
        Me.uxColumnIdEjercicio.ReadOnly = True
        Me.uxColumnIdEjercicio.Visible = False
        '
        'uxColumnTipoDiario
        '
        Me.uxColumnTipoDiario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnTipoDiario.DataPropertyName = "TipoDiario"
        Me.uxColumnTipoDiario.HeaderText = "Tipo de diario"
        Me.uxColumnTipoDiario.Name = "uxColumnTipoDiario"
        Me.uxColumnTipoDiario.ReadOnly = True
        '
        'uxColumnAsignado
        '
        Me.uxColumnAsignado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAsignado.DataPropertyName = "Asignado"
        Me.uxColumnAsignado.FalseValue = "0"
        Me.uxColumnAsignado.HeaderText = "Asignado"
        Me.uxColumnAsignado.IndeterminateValue = "2"
        Me.uxColumnAsignado.Name = "uxColumnAsignado"
        Me.uxColumnAsignado.TrueValue = "1"
        '
        'uxColumnNumeroAsientos
        '
        Me.uxColumnNumeroAsientos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroAsientos.DataPropertyName = "NumeroAsientos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumeroAsientos.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnNumeroAsientos.HeaderText = "Nº Asientos"
        Me.uxColumnNumeroAsientos.Name = "uxColumnNumeroAsientos"
        Me.uxColumnNumeroAsientos.ReadOnly = True
        Me.uxColumnNumeroAsientos.Width = 200
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxcmbFechaPredeterminadaIntroduccionAsientos
        '
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow6.Nombre = "Actual"
        CustomTableRow6.Valor = 0
        CustomTableRow7.Nombre = "Último asiento"
        CustomTableRow7.Valor = 1
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.CustomTable.Add(CustomTableRow6)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.CustomTable.Add(CustomTableRow7)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.AutoSize = True
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.Size = New System.Drawing.Size(260, 13)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.TabIndex = 0
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Label.Text = "Fecha predeterminda para la introducción de asientos"
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Location = New System.Drawing.Point(14, 249)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.MargenPanelControles = 150
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.MiembroMostrar = ""
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.MiembroValor = ""
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Name = "uxcmbFechaPredeterminadaIntroduccionAsientos"
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.NombreCampo = "FechaPredeterminadaIntroduccionAsientos"
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.NombreParametro = "@FechaPredeterminadaIntroduccionAsientos"
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.ProcSelect = ""
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.SeleccionarSiempre = True
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.Size = New System.Drawing.Size(366, 24)
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.TabIndex = 11
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.UsarComboEscribe = True
        Me.uxcmbFechaPredeterminadaIntroduccionAsientos.UsarCustomTable = True
        '
        'uxlblCuentasProximas
        '
        Me.uxlblCuentasProximas.AutoSize = True
        Me.uxlblCuentasProximas.Location = New System.Drawing.Point(14, 289)
        Me.uxlblCuentasProximas.Name = "uxlblCuentasProximas"
        Me.uxlblCuentasProximas.Size = New System.Drawing.Size(76, 13)
        Me.uxlblCuentasProximas.TabIndex = 7
        Me.uxlblCuentasProximas.Text = "Tipos de diario"
        '
        'uxcmbGenerarInformesProvisionales
        '
        Me.uxcmbGenerarInformesProvisionales.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGenerarInformesProvisionales.CargarConSiNo = True
        Me.uxcmbGenerarInformesProvisionales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbGenerarInformesProvisionales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbGenerarInformesProvisionales.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbGenerarInformesProvisionales.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbGenerarInformesProvisionales.Label.AutoSize = True
        Me.uxcmbGenerarInformesProvisionales.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGenerarInformesProvisionales.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbGenerarInformesProvisionales.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbGenerarInformesProvisionales.Label.Name = "uxlblEtiqueta"
        Me.uxcmbGenerarInformesProvisionales.Label.Size = New System.Drawing.Size(151, 13)
        Me.uxcmbGenerarInformesProvisionales.Label.TabIndex = 0
        Me.uxcmbGenerarInformesProvisionales.Label.Text = "Generar informes provisionales"
        Me.uxcmbGenerarInformesProvisionales.Location = New System.Drawing.Point(392, 212)
        Me.uxcmbGenerarInformesProvisionales.MargenPanelControles = 60
        Me.uxcmbGenerarInformesProvisionales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbGenerarInformesProvisionales.MiembroMostrar = ""
        Me.uxcmbGenerarInformesProvisionales.MiembroValor = ""
        Me.uxcmbGenerarInformesProvisionales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbGenerarInformesProvisionales.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbGenerarInformesProvisionales.Name = "uxcmbGenerarInformesProvisionales"
        Me.uxcmbGenerarInformesProvisionales.NombreCampo = "GenerarInformesProvisionales"
        Me.uxcmbGenerarInformesProvisionales.NombreParametro = "@GenerarInformesProvisionales"
        Me.uxcmbGenerarInformesProvisionales.ProcSelect = ""
        Me.uxcmbGenerarInformesProvisionales.Size = New System.Drawing.Size(269, 24)
        Me.uxcmbGenerarInformesProvisionales.TabIndex = 10
        Me.uxcmbGenerarInformesProvisionales.UsarComboEscribe = True
        '
        'uxlblModoVisualizacionLibroDiario
        '
        Me.uxlblModoVisualizacionLibroDiario.BackColor = System.Drawing.Color.Transparent
        Me.uxlblModoVisualizacionLibroDiario.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow8.Nombre = "Sin modificación de asientos"
        CustomTableRow8.Valor = 0
        CustomTableRow9.Nombre = "Con modificación de asientos"
        CustomTableRow9.Valor = 1
        Me.uxlblModoVisualizacionLibroDiario.CustomTable.Add(CustomTableRow8)
        Me.uxlblModoVisualizacionLibroDiario.CustomTable.Add(CustomTableRow9)
        Me.uxlblModoVisualizacionLibroDiario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxlblModoVisualizacionLibroDiario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxlblModoVisualizacionLibroDiario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxlblModoVisualizacionLibroDiario.Label.AutoSize = True
        Me.uxlblModoVisualizacionLibroDiario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblModoVisualizacionLibroDiario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxlblModoVisualizacionLibroDiario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblModoVisualizacionLibroDiario.Label.Name = "uxlblEtiqueta"
        Me.uxlblModoVisualizacionLibroDiario.Label.Size = New System.Drawing.Size(183, 13)
        Me.uxlblModoVisualizacionLibroDiario.Label.TabIndex = 0
        Me.uxlblModoVisualizacionLibroDiario.Label.Text = "Modo de visualización del Libro diario"
        Me.uxlblModoVisualizacionLibroDiario.Location = New System.Drawing.Point(14, 212)
        Me.uxlblModoVisualizacionLibroDiario.MargenPanelControles = 75
        Me.uxlblModoVisualizacionLibroDiario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblModoVisualizacionLibroDiario.MiembroMostrar = ""
        Me.uxlblModoVisualizacionLibroDiario.MiembroValor = ""
        Me.uxlblModoVisualizacionLibroDiario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblModoVisualizacionLibroDiario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxlblModoVisualizacionLibroDiario.Name = "uxlblModoVisualizacionLibroDiario"
        Me.uxlblModoVisualizacionLibroDiario.NombreCampo = "ModoVisualizacionLibroDiario"
        Me.uxlblModoVisualizacionLibroDiario.NombreParametro = "@ModoVisualizacionLibroDiario"
        Me.uxlblModoVisualizacionLibroDiario.ProcSelect = ""
        Me.uxlblModoVisualizacionLibroDiario.SeleccionarSiempre = True
        Me.uxlblModoVisualizacionLibroDiario.Size = New System.Drawing.Size(366, 24)
        Me.uxlblModoVisualizacionLibroDiario.TabIndex = 9
        Me.uxlblModoVisualizacionLibroDiario.UsarComboEscribe = True
        Me.uxlblModoVisualizacionLibroDiario.UsarCustomTable = True
        '
        'uxcmbGenerarAsientosAutomaticamente
        '
        Me.uxcmbGenerarAsientosAutomaticamente.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGenerarAsientosAutomaticamente.CargarConSiNo = True
        Me.uxcmbGenerarAsientosAutomaticamente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbGenerarAsientosAutomaticamente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbGenerarAsientosAutomaticamente.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbGenerarAsientosAutomaticamente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbGenerarAsientosAutomaticamente.Label.AutoSize = True
        Me.uxcmbGenerarAsientosAutomaticamente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGenerarAsientosAutomaticamente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbGenerarAsientosAutomaticamente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbGenerarAsientosAutomaticamente.Label.Name = "uxlblEtiqueta"
        Me.uxcmbGenerarAsientosAutomaticamente.Label.Size = New System.Drawing.Size(171, 13)
        Me.uxcmbGenerarAsientosAutomaticamente.Label.TabIndex = 0
        Me.uxcmbGenerarAsientosAutomaticamente.Label.Text = "Generar asientos automáticamente"
        Me.uxcmbGenerarAsientosAutomaticamente.Location = New System.Drawing.Point(392, 175)
        Me.uxcmbGenerarAsientosAutomaticamente.MargenPanelControles = 60
        Me.uxcmbGenerarAsientosAutomaticamente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbGenerarAsientosAutomaticamente.MiembroMostrar = ""
        Me.uxcmbGenerarAsientosAutomaticamente.MiembroValor = ""
        Me.uxcmbGenerarAsientosAutomaticamente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbGenerarAsientosAutomaticamente.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbGenerarAsientosAutomaticamente.Name = "uxcmbGenerarAsientosAutomaticamente"
        Me.uxcmbGenerarAsientosAutomaticamente.NombreCampo = "GenerarAsientosAutomaticamente"
        Me.uxcmbGenerarAsientosAutomaticamente.NombreParametro = "@GenerarAsientosAutomaticamente"
        Me.uxcmbGenerarAsientosAutomaticamente.ProcSelect = ""
        Me.uxcmbGenerarAsientosAutomaticamente.Size = New System.Drawing.Size(269, 24)
        Me.uxcmbGenerarAsientosAutomaticamente.TabIndex = 8
        Me.uxcmbGenerarAsientosAutomaticamente.UsarComboEscribe = True
        '
        'uxcmbPlanGeneral
        '
        Me.uxcmbPlanGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPlanGeneral.AutoCargarDatos = True
        Me.uxcmbPlanGeneral.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPlanGeneral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPlanGeneral.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPlanGeneral.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPlanGeneral.Label.AutoSize = True
        Me.uxcmbPlanGeneral.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneral.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPlanGeneral.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPlanGeneral.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPlanGeneral.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxcmbPlanGeneral.Label.TabIndex = 0
        Me.uxcmbPlanGeneral.Label.Text = "Plan general"
        Me.uxcmbPlanGeneral.Location = New System.Drawing.Point(14, 101)
        Me.uxcmbPlanGeneral.MargenPanelControles = -40
        Me.uxcmbPlanGeneral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPlanGeneral.MiembroMostrar = "Nombre"
        Me.uxcmbPlanGeneral.MiembroValor = "IdPlanGeneral"
        Me.uxcmbPlanGeneral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPlanGeneral.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbPlanGeneral.Name = "uxcmbPlanGeneral"
        Me.uxcmbPlanGeneral.NombreCampo = "IdPlanGeneral"
        Me.uxcmbPlanGeneral.NombreParametro = "@IdPlanGeneral"
        Me.uxcmbPlanGeneral.ProcSelect = "up_cb_PlanesGenerales_Select"
        Me.uxcmbPlanGeneral.Size = New System.Drawing.Size(649, 24)
        Me.uxcmbPlanGeneral.TabIndex = 2
        '
        'uxpckFechaFin
        '
        Me.uxpckFechaFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Dia
        Me.uxpckFechaFin.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFin.Label.AutoSize = True
        Me.uxpckFechaFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFin.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxpckFechaFin.Label.TabIndex = 0
        Me.uxpckFechaFin.Label.Text = "Fecha fin"
        Me.uxpckFechaFin.Location = New System.Drawing.Point(213, 175)
        Me.uxpckFechaFin.MargenPanelControles = -55
        Me.uxpckFechaFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFin.Name = "uxpckFechaFin"
        Me.uxpckFechaFin.NombreCampo = "FechaFin"
        Me.uxpckFechaFin.NombreParametro = "@FechaFin"
        Me.uxpckFechaFin.ShowCheckBox = False
        Me.uxpckFechaFin.Size = New System.Drawing.Size(167, 24)
        Me.uxpckFechaFin.TabIndex = 7
        '
        'uxpckFechaInicio
        '
        Me.uxpckFechaInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Dia
        Me.uxpckFechaInicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicio.Label.AutoSize = True
        Me.uxpckFechaInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicio.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxpckFechaInicio.Label.TabIndex = 0
        Me.uxpckFechaInicio.Label.Text = "Fecha inicio"
        Me.uxpckFechaInicio.Location = New System.Drawing.Point(14, 175)
        Me.uxpckFechaInicio.MargenPanelControles = -40
        Me.uxpckFechaInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicio.Name = "uxpckFechaInicio"
        Me.uxpckFechaInicio.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicio.NombreParametro = "@FechaInicio"
        Me.uxpckFechaInicio.ShowCheckBox = False
        Me.uxpckFechaInicio.Size = New System.Drawing.Size(182, 24)
        Me.uxpckFechaInicio.TabIndex = 6
        '
        'uxnudNumeroDigitosPlanContable
        '
        Me.uxnudNumeroDigitosPlanContable.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroDigitosPlanContable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroDigitosPlanContable.DecimalPlaces = 0
        Me.uxnudNumeroDigitosPlanContable.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudNumeroDigitosPlanContable.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudNumeroDigitosPlanContable.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroDigitosPlanContable.Label.AutoSize = True
        Me.uxnudNumeroDigitosPlanContable.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroDigitosPlanContable.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudNumeroDigitosPlanContable.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroDigitosPlanContable.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroDigitosPlanContable.Label.Size = New System.Drawing.Size(153, 13)
        Me.uxnudNumeroDigitosPlanContable.Label.TabIndex = 0
        Me.uxnudNumeroDigitosPlanContable.Label.Text = "Nº de dígitos del plan contable"
        Me.uxnudNumeroDigitosPlanContable.Location = New System.Drawing.Point(392, 138)
        Me.uxnudNumeroDigitosPlanContable.MargenPanelControles = 60
        Me.uxnudNumeroDigitosPlanContable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroDigitosPlanContable.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.uxnudNumeroDigitosPlanContable.Minimum = New Decimal(New Integer() {1661992959, 1808227885, 5, -2147483648})
        Me.uxnudNumeroDigitosPlanContable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroDigitosPlanContable.Name = "uxnudNumeroDigitosPlanContable"
        Me.uxnudNumeroDigitosPlanContable.NombreCampo = "NumeroDigitosPlanContable"
        Me.uxnudNumeroDigitosPlanContable.NombreParametro = "@NumeroDigitosPlanContable"
        Me.uxnudNumeroDigitosPlanContable.RealizarSeguimientoDeCambios = False
        Me.uxnudNumeroDigitosPlanContable.SeleccionarTodoEnFoco = True
        Me.uxnudNumeroDigitosPlanContable.Size = New System.Drawing.Size(269, 24)
        Me.uxnudNumeroDigitosPlanContable.TabIndex = 5
        Me.uxnudNumeroDigitosPlanContable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroDigitosPlanContable.ThousandsSeparator = False
        Me.uxnudNumeroDigitosPlanContable.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbCerrado
        '
        Me.uxcmbCerrado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCerrado.CargarConSiNo = True
        Me.uxcmbCerrado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCerrado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCerrado.Enabled = False
        Me.uxcmbCerrado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbCerrado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbCerrado.Label.AutoSize = True
        Me.uxcmbCerrado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCerrado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbCerrado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCerrado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCerrado.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxcmbCerrado.Label.TabIndex = 0
        Me.uxcmbCerrado.Label.Text = "Cerrado"
        Me.uxcmbCerrado.Location = New System.Drawing.Point(213, 138)
        Me.uxcmbCerrado.MargenPanelControles = -55
        Me.uxcmbCerrado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCerrado.MiembroMostrar = ""
        Me.uxcmbCerrado.MiembroValor = ""
        Me.uxcmbCerrado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCerrado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbCerrado.Name = "uxcmbCerrado"
        Me.uxcmbCerrado.NombreCampo = "Cerrado"
        Me.uxcmbCerrado.NombreParametro = "@Cerrado"
        Me.uxcmbCerrado.ProcSelect = ""
        Me.uxcmbCerrado.Size = New System.Drawing.Size(167, 24)
        Me.uxcmbCerrado.TabIndex = 4
        Me.uxcmbCerrado.UsarComboEscribe = True
        '
        'uxnudAño
        '
        Me.uxnudAño.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudAño.DecimalPlaces = 0
        Me.uxnudAño.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudAño.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudAño.Label.AutoSize = True
        Me.uxnudAño.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudAño.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudAño.Label.Name = "uxlblEtiqueta"
        Me.uxnudAño.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudAño.Label.TabIndex = 0
        Me.uxnudAño.Label.Text = "Año"
        Me.uxnudAño.Location = New System.Drawing.Point(14, 138)
        Me.uxnudAño.MargenPanelControles = -40
        Me.uxnudAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudAño.Maximum = New Decimal(New Integer() {2300, 0, 0, 0})
        Me.uxnudAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxnudAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudAño.Name = "uxnudAño"
        Me.uxnudAño.NombreCampo = "Año"
        Me.uxnudAño.NombreParametro = "@Año"
        Me.uxnudAño.Size = New System.Drawing.Size(182, 24)
        Me.uxnudAño.TabIndex = 3
        Me.uxnudAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudAño.ThousandsSeparator = False
        Me.uxnudAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(14, 27)
        Me.uxcmbSociedad.MargenPanelControles = -40
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(649, 24)
        Me.uxcmbSociedad.TabIndex = 0
        Me.uxcmbSociedad.UsarComboEscribe = True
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(14, 64)
        Me.uxtxtNombre.MargenPanelControles = -40
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(649, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otros
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxcmbCrearAsientosRealesProvisionales
        '
        Me.uxcmbCrearAsientosRealesProvisionales.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCrearAsientosRealesProvisionales.CargarConSiNo = True
        Me.uxcmbCrearAsientosRealesProvisionales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCrearAsientosRealesProvisionales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCrearAsientosRealesProvisionales.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbCrearAsientosRealesProvisionales.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbCrearAsientosRealesProvisionales.Label.AutoSize = True
        Me.uxcmbCrearAsientosRealesProvisionales.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCrearAsientosRealesProvisionales.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbCrearAsientosRealesProvisionales.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCrearAsientosRealesProvisionales.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCrearAsientosRealesProvisionales.Label.Size = New System.Drawing.Size(138, 13)
        Me.uxcmbCrearAsientosRealesProvisionales.Label.TabIndex = 0
        Me.uxcmbCrearAsientosRealesProvisionales.Label.Text = "Crear asientos provisionales"
        Me.uxcmbCrearAsientosRealesProvisionales.Location = New System.Drawing.Point(392, 249)
        Me.uxcmbCrearAsientosRealesProvisionales.MargenPanelControles = 60
        Me.uxcmbCrearAsientosRealesProvisionales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCrearAsientosRealesProvisionales.MiembroMostrar = ""
        Me.uxcmbCrearAsientosRealesProvisionales.MiembroValor = ""
        Me.uxcmbCrearAsientosRealesProvisionales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCrearAsientosRealesProvisionales.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbCrearAsientosRealesProvisionales.Name = "uxcmbCrearAsientosRealesProvisionales"
        Me.uxcmbCrearAsientosRealesProvisionales.NombreCampo = "CrearAsientosProvisionales"
        Me.uxcmbCrearAsientosRealesProvisionales.NombreParametro = "@CrearAsientosProvisionales"
        Me.uxcmbCrearAsientosRealesProvisionales.ProcSelect = ""
        Me.uxcmbCrearAsientosRealesProvisionales.Size = New System.Drawing.Size(269, 24)
        Me.uxcmbCrearAsientosRealesProvisionales.TabIndex = 12
        Me.uxcmbCrearAsientosRealesProvisionales.UsarComboEscribe = True
        '
        'ContabilidadEjerciciosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(698, 562)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadEjerciciosModiForm"
        Me.NombreId = "@IdEjercicio"
        Me.NombreIdRegistro = "IdEjercicio"
        Me.ProcDelete = "up_cb_Ejercicios_Delete"
        Me.ProcInsert = "up_cb_Ejercicios_Insert"
        Me.ProcSelect = "up_cb_Ejercicios_Select"
        Me.ProcUpdate = "up_cb_Ejercicios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "OrdenFabricacion16"
        Me.Text = "Añadir / modificar ejercicio"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxgrdTiposDiario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxcmbSociedad As LabelComboSociedad
    Friend WithEvents uxnudAño As Recursos.LabelNumeric
    Friend WithEvents uxcmbCerrado As Recursos.LabelCombo
    Friend WithEvents uxnudNumeroDigitosPlanContable As Recursos.LabelNumeric
    Friend WithEvents uxpckFechaFin As Recursos.LabelDate
    Friend WithEvents uxpckFechaInicio As Recursos.LabelDate
    Friend WithEvents uxcmbPlanGeneral As Recursos.LabelCombo
    Friend WithEvents uxcmbGenerarAsientosAutomaticamente As Recursos.LabelCombo
    Friend WithEvents uxlblModoVisualizacionLibroDiario As Recursos.LabelCombo
    Friend WithEvents uxcmbGenerarInformesProvisionales As Recursos.LabelCombo
    Friend WithEvents uxcmbFechaPredeterminadaIntroduccionAsientos As Recursos.LabelCombo
    Friend WithEvents uxgrdTiposDiario As System.Windows.Forms.DataGridView
    Friend WithEvents uxlblCuentasProximas As System.Windows.Forms.Label
    Friend WithEvents uxColumnIdEjercicioTipoDiario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoDiario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoDiario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsignado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnNumeroAsientos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbCrearAsientosRealesProvisionales As Recursos.LabelCombo
End Class
