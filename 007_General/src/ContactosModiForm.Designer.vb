Imports Recursos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactosModiForm
    Inherits Recursos.Comun.ControlUX.IntecoFormModi20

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
        Dim uxcmbTipoRecontacto_Item1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim uxcmbTipoRecontacto_Item2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim uxcmbTipoRecontacto_Item3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim uxcmbTipoRecontacto_Item4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim uxcmbTipoRecontacto_Item5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim uxcmbTipoRecontacto_Item6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim uxcmbTipoRecontacto_Item7 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxGroupBox = New System.Windows.Forms.GroupBox()
        Me.uxPanelLlamadas = New Recursos.PanelLlamadas()
        Me.uxlblDuracion = New System.Windows.Forms.Label()
        Me.uxlblEstadoContacto = New System.Windows.Forms.Label()
        Me.uxPanel_1 = New System.Windows.Forms.Panel()
        Me.uxoptRealizado = New System.Windows.Forms.RadioButton()
        Me.uxoptPlanificado = New System.Windows.Forms.RadioButton()
        Me.uxpckFechaInicio = New Recursos.LabelDate()
        Me.uxpckHoraInicio = New Recursos.LabelDate()
        Me.uxPanel_2 = New System.Windows.Forms.Panel()
        Me.uxoptManual = New System.Windows.Forms.RadioButton()
        Me.uxoptContador = New System.Windows.Forms.RadioButton()
        Me.uxpckFechaFin = New Recursos.LabelDate()
        Me.uxpckHoraFin = New Recursos.LabelDate()
        Me.uxcmbRecibidoEmitido = New Recursos.LabelCombo()
        Me.uxcmbTipoPropietario_Realizador = New Recursos.LabelCombo()
        Me.uxfndPropietario_Realizador = New Recursos.LabelBuscar()
        Me.uxcmbTipoPropietario_Asociado = New Recursos.LabelCombo()
        Me.uxfndPropietario_Asociado = New Recursos.LabelBuscar()
        Me.uxtxtObservaciones = New Recursos.LabelText()
        Me.uxgbxCamposEspecificos = New System.Windows.Forms.GroupBox()
        Me.uxSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.uxTableLayoutPanel_Contacto = New System.Windows.Forms.TableLayoutPanel()
        Me.uxTableLayoutPanel_TipoContacto = New System.Windows.Forms.TableLayoutPanel()
        Me.uxfndPersonaContacto = New Recursos.LabelBuscar()
        Me.uxtxtPersonaContacto = New Recursos.LabelText()
        Me.uxcmbClasificado = New Recursos.LabelCombo()
        Me.uxcmbTipoContacto = New Recursos.LabelCombo()
        Me.uxfndTipificacionContacto = New Recursos.LabelTreeView()
        Me.uxcmbRecontacto = New Recursos.LabelCombo()
        Me.uxcmbTipoRecontacto = New Recursos.LabelCombo()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBox.SuspendLayout()
        Me.uxPanel_1.SuspendLayout()
        Me.uxPanel_2.SuspendLayout()
        Me.uxgbxCamposEspecificos.SuspendLayout()
        Me.uxSplitContainer.Panel1.SuspendLayout()
        Me.uxSplitContainer.Panel2.SuspendLayout()
        Me.uxSplitContainer.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(878, 669)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(944, 669)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxPanelLlamadas)
        Me.uxGroupBox.Controls.Add(Me.uxlblDuracion)
        Me.uxGroupBox.Controls.Add(Me.uxlblEstadoContacto)
        Me.uxGroupBox.Controls.Add(Me.uxPanel_1)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaInicio)
        Me.uxGroupBox.Controls.Add(Me.uxpckHoraInicio)
        Me.uxGroupBox.Controls.Add(Me.uxPanel_2)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaFin)
        Me.uxGroupBox.Controls.Add(Me.uxpckHoraFin)
        Me.uxGroupBox.Controls.Add(Me.uxcmbRecibidoEmitido)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoPropietario_Realizador)
        Me.uxGroupBox.Controls.Add(Me.uxfndPropietario_Realizador)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoPropietario_Asociado)
        Me.uxGroupBox.Controls.Add(Me.uxfndPropietario_Asociado)
        Me.uxGroupBox.Controls.Add(Me.uxtxtObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxgbxCamposEspecificos)
        Me.uxGroupBox.Controls.Add(Me.uxfndPersonaContacto)
        Me.uxGroupBox.Controls.Add(Me.uxtxtPersonaContacto)
        Me.uxGroupBox.Controls.Add(Me.uxcmbClasificado)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoContacto)
        Me.uxGroupBox.Controls.Add(Me.uxfndTipificacionContacto)
        Me.uxGroupBox.Controls.Add(Me.uxcmbRecontacto)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoRecontacto)
        Me.uxGroupBox.Location = New System.Drawing.Point(5, 1)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(1006, 704)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del contacto"
        '
        'uxPanelLlamadas
        '
        Me.uxPanelLlamadas.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelLlamadas.ColumnaMostrar = Nothing
        Me.uxPanelLlamadas.ColumnaTelefono = Nothing
        Me.uxPanelLlamadas.ColumnaValor = Nothing
        Me.uxPanelLlamadas.DataTable = Nothing
        Me.uxPanelLlamadas.Location = New System.Drawing.Point(723, 633)
        Me.uxPanelLlamadas.MaximumSize = New System.Drawing.Size(500, 65)
        Me.uxPanelLlamadas.MinimumSize = New System.Drawing.Size(220, 65)
        Me.uxPanelLlamadas.Name = "uxPanelLlamadas"
        Me.uxPanelLlamadas.Procedimiento = Nothing
        Me.uxPanelLlamadas.Size = New System.Drawing.Size(262, 65)
        Me.uxPanelLlamadas.TabIndex = 22
        '
        'uxlblDuracion
        '
        Me.uxlblDuracion.AutoSize = True
        Me.uxlblDuracion.ForeColor = System.Drawing.Color.Blue
        Me.uxlblDuracion.Location = New System.Drawing.Point(530, 9)
        Me.uxlblDuracion.Name = "uxlblDuracion"
        Me.uxlblDuracion.Size = New System.Drawing.Size(53, 13)
        Me.uxlblDuracion.TabIndex = 21
        Me.uxlblDuracion.Text = "Duración:"
        Me.uxlblDuracion.Visible = False
        '
        'uxlblEstadoContacto
        '
        Me.uxlblEstadoContacto.AutoSize = True
        Me.uxlblEstadoContacto.Location = New System.Drawing.Point(12, 22)
        Me.uxlblEstadoContacto.Name = "uxlblEstadoContacto"
        Me.uxlblEstadoContacto.Size = New System.Drawing.Size(85, 13)
        Me.uxlblEstadoContacto.TabIndex = 0
        Me.uxlblEstadoContacto.Text = "Estado contacto"
        '
        'uxPanel_1
        '
        Me.uxPanel_1.Controls.Add(Me.uxoptRealizado)
        Me.uxPanel_1.Controls.Add(Me.uxoptPlanificado)
        Me.uxPanel_1.Location = New System.Drawing.Point(103, 11)
        Me.uxPanel_1.Name = "uxPanel_1"
        Me.uxPanel_1.Size = New System.Drawing.Size(74, 33)
        Me.uxPanel_1.TabIndex = 1
        '
        'uxoptRealizado
        '
        Me.uxoptRealizado.AutoSize = True
        Me.uxoptRealizado.Checked = True
        Me.uxoptRealizado.Location = New System.Drawing.Point(0, 0)
        Me.uxoptRealizado.Name = "uxoptRealizado"
        Me.uxoptRealizado.Size = New System.Drawing.Size(71, 17)
        Me.uxoptRealizado.TabIndex = 0
        Me.uxoptRealizado.TabStop = True
        Me.uxoptRealizado.Text = "Realizado"
        Me.uxoptRealizado.UseVisualStyleBackColor = True
        '
        'uxoptPlanificado
        '
        Me.uxoptPlanificado.AutoSize = True
        Me.uxoptPlanificado.Location = New System.Drawing.Point(0, 16)
        Me.uxoptPlanificado.Name = "uxoptPlanificado"
        Me.uxoptPlanificado.Size = New System.Drawing.Size(76, 17)
        Me.uxoptPlanificado.TabIndex = 1
        Me.uxoptPlanificado.Text = "Planificado"
        Me.uxoptPlanificado.UseVisualStyleBackColor = True
        '
        'uxpckFechaInicio
        '
        Me.uxpckFechaInicio.AutoGuardar = False
        Me.uxpckFechaInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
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
        Me.uxpckFechaInicio.Location = New System.Drawing.Point(182, 19)
        Me.uxpckFechaInicio.MargenPanelControles = -30
        Me.uxpckFechaInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicio.Name = "uxpckFechaInicio"
        Me.uxpckFechaInicio.NombreCampo = "Fecha"
        Me.uxpckFechaInicio.NombreParametro = "@Fecha"
        Me.uxpckFechaInicio.ShowCheckBox = False
        Me.uxpckFechaInicio.Size = New System.Drawing.Size(159, 24)
        Me.uxpckFechaInicio.TabIndex = 2
        '
        'uxpckHoraInicio
        '
        Me.uxpckHoraInicio.AutoGuardar = False
        Me.uxpckHoraInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHoraInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckHoraInicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckHoraInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckHoraInicio.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.uxpckHoraInicio.Label.AutoSize = True
        Me.uxpckHoraInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraInicio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckHoraInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHoraInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckHoraInicio.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxpckHoraInicio.Label.TabIndex = 0
        Me.uxpckHoraInicio.Label.Text = "Hora"
        Me.uxpckHoraInicio.Location = New System.Drawing.Point(349, 19)
        Me.uxpckHoraInicio.MargenPanelControles = -80
        Me.uxpckHoraInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHoraInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHoraInicio.Name = "uxpckHoraInicio"
        Me.uxpckHoraInicio.NombreCampo = "Fecha"
        Me.uxpckHoraInicio.NombreParametro = "@Fecha"
        Me.uxpckHoraInicio.ShowCheckBox = False
        Me.uxpckHoraInicio.Size = New System.Drawing.Size(100, 24)
        Me.uxpckHoraInicio.TabIndex = 3
        '
        'uxPanel_2
        '
        Me.uxPanel_2.Controls.Add(Me.uxoptManual)
        Me.uxPanel_2.Controls.Add(Me.uxoptContador)
        Me.uxPanel_2.Location = New System.Drawing.Point(459, 11)
        Me.uxPanel_2.Name = "uxPanel_2"
        Me.uxPanel_2.Size = New System.Drawing.Size(67, 33)
        Me.uxPanel_2.TabIndex = 4
        '
        'uxoptManual
        '
        Me.uxoptManual.AutoSize = True
        Me.uxoptManual.Checked = True
        Me.uxoptManual.Location = New System.Drawing.Point(0, 0)
        Me.uxoptManual.Name = "uxoptManual"
        Me.uxoptManual.Size = New System.Drawing.Size(59, 17)
        Me.uxoptManual.TabIndex = 0
        Me.uxoptManual.TabStop = True
        Me.uxoptManual.Text = "Manual"
        Me.uxoptManual.UseVisualStyleBackColor = True
        '
        'uxoptContador
        '
        Me.uxoptContador.AutoSize = True
        Me.uxoptContador.Location = New System.Drawing.Point(0, 16)
        Me.uxoptContador.Name = "uxoptContador"
        Me.uxoptContador.Size = New System.Drawing.Size(70, 17)
        Me.uxoptContador.TabIndex = 1
        Me.uxoptContador.Text = "Contador"
        Me.uxoptContador.UseVisualStyleBackColor = True
        '
        'uxpckFechaFin
        '
        Me.uxpckFechaFin.AutoGuardar = False
        Me.uxpckFechaFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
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
        Me.uxpckFechaFin.Location = New System.Drawing.Point(529, 19)
        Me.uxpckFechaFin.MargenPanelControles = -55
        Me.uxpckFechaFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFin.Name = "uxpckFechaFin"
        Me.uxpckFechaFin.NombreCampo = "FechaFin"
        Me.uxpckFechaFin.NombreParametro = "@FechaFin"
        Me.uxpckFechaFin.ShowCheckBox = False
        Me.uxpckFechaFin.Size = New System.Drawing.Size(134, 24)
        Me.uxpckFechaFin.TabIndex = 5
        '
        'uxpckHoraFin
        '
        Me.uxpckHoraFin.AutoGuardar = False
        Me.uxpckHoraFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHoraFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckHoraFin.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckHoraFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckHoraFin.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.uxpckHoraFin.Label.AutoSize = True
        Me.uxpckHoraFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraFin.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckHoraFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHoraFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckHoraFin.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxpckHoraFin.Label.TabIndex = 0
        Me.uxpckHoraFin.Label.Text = "Hora"
        Me.uxpckHoraFin.Location = New System.Drawing.Point(672, 19)
        Me.uxpckHoraFin.MargenPanelControles = -80
        Me.uxpckHoraFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHoraFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHoraFin.Name = "uxpckHoraFin"
        Me.uxpckHoraFin.NombreCampo = "FechaFin"
        Me.uxpckHoraFin.NombreParametro = "@FechaFin"
        Me.uxpckHoraFin.ShowCheckBox = False
        Me.uxpckHoraFin.Size = New System.Drawing.Size(99, 24)
        Me.uxpckHoraFin.TabIndex = 6
        '
        'uxcmbRecibidoEmitido
        '
        Me.uxcmbRecibidoEmitido.AnadirElementoSinAsignar = True
        Me.uxcmbRecibidoEmitido.AutoCargarDatos = True
        Me.uxcmbRecibidoEmitido.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRecibidoEmitido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbRecibidoEmitido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbRecibidoEmitido.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbRecibidoEmitido.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbRecibidoEmitido.FormularioLink = Nothing
        Me.uxcmbRecibidoEmitido.Label.AutoSize = True
        Me.uxcmbRecibidoEmitido.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRecibidoEmitido.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbRecibidoEmitido.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbRecibidoEmitido.Label.Name = "uxlblEtiqueta"
        Me.uxcmbRecibidoEmitido.Label.Size = New System.Drawing.Size(88, 13)
        Me.uxcmbRecibidoEmitido.Label.TabIndex = 0
        Me.uxcmbRecibidoEmitido.Label.Text = "Recibido/Emitido"
        Me.uxcmbRecibidoEmitido.Location = New System.Drawing.Point(787, 19)
        Me.uxcmbRecibidoEmitido.MargenPanelControles = -20
        Me.uxcmbRecibidoEmitido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbRecibidoEmitido.MiembroMostrar = "Nombre"
        Me.uxcmbRecibidoEmitido.MiembroValor = "IdTipo"
        Me.uxcmbRecibidoEmitido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbRecibidoEmitido.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxcmbRecibidoEmitido.Name = "uxcmbRecibidoEmitido"
        Me.uxcmbRecibidoEmitido.NombreCampo = "IdTipoEstado"
        Me.uxcmbRecibidoEmitido.NombreParametro = "@IdTipoEstado"
        Me.uxcmbRecibidoEmitido.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "16"))
        Me.uxcmbRecibidoEmitido.ProcSelect = "up_Tipos_Select"
        Me.uxcmbRecibidoEmitido.Size = New System.Drawing.Size(198, 24)
        Me.uxcmbRecibidoEmitido.TabIndex = 7
        Me.uxcmbRecibidoEmitido.UsarComboEscribe = True
        '
        'uxcmbTipoPropietario_Realizador
        '
        Me.uxcmbTipoPropietario_Realizador.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Realizador.AutoGuardar = False
        Me.uxcmbTipoPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Realizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario_Realizador.FormularioLink = Nothing
        Me.uxcmbTipoPropietario_Realizador.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Realizador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Realizador.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario_Realizador.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Realizador.Label.Text = "Realizado por"
        Me.uxcmbTipoPropietario_Realizador.Location = New System.Drawing.Point(12, 44)
        Me.uxcmbTipoPropietario_Realizador.MargenPanelControles = -20
        Me.uxcmbTipoPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Realizador.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Realizador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxcmbTipoPropietario_Realizador.Name = "uxcmbTipoPropietario_Realizador"
        Me.uxcmbTipoPropietario_Realizador.NombreCampo = "IdTipoPropietarioRealizador"
        Me.uxcmbTipoPropietario_Realizador.NombreParametro = "@IdTipoPropietarioRealizador"
        Me.uxcmbTipoPropietario_Realizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoPropietario_Realizador.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Realizador.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Realizador.Size = New System.Drawing.Size(236, 24)
        Me.uxcmbTipoPropietario_Realizador.TabIndex = 8
        Me.uxcmbTipoPropietario_Realizador.UsarComboEscribe = True
        '
        'uxfndPropietario_Realizador
        '
        Me.uxfndPropietario_Realizador.AnchoListBox = 0
        Me.uxfndPropietario_Realizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario_Realizador.AutoGuardar = False
        Me.uxfndPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Buscador = True
        Me.uxfndPropietario_Realizador.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Reset
        Me.uxfndPropietario_Realizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Realizador.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPropietario_Realizador.ControlEnlazado = Nothing
        Me.uxfndPropietario_Realizador.DataTable = Nothing
        Me.uxfndPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPropietario_Realizador.Habilitado = True
        Me.uxfndPropietario_Realizador.IgnorarAcentos = False
        Me.uxfndPropietario_Realizador.Label.AutoSize = True
        Me.uxfndPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Realizador.Label.Name = "uxlblFiltro"
        Me.uxfndPropietario_Realizador.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxfndPropietario_Realizador.Label.TabIndex = 0
        Me.uxfndPropietario_Realizador.Label.Text = "Realizador"
        Me.uxfndPropietario_Realizador.Location = New System.Drawing.Point(252, 44)
        Me.uxfndPropietario_Realizador.MargenPanelControles = -20
        Me.uxfndPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Realizador.MiembroFiltrar = Nothing
        Me.uxfndPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxfndPropietario_Realizador.MiembroValor = "IdCliente"
        Me.uxfndPropietario_Realizador.MiembroValorSecundario = Nothing
        Me.uxfndPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Realizador.Name = "uxfndPropietario_Realizador"
        Me.uxfndPropietario_Realizador.NombreCampo = "IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreCampoMostrar = "NombrePropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreParametro = "@IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPropietario_Realizador.ProcSelect = "up_FX_Select_Listado"
        Me.uxfndPropietario_Realizador.Size = New System.Drawing.Size(733, 24)
        Me.uxfndPropietario_Realizador.TabIndex = 9
        Me.uxfndPropietario_Realizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxcmbTipoPropietario_Asociado
        '
        Me.uxcmbTipoPropietario_Asociado.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Asociado.AutoGuardar = False
        Me.uxcmbTipoPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Asociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Asociado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Asociado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario_Asociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario_Asociado.FormularioLink = Nothing
        Me.uxcmbTipoPropietario_Asociado.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Asociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Asociado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Asociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Asociado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Asociado.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbTipoPropietario_Asociado.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Asociado.Label.Text = "Asociado a"
        Me.uxcmbTipoPropietario_Asociado.Location = New System.Drawing.Point(12, 68)
        Me.uxcmbTipoPropietario_Asociado.MargenPanelControles = -20
        Me.uxcmbTipoPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Asociado.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Asociado.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Asociado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxcmbTipoPropietario_Asociado.Name = "uxcmbTipoPropietario_Asociado"
        Me.uxcmbTipoPropietario_Asociado.NombreCampo = "IdTipoPropietarioAsociado"
        Me.uxcmbTipoPropietario_Asociado.NombreParametro = "@IdTipoPropietarioAsociado"
        Me.uxcmbTipoPropietario_Asociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTipoPropietario_Asociado.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Asociado.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Asociado.Size = New System.Drawing.Size(236, 24)
        Me.uxcmbTipoPropietario_Asociado.TabIndex = 10
        Me.uxcmbTipoPropietario_Asociado.UsarComboEscribe = True
        '
        'uxfndPropietario_Asociado
        '
        Me.uxfndPropietario_Asociado.AnchoListBox = 0
        Me.uxfndPropietario_Asociado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario_Asociado.AutoGuardar = False
        Me.uxfndPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Asociado.Buscador = True
        Me.uxfndPropietario_Asociado.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Reset
        Me.uxfndPropietario_Asociado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Asociado.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPropietario_Asociado.ControlEnlazado = Nothing
        Me.uxfndPropietario_Asociado.DataTable = Nothing
        Me.uxfndPropietario_Asociado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPropietario_Asociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPropietario_Asociado.Habilitado = True
        Me.uxfndPropietario_Asociado.IgnorarAcentos = False
        Me.uxfndPropietario_Asociado.Label.AutoSize = True
        Me.uxfndPropietario_Asociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Asociado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario_Asociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Asociado.Label.Name = "uxlblFiltro"
        Me.uxfndPropietario_Asociado.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxfndPropietario_Asociado.Label.TabIndex = 0
        Me.uxfndPropietario_Asociado.Label.Text = "Asociado"
        Me.uxfndPropietario_Asociado.Location = New System.Drawing.Point(252, 68)
        Me.uxfndPropietario_Asociado.MargenPanelControles = -20
        Me.uxfndPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Asociado.MiembroFiltrar = Nothing
        Me.uxfndPropietario_Asociado.MiembroMostrar = "NombreCompleto"
        Me.uxfndPropietario_Asociado.MiembroValor = "IdPersonal"
        Me.uxfndPropietario_Asociado.MiembroValorSecundario = Nothing
        Me.uxfndPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Asociado.Name = "uxfndPropietario_Asociado"
        Me.uxfndPropietario_Asociado.NombreCampo = "IdPropietarioAsociado"
        Me.uxfndPropietario_Asociado.NombreCampoMostrar = "NombrePropietarioAsociado"
        Me.uxfndPropietario_Asociado.NombreParametro = "@IdPropietarioAsociado"
        Me.uxfndPropietario_Asociado.NombreParametroFiltrado = "@NombreCompleto"
        Me.uxfndPropietario_Asociado.ProcSelect = "up_bp_Personal_Select_Corto"
        Me.uxfndPropietario_Asociado.Size = New System.Drawing.Size(733, 24)
        Me.uxfndPropietario_Asociado.TabIndex = 11
        Me.uxfndPropietario_Asociado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Asociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Normal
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
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(12, 92)
        Me.uxtxtObservaciones.MargenPanelControles = -20
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(973, 318)
        Me.uxtxtObservaciones.TabIndex = 12
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxgbxCamposEspecificos
        '
        Me.uxgbxCamposEspecificos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxCamposEspecificos.Controls.Add(Me.uxSplitContainer)
        Me.uxgbxCamposEspecificos.Location = New System.Drawing.Point(6, 413)
        Me.uxgbxCamposEspecificos.Name = "uxgbxCamposEspecificos"
        Me.uxgbxCamposEspecificos.Size = New System.Drawing.Size(994, 171)
        Me.uxgbxCamposEspecificos.TabIndex = 13
        Me.uxgbxCamposEspecificos.TabStop = False
        Me.uxgbxCamposEspecificos.Text = "Datos de los campos específicos"
        '
        'uxSplitContainer
        '
        Me.uxSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainer.Location = New System.Drawing.Point(3, 17)
        Me.uxSplitContainer.Name = "uxSplitContainer"
        '
        'uxSplitContainer.Panel1
        '
        Me.uxSplitContainer.Panel1.Controls.Add(Me.uxTableLayoutPanel_Contacto)
        '
        'uxSplitContainer.Panel2
        '
        Me.uxSplitContainer.Panel2.Controls.Add(Me.uxTableLayoutPanel_TipoContacto)
        Me.uxSplitContainer.Size = New System.Drawing.Size(988, 151)
        Me.uxSplitContainer.SplitterDistance = 479
        Me.uxSplitContainer.TabIndex = 1
        '
        'uxTableLayoutPanel_Contacto
        '
        Me.uxTableLayoutPanel_Contacto.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.uxTableLayoutPanel_Contacto.ColumnCount = 2
        Me.uxTableLayoutPanel_Contacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_Contacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_Contacto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxTableLayoutPanel_Contacto.Location = New System.Drawing.Point(0, 0)
        Me.uxTableLayoutPanel_Contacto.Margin = New System.Windows.Forms.Padding(50, 3, 50, 3)
        Me.uxTableLayoutPanel_Contacto.Name = "uxTableLayoutPanel_Contacto"
        Me.uxTableLayoutPanel_Contacto.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.uxTableLayoutPanel_Contacto.RowCount = 1
        Me.uxTableLayoutPanel_Contacto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.uxTableLayoutPanel_Contacto.Size = New System.Drawing.Size(479, 151)
        Me.uxTableLayoutPanel_Contacto.TabIndex = 0
        '
        'uxTableLayoutPanel_TipoContacto
        '
        Me.uxTableLayoutPanel_TipoContacto.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.uxTableLayoutPanel_TipoContacto.ColumnCount = 2
        Me.uxTableLayoutPanel_TipoContacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_TipoContacto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_TipoContacto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxTableLayoutPanel_TipoContacto.Location = New System.Drawing.Point(0, 0)
        Me.uxTableLayoutPanel_TipoContacto.Margin = New System.Windows.Forms.Padding(50, 3, 50, 3)
        Me.uxTableLayoutPanel_TipoContacto.Name = "uxTableLayoutPanel_TipoContacto"
        Me.uxTableLayoutPanel_TipoContacto.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.uxTableLayoutPanel_TipoContacto.RowCount = 1
        Me.uxTableLayoutPanel_TipoContacto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.uxTableLayoutPanel_TipoContacto.Size = New System.Drawing.Size(505, 151)
        Me.uxTableLayoutPanel_TipoContacto.TabIndex = 0
        '
        'uxfndPersonaContacto
        '
        Me.uxfndPersonaContacto.AnchoListBox = 0
        Me.uxfndPersonaContacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxfndPersonaContacto.AutoCargarDatos = True
        Me.uxfndPersonaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPersonaContacto.Buscador = True
        Me.uxfndPersonaContacto.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Reset
        Me.uxfndPersonaContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPersonaContacto.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPersonaContacto.ControlEnlazado = Nothing
        Me.uxfndPersonaContacto.DataTable = Nothing
        Me.uxfndPersonaContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPersonaContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPersonaContacto.Habilitado = True
        Me.uxfndPersonaContacto.IgnorarAcentos = False
        Me.uxfndPersonaContacto.Label.AutoSize = True
        Me.uxfndPersonaContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPersonaContacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPersonaContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPersonaContacto.Label.Name = "uxlblFiltro"
        Me.uxfndPersonaContacto.Label.Size = New System.Drawing.Size(91, 13)
        Me.uxfndPersonaContacto.Label.TabIndex = 0
        Me.uxfndPersonaContacto.Label.Text = "Persona contacto"
        Me.uxfndPersonaContacto.Location = New System.Drawing.Point(12, 587)
        Me.uxfndPersonaContacto.MargenPanelControles = -20
        Me.uxfndPersonaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPersonaContacto.MiembroFiltrar = Nothing
        Me.uxfndPersonaContacto.MiembroMostrar = "NombreCompleto"
        Me.uxfndPersonaContacto.MiembroValor = "IdPersonaContacto"
        Me.uxfndPersonaContacto.MiembroValorSecundario = Nothing
        Me.uxfndPersonaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPersonaContacto.Name = "uxfndPersonaContacto"
        Me.uxfndPersonaContacto.NombreCampo = "IdPersonaContacto"
        Me.uxfndPersonaContacto.NombreCampoMostrar = "PersonaContactada"
        Me.uxfndPersonaContacto.NombreParametro = "@IdPersonaContacto"
        Me.uxfndPersonaContacto.NombreParametroFiltrado = "@NombreCompleto"
        Me.uxfndPersonaContacto.ProcSelect = "up_PersonasContacto_Select"
        Me.uxfndPersonaContacto.Size = New System.Drawing.Size(307, 24)
        Me.uxfndPersonaContacto.TabIndex = 14
        Me.uxfndPersonaContacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPersonaContacto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxtxtPersonaContacto
        '
        Me.uxtxtPersonaContacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPersonaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPersonaContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPersonaContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPersonaContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPersonaContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPersonaContacto.Formato = Nothing
        Me.uxtxtPersonaContacto.Label.AutoSize = True
        Me.uxtxtPersonaContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPersonaContacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPersonaContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPersonaContacto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPersonaContacto.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtPersonaContacto.Label.TabIndex = 0
        Me.uxtxtPersonaContacto.Label.Text = "Nombre"
        Me.uxtxtPersonaContacto.Location = New System.Drawing.Point(323, 587)
        Me.uxtxtPersonaContacto.MargenPanelControles = -60
        Me.uxtxtPersonaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPersonaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPersonaContacto.Name = "uxtxtPersonaContacto"
        Me.uxtxtPersonaContacto.NombreCampo = "PersonaContactada"
        Me.uxtxtPersonaContacto.NombreParametro = "@PersonaContactada"
        Me.uxtxtPersonaContacto.Size = New System.Drawing.Size(219, 24)
        Me.uxtxtPersonaContacto.TabIndex = 15
        Me.uxtxtPersonaContacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPersonaContacto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxcmbClasificado
        '
        Me.uxcmbClasificado.AnadirElementoSinAsignar = True
        Me.uxcmbClasificado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbClasificado.AutoCargarDatos = True
        Me.uxcmbClasificado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbClasificado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbClasificado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbClasificado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbClasificado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbClasificado.FormularioLink = Nothing
        Me.uxcmbClasificado.Label.AutoSize = True
        Me.uxcmbClasificado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbClasificado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbClasificado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbClasificado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbClasificado.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxcmbClasificado.Label.TabIndex = 0
        Me.uxcmbClasificado.Label.Text = "Clasificado como"
        Me.uxcmbClasificado.Location = New System.Drawing.Point(549, 587)
        Me.uxcmbClasificado.MargenPanelControles = -20
        Me.uxcmbClasificado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbClasificado.MiembroMostrar = "Nombre"
        Me.uxcmbClasificado.MiembroValor = "IdContactoClasificacion"
        Me.uxcmbClasificado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbClasificado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxcmbClasificado.Name = "uxcmbClasificado"
        Me.uxcmbClasificado.NombreCampo = "IdContactoClasificacion"
        Me.uxcmbClasificado.NombreParametro = "@IdContactoClasificacion"
        Me.uxcmbClasificado.ProcSelect = "up_ContactosClasificaciones_Select"
        Me.uxcmbClasificado.Size = New System.Drawing.Size(223, 24)
        Me.uxcmbClasificado.TabIndex = 16
        Me.uxcmbClasificado.UsarComboEscribe = True
        '
        'uxcmbTipoContacto
        '
        Me.uxcmbTipoContacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoContacto.AutoCargarDatos = True
        Me.uxcmbTipoContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoContacto.FormularioLink = Nothing
        Me.uxcmbTipoContacto.Label.AutoSize = True
        Me.uxcmbTipoContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoContacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoContacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoContacto.Label.Size = New System.Drawing.Size(88, 13)
        Me.uxcmbTipoContacto.Label.TabIndex = 0
        Me.uxcmbTipoContacto.Label.Text = "Tipo de contacto"
        Me.uxcmbTipoContacto.Location = New System.Drawing.Point(777, 587)
        Me.uxcmbTipoContacto.MargenPanelControles = -20
        Me.uxcmbTipoContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoContacto.MiembroMostrar = "Nombre"
        Me.uxcmbTipoContacto.MiembroValor = "IdTipo"
        Me.uxcmbTipoContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoContacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxcmbTipoContacto.Name = "uxcmbTipoContacto"
        Me.uxcmbTipoContacto.NombreCampo = "IdTipoContacto"
        Me.uxcmbTipoContacto.NombreParametro = "@IdTipoContacto"
        Me.uxcmbTipoContacto.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "8"))
        Me.uxcmbTipoContacto.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoContacto.Size = New System.Drawing.Size(208, 24)
        Me.uxcmbTipoContacto.TabIndex = 17
        Me.uxcmbTipoContacto.UsarComboEscribe = True
        '
        'uxfndTipificacionContacto
        '
        Me.uxfndTipificacionContacto.AnadirElementoSinAsignar = True
        Me.uxfndTipificacionContacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxfndTipificacionContacto.AutoCargarDatos = True
        Me.uxfndTipificacionContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTipificacionContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndTipificacionContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndTipificacionContacto.Label.AutoSize = True
        Me.uxfndTipificacionContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTipificacionContacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndTipificacionContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndTipificacionContacto.Label.Name = "uxlblEtiqueta"
        Me.uxfndTipificacionContacto.Label.Size = New System.Drawing.Size(95, 13)
        Me.uxfndTipificacionContacto.Label.TabIndex = 0
        Me.uxfndTipificacionContacto.Label.Text = "Tipificac. contacto"
        Me.uxfndTipificacionContacto.Location = New System.Drawing.Point(12, 611)
        Me.uxfndTipificacionContacto.MargenPanelControles = -20
        Me.uxfndTipificacionContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndTipificacionContacto.MiembroMostrar = "Nombre"
        Me.uxfndTipificacionContacto.MiembroValor = "IdContactoTipificacionLlamada"
        Me.uxfndTipificacionContacto.MiembroValorPadre = "IdContactoTipificacionLlamadaPadre"
        Me.uxfndTipificacionContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndTipificacionContacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxfndTipificacionContacto.Name = "uxfndTipificacionContacto"
        Me.uxfndTipificacionContacto.NombreCampo = "IdContactoTipificacionLlamada"
        Me.uxfndTipificacionContacto.NombreParametro = "@IdContactoTipificacionLlamada"
        Me.uxfndTipificacionContacto.PermiteSeleccionarRama = False
        Me.uxfndTipificacionContacto.ProcSelect = "up_ContactosTipificacionLlamadas_Select"
        Me.uxfndTipificacionContacto.Size = New System.Drawing.Size(973, 24)
        Me.uxfndTipificacionContacto.TabIndex = 18
        '
        'uxcmbRecontacto
        '
        Me.uxcmbRecontacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbRecontacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRecontacto.CargarConSiNo = True
        Me.uxcmbRecontacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbRecontacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbRecontacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbRecontacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbRecontacto.FormularioLink = Nothing
        Me.uxcmbRecontacto.Label.AutoSize = True
        Me.uxcmbRecontacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbRecontacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbRecontacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbRecontacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbRecontacto.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxcmbRecontacto.Label.TabIndex = 0
        Me.uxcmbRecontacto.Label.Text = "Recontacto"
        Me.uxcmbRecontacto.Location = New System.Drawing.Point(12, 636)
        Me.uxcmbRecontacto.MargenPanelControles = -20
        Me.uxcmbRecontacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbRecontacto.MiembroMostrar = ""
        Me.uxcmbRecontacto.MiembroValor = ""
        Me.uxcmbRecontacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbRecontacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxcmbRecontacto.Name = "uxcmbRecontacto"
        Me.uxcmbRecontacto.NombreCampo = "Rellamada"
        Me.uxcmbRecontacto.NombreParametro = "@Rellamada"
        Me.uxcmbRecontacto.ProcSelect = ""
        Me.uxcmbRecontacto.Size = New System.Drawing.Size(145, 24)
        Me.uxcmbRecontacto.TabIndex = 19
        '
        'uxcmbTipoRecontacto
        '
        Me.uxcmbTipoRecontacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoRecontacto.AutoCubrir = False
        Me.uxcmbTipoRecontacto.AutoGuardar = False
        Me.uxcmbTipoRecontacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoRecontacto.ColorFoco = System.Drawing.Color.LightCyan
        uxcmbTipoRecontacto_Item1.Nombre = "No crear"
        uxcmbTipoRecontacto_Item1.Valor = 0
        uxcmbTipoRecontacto_Item2.Nombre = "Personalizado"
        uxcmbTipoRecontacto_Item2.Valor = 1
        uxcmbTipoRecontacto_Item3.Nombre = "1 Mes"
        uxcmbTipoRecontacto_Item3.Valor = 2
        uxcmbTipoRecontacto_Item4.Nombre = "2 Meses"
        uxcmbTipoRecontacto_Item4.Valor = 3
        uxcmbTipoRecontacto_Item5.Nombre = "3 Meses"
        uxcmbTipoRecontacto_Item5.Valor = 4
        uxcmbTipoRecontacto_Item6.Nombre = "6 Meses"
        uxcmbTipoRecontacto_Item6.Valor = 5
        uxcmbTipoRecontacto_Item7.Nombre = "12 Meses"
        uxcmbTipoRecontacto_Item7.Valor = 6
        Me.uxcmbTipoRecontacto.CustomTable.Add(uxcmbTipoRecontacto_Item1)
        Me.uxcmbTipoRecontacto.CustomTable.Add(uxcmbTipoRecontacto_Item2)
        Me.uxcmbTipoRecontacto.CustomTable.Add(uxcmbTipoRecontacto_Item3)
        Me.uxcmbTipoRecontacto.CustomTable.Add(uxcmbTipoRecontacto_Item4)
        Me.uxcmbTipoRecontacto.CustomTable.Add(uxcmbTipoRecontacto_Item5)
        Me.uxcmbTipoRecontacto.CustomTable.Add(uxcmbTipoRecontacto_Item6)
        Me.uxcmbTipoRecontacto.CustomTable.Add(uxcmbTipoRecontacto_Item7)
        Me.uxcmbTipoRecontacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTipoRecontacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoRecontacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoRecontacto.FormularioLink = Nothing
        Me.uxcmbTipoRecontacto.Label.AutoSize = True
        Me.uxcmbTipoRecontacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoRecontacto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoRecontacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoRecontacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoRecontacto.Label.Size = New System.Drawing.Size(120, 13)
        Me.uxcmbTipoRecontacto.Label.TabIndex = 0
        Me.uxcmbTipoRecontacto.Label.Text = "Creación del recontacto"
        Me.uxcmbTipoRecontacto.Location = New System.Drawing.Point(169, 636)
        Me.uxcmbTipoRecontacto.MargenPanelControles = 10
        Me.uxcmbTipoRecontacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoRecontacto.MiembroMostrar = ""
        Me.uxcmbTipoRecontacto.MiembroValor = ""
        Me.uxcmbTipoRecontacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoRecontacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Borracho
        Me.uxcmbTipoRecontacto.Name = "uxcmbTipoRecontacto"
        Me.uxcmbTipoRecontacto.NombreCampo = "Rellamada"
        Me.uxcmbTipoRecontacto.NombreParametro = "@Rellamada"
        Me.uxcmbTipoRecontacto.ProcSelect = ""
        Me.uxcmbTipoRecontacto.Size = New System.Drawing.Size(241, 24)
        Me.uxcmbTipoRecontacto.TabIndex = 20
        Me.uxcmbTipoRecontacto.UsarCustomTable = True
        Me.uxcmbTipoRecontacto.Visible = False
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'ContactosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContactosModiForm"
        Me.NombreId = "@IdContacto"
        Me.NombreIdRegistro = "IdContacto"
        Me.ProcDelete = "up_Contactos_Delete"
        Me.ProcInsert = "up_Contactos_Insert"
        Me.ProcSelect = "up_Contactos_Nuevo_Select"
        Me.ProcUpdate = "up_Contactos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "TelefonoVerde16"
        Me.Text = "Añadir / modificar contacto"
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        Me.uxPanel_1.ResumeLayout(False)
        Me.uxPanel_1.PerformLayout()
        Me.uxPanel_2.ResumeLayout(False)
        Me.uxPanel_2.PerformLayout()
        Me.uxgbxCamposEspecificos.ResumeLayout(False)
        Me.uxSplitContainer.Panel1.ResumeLayout(False)
        Me.uxSplitContainer.Panel2.ResumeLayout(False)
        Me.uxSplitContainer.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents uxcmbRecontacto As Recursos.LabelCombo
    Public WithEvents uxtxtPersonaContacto As Recursos.LabelText
    Public WithEvents uxcmbTipoContacto As Recursos.LabelCombo
    Public WithEvents uxtxtObservaciones As Recursos.LabelText
    Public WithEvents uxcmbClasificado As Recursos.LabelCombo
    Public WithEvents uxfndPropietario_Asociado As Recursos.LabelBuscar
    Public WithEvents uxfndPropietario_Realizador As Recursos.LabelBuscar
    Public WithEvents uxcmbTipoPropietario_Asociado As Recursos.LabelCombo
    Public WithEvents uxcmbTipoPropietario_Realizador As Recursos.LabelCombo
    Public WithEvents uxpckHoraFin As Recursos.LabelDate
    Public WithEvents uxpckFechaInicio As Recursos.LabelDate
    Public WithEvents uxpckHoraInicio As Recursos.LabelDate
    Public WithEvents uxoptPlanificado As System.Windows.Forms.RadioButton
    Public WithEvents uxoptRealizado As System.Windows.Forms.RadioButton
    Public WithEvents uxfndPersonaContacto As Recursos.LabelBuscar
    Public WithEvents uxpckFechaFin As Recursos.LabelDate
    Public WithEvents uxcmbRecibidoEmitido As Recursos.LabelCombo
    Friend WithEvents uxfndTipificacionContacto As Recursos.LabelTreeView
    Friend WithEvents uxgbxCamposEspecificos As System.Windows.Forms.GroupBox
    Friend WithEvents uxTableLayoutPanel_Contacto As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uxSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents uxTableLayoutPanel_TipoContacto As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uxlblEstadoContacto As System.Windows.Forms.Label
    Public WithEvents uxcmbTipoRecontacto As Recursos.LabelCombo
    Friend WithEvents uxPanel_1 As System.Windows.Forms.Panel
    Friend WithEvents uxPanel_2 As System.Windows.Forms.Panel
    Public WithEvents uxoptManual As System.Windows.Forms.RadioButton
    Public WithEvents uxoptContador As System.Windows.Forms.RadioButton
    Friend WithEvents uxlblDuracion As System.Windows.Forms.Label
    Friend WithEvents uxPanelLlamadas As Recursos.PanelLlamadas

End Class
