Partial Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'uxcmbIdTipoEjecucion
        '
        Me.uxcmbIdTipoEjecucion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdTipoEjecucion.AutoCargarDatos = True
        Me.uxcmbIdTipoEjecucion.AutoCubrir = False
        Me.uxcmbIdTipoEjecucion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoEjecucion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoEjecucion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoEjecucion.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbIdTipoEjecucion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIdTipoEjecucion.Label.AutoSize = True
        Me.uxcmbIdTipoEjecucion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoEjecucion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoEjecucion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoEjecucion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoEjecucion.Label.Size = New System.Drawing.Size(92, 13)
        Me.uxcmbIdTipoEjecucion.Label.TabIndex = 0
        Me.uxcmbIdTipoEjecucion.Label.Text = "Tipo de ejecución"
        Me.uxcmbIdTipoEjecucion.Location = New System.Drawing.Point(3, 41)
        Me.uxcmbIdTipoEjecucion.MargenPanelControles = -15
        Me.uxcmbIdTipoEjecucion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoEjecucion.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoEjecucion.MiembroValor = "IdTipo"
        Me.uxcmbIdTipoEjecucion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoEjecucion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbIdTipoEjecucion.Name = "uxcmbIdTipoEjecucion"
        Me.uxcmbIdTipoEjecucion.NombreCampo = "IdTipoEjecucion"
        Me.uxcmbIdTipoEjecucion.NombreParametro = "@IdTipoEjecucion"
        Me.uxcmbIdTipoEjecucion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbIdTipoEjecucion.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbIdTipoEjecucion.SeleccionarSiempre = True
        Me.uxcmbIdTipoEjecucion.Size = New System.Drawing.Size(230, 24)
        Me.uxcmbIdTipoEjecucion.TabIndex = 3
        '
        'uxgbxProgramacionPeriodica
        '
        Me.uxgbxProgramacionPeriodica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxProgramacionPeriodica.Controls.Add(Me.uxlstIdTipoFrecuenciaRepeticion)
        Me.uxgbxProgramacionPeriodica.Controls.Add(Me.uxgbxFrecuenciaDiaria)
        Me.uxgbxProgramacionPeriodica.Controls.Add(Me.uxgbxFrecuenciaSemanal)
        Me.uxgbxProgramacionPeriodica.Controls.Add(Me.uxgbxFrecuenciaMensual)
        Me.uxgbxProgramacionPeriodica.Controls.Add(Me.uxgbxFrecuenciaAnual)
        Me.uxgbxProgramacionPeriodica.Location = New System.Drawing.Point(7, 126)
        Me.uxgbxProgramacionPeriodica.Name = "uxgbxProgramacionPeriodica"
        Me.uxgbxProgramacionPeriodica.Size = New System.Drawing.Size(464, 118)
        Me.uxgbxProgramacionPeriodica.TabIndex = 7
        Me.uxgbxProgramacionPeriodica.TabStop = False
        '
        'uxlstIdTipoFrecuenciaRepeticion
        '
        Me.uxlstIdTipoFrecuenciaRepeticion.AutoCargarDatos = True
        Me.uxlstIdTipoFrecuenciaRepeticion.AutoCubrir = False
        Me.uxlstIdTipoFrecuenciaRepeticion.BackColor = System.Drawing.Color.Transparent
        Me.uxlstIdTipoFrecuenciaRepeticion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlstIdTipoFrecuenciaRepeticion.Estilo = Recursos.LabelBase.EstiloControl.Borde
        Me.uxlstIdTipoFrecuenciaRepeticion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.AutoSize = True
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.Name = "uxlblEtiqueta"
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.TabIndex = 0
        Me.uxlstIdTipoFrecuenciaRepeticion.Label.Text = "Frecuencia"
        Me.uxlstIdTipoFrecuenciaRepeticion.Location = New System.Drawing.Point(7, 16)
        Me.uxlstIdTipoFrecuenciaRepeticion.MargenPanelControles = -26
        Me.uxlstIdTipoFrecuenciaRepeticion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlstIdTipoFrecuenciaRepeticion.MiembroMostrar = "Nombre"
        Me.uxlstIdTipoFrecuenciaRepeticion.MiembroValor = "IdTipo"
        Me.uxlstIdTipoFrecuenciaRepeticion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlstIdTipoFrecuenciaRepeticion.Name = "uxlstIdTipoFrecuenciaRepeticion"
        Me.uxlstIdTipoFrecuenciaRepeticion.NombreCampo = "IdTipoFrecuenciaRepeticion"
        Me.uxlstIdTipoFrecuenciaRepeticion.NombreParametro = "@IdTipoFrecuenciaRepeticion"
        Me.uxlstIdTipoFrecuenciaRepeticion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "8"))
        Me.uxlstIdTipoFrecuenciaRepeticion.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxlstIdTipoFrecuenciaRepeticion.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.uxlstIdTipoFrecuenciaRepeticion.Size = New System.Drawing.Size(64, 79)
        Me.uxlstIdTipoFrecuenciaRepeticion.TabIndex = 0
        '
        'uxgbxFrecuenciaDiaria
        '
        Me.uxgbxFrecuenciaDiaria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFrecuenciaDiaria.Controls.Add(Me.uxnudFrecuenciaDiariaIntervaloRepeticion)
        Me.uxgbxFrecuenciaDiaria.Controls.Add(Me.uxoptFrecuenciaDiariaTodosDiasLaborables)
        Me.uxgbxFrecuenciaDiaria.Controls.Add(Me.uxoptFrecuenciaDiariaCadaXDias)
        Me.uxgbxFrecuenciaDiaria.Location = New System.Drawing.Point(74, 22)
        Me.uxgbxFrecuenciaDiaria.Name = "uxgbxFrecuenciaDiaria"
        Me.uxgbxFrecuenciaDiaria.Size = New System.Drawing.Size(384, 74)
        Me.uxgbxFrecuenciaDiaria.TabIndex = 1
        Me.uxgbxFrecuenciaDiaria.TabStop = False
        '
        'uxnudFrecuenciaDiariaIntervaloRepeticion
        '
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.AutoCubrir = False
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.AutoGuardar = False
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.DecimalPlaces = 0
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.AutoSize = True
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.Name = "uxlblEtiqueta"
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.TabIndex = 0
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Label.Text = " "
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Location = New System.Drawing.Point(55, 17)
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.MargenPanelControles = -110
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Name = "uxnudFrecuenciaDiariaIntervaloRepeticion"
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.NombreCampo = "IntervaloRepeticion"
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.NombreParametro = "@IntervaloRepeticion"
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.Size = New System.Drawing.Size(40, 24)
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.TabIndex = 1
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.ThousandsSeparator = False
        Me.uxnudFrecuenciaDiariaIntervaloRepeticion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxoptFrecuenciaDiariaTodosDiasLaborables
        '
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables.AutoSize = True
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables.Location = New System.Drawing.Point(6, 43)
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables.Name = "uxoptFrecuenciaDiariaTodosDiasLaborables"
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables.Size = New System.Drawing.Size(226, 17)
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables.TabIndex = 2
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables.Text = "Todos los días laborables (lunes a viernes)"
        Me.uxoptFrecuenciaDiariaTodosDiasLaborables.UseVisualStyleBackColor = True
        '
        'uxoptFrecuenciaDiariaCadaXDias
        '
        Me.uxoptFrecuenciaDiariaCadaXDias.AutoSize = True
        Me.uxoptFrecuenciaDiariaCadaXDias.Checked = True
        Me.uxoptFrecuenciaDiariaCadaXDias.Location = New System.Drawing.Point(6, 20)
        Me.uxoptFrecuenciaDiariaCadaXDias.Name = "uxoptFrecuenciaDiariaCadaXDias"
        Me.uxoptFrecuenciaDiariaCadaXDias.Size = New System.Drawing.Size(122, 17)
        Me.uxoptFrecuenciaDiariaCadaXDias.TabIndex = 0
        Me.uxoptFrecuenciaDiariaCadaXDias.TabStop = True
        Me.uxoptFrecuenciaDiariaCadaXDias.Text = "Cada                 días"
        Me.uxoptFrecuenciaDiariaCadaXDias.UseVisualStyleBackColor = True
        '
        'uxgbxFrecuenciaSemanal
        '
        Me.uxgbxFrecuenciaSemanal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxchkFrecuenciaSemanalDomingo)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxchkFrecuenciaSemanalSabado)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxchkFrecuenciaSemanalViernes)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxchkFrecuenciaSemanalJueves)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxchkFrecuenciaSemanalMiercoles)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxchkFrecuenciaSemanalMartes)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxchkFrecuenciaSemanalLunes)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxnudFrecuenciaSemanalIntervaloRepeticion)
        Me.uxgbxFrecuenciaSemanal.Controls.Add(Me.uxlblFrecuenciaSemanalCadaXSemanas)
        Me.uxgbxFrecuenciaSemanal.Location = New System.Drawing.Point(74, 22)
        Me.uxgbxFrecuenciaSemanal.Name = "uxgbxFrecuenciaSemanal"
        Me.uxgbxFrecuenciaSemanal.Size = New System.Drawing.Size(384, 74)
        Me.uxgbxFrecuenciaSemanal.TabIndex = 2
        Me.uxgbxFrecuenciaSemanal.TabStop = False
        Me.uxgbxFrecuenciaSemanal.Visible = False
        '
        'uxchkFrecuenciaSemanalDomingo
        '
        Me.uxchkFrecuenciaSemanalDomingo.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkFrecuenciaSemanalDomingo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxchkFrecuenciaSemanalDomingo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxchkFrecuenciaSemanalDomingo.Location = New System.Drawing.Point(332, 30)
        Me.uxchkFrecuenciaSemanalDomingo.Name = "uxchkFrecuenciaSemanalDomingo"
        Me.uxchkFrecuenciaSemanalDomingo.Size = New System.Drawing.Size(20, 20)
        Me.uxchkFrecuenciaSemanalDomingo.TabIndex = 8
        Me.uxchkFrecuenciaSemanalDomingo.Text = "D"
        Me.uxchkFrecuenciaSemanalDomingo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkFrecuenciaSemanalDomingo.UseVisualStyleBackColor = True
        '
        'uxchkFrecuenciaSemanalSabado
        '
        Me.uxchkFrecuenciaSemanalSabado.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkFrecuenciaSemanalSabado.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxchkFrecuenciaSemanalSabado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxchkFrecuenciaSemanalSabado.Location = New System.Drawing.Point(303, 30)
        Me.uxchkFrecuenciaSemanalSabado.Name = "uxchkFrecuenciaSemanalSabado"
        Me.uxchkFrecuenciaSemanalSabado.Size = New System.Drawing.Size(20, 20)
        Me.uxchkFrecuenciaSemanalSabado.TabIndex = 7
        Me.uxchkFrecuenciaSemanalSabado.Text = "S"
        Me.uxchkFrecuenciaSemanalSabado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkFrecuenciaSemanalSabado.UseVisualStyleBackColor = True
        '
        'uxchkFrecuenciaSemanalViernes
        '
        Me.uxchkFrecuenciaSemanalViernes.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkFrecuenciaSemanalViernes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxchkFrecuenciaSemanalViernes.Location = New System.Drawing.Point(274, 30)
        Me.uxchkFrecuenciaSemanalViernes.Name = "uxchkFrecuenciaSemanalViernes"
        Me.uxchkFrecuenciaSemanalViernes.Size = New System.Drawing.Size(20, 20)
        Me.uxchkFrecuenciaSemanalViernes.TabIndex = 6
        Me.uxchkFrecuenciaSemanalViernes.Text = "V"
        Me.uxchkFrecuenciaSemanalViernes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkFrecuenciaSemanalViernes.UseVisualStyleBackColor = True
        '
        'uxchkFrecuenciaSemanalJueves
        '
        Me.uxchkFrecuenciaSemanalJueves.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkFrecuenciaSemanalJueves.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxchkFrecuenciaSemanalJueves.Location = New System.Drawing.Point(245, 30)
        Me.uxchkFrecuenciaSemanalJueves.Name = "uxchkFrecuenciaSemanalJueves"
        Me.uxchkFrecuenciaSemanalJueves.Size = New System.Drawing.Size(20, 20)
        Me.uxchkFrecuenciaSemanalJueves.TabIndex = 5
        Me.uxchkFrecuenciaSemanalJueves.Text = "J"
        Me.uxchkFrecuenciaSemanalJueves.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkFrecuenciaSemanalJueves.UseVisualStyleBackColor = True
        '
        'uxchkFrecuenciaSemanalMiercoles
        '
        Me.uxchkFrecuenciaSemanalMiercoles.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkFrecuenciaSemanalMiercoles.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxchkFrecuenciaSemanalMiercoles.Location = New System.Drawing.Point(216, 30)
        Me.uxchkFrecuenciaSemanalMiercoles.Name = "uxchkFrecuenciaSemanalMiercoles"
        Me.uxchkFrecuenciaSemanalMiercoles.Size = New System.Drawing.Size(20, 20)
        Me.uxchkFrecuenciaSemanalMiercoles.TabIndex = 4
        Me.uxchkFrecuenciaSemanalMiercoles.Text = "X"
        Me.uxchkFrecuenciaSemanalMiercoles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkFrecuenciaSemanalMiercoles.UseVisualStyleBackColor = True
        '
        'uxchkFrecuenciaSemanalMartes
        '
        Me.uxchkFrecuenciaSemanalMartes.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkFrecuenciaSemanalMartes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxchkFrecuenciaSemanalMartes.Location = New System.Drawing.Point(187, 30)
        Me.uxchkFrecuenciaSemanalMartes.Name = "uxchkFrecuenciaSemanalMartes"
        Me.uxchkFrecuenciaSemanalMartes.Size = New System.Drawing.Size(20, 20)
        Me.uxchkFrecuenciaSemanalMartes.TabIndex = 3
        Me.uxchkFrecuenciaSemanalMartes.Text = "M"
        Me.uxchkFrecuenciaSemanalMartes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkFrecuenciaSemanalMartes.UseVisualStyleBackColor = True
        '
        'uxchkFrecuenciaSemanalLunes
        '
        Me.uxchkFrecuenciaSemanalLunes.Appearance = System.Windows.Forms.Appearance.Button
        Me.uxchkFrecuenciaSemanalLunes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxchkFrecuenciaSemanalLunes.Location = New System.Drawing.Point(158, 30)
        Me.uxchkFrecuenciaSemanalLunes.Name = "uxchkFrecuenciaSemanalLunes"
        Me.uxchkFrecuenciaSemanalLunes.Size = New System.Drawing.Size(20, 20)
        Me.uxchkFrecuenciaSemanalLunes.TabIndex = 2
        Me.uxchkFrecuenciaSemanalLunes.Text = "L"
        Me.uxchkFrecuenciaSemanalLunes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkFrecuenciaSemanalLunes.UseVisualStyleBackColor = True
        '
        'uxnudFrecuenciaSemanalIntervaloRepeticion
        '
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.AutoCubrir = False
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.AutoGuardar = False
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.DecimalPlaces = 0
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.AutoSize = True
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.Name = "uxlblEtiqueta"
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.TabIndex = 0
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Label.Text = "(Nombre descriptivo)"
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Location = New System.Drawing.Point(41, 28)
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.MargenPanelControles = -110
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Name = "uxnudFrecuenciaSemanalIntervaloRepeticion"
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.NombreCampo = "IntervaloRepeticion"
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.NombreParametro = "@IntervaloRepeticion"
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.Size = New System.Drawing.Size(40, 24)
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.TabIndex = 1
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.ThousandsSeparator = False
        Me.uxnudFrecuenciaSemanalIntervaloRepeticion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxlblFrecuenciaSemanalCadaXSemanas
        '
        Me.uxlblFrecuenciaSemanalCadaXSemanas.AutoSize = True
        Me.uxlblFrecuenciaSemanalCadaXSemanas.Location = New System.Drawing.Point(8, 32)
        Me.uxlblFrecuenciaSemanalCadaXSemanas.Name = "uxlblFrecuenciaSemanalCadaXSemanas"
        Me.uxlblFrecuenciaSemanalCadaXSemanas.Size = New System.Drawing.Size(144, 13)
        Me.uxlblFrecuenciaSemanalCadaXSemanas.TabIndex = 0
        Me.uxlblFrecuenciaSemanalCadaXSemanas.Text = "Cada                 semanas, el:"
        '
        'uxgbxFrecuenciaMensual
        '
        Me.uxgbxFrecuenciaMensual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxnudFrecuenciaMensualIntervaloRepeticion3)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxnudFrecuenciaMensualIntervaloRepeticion2)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxnudFrecuenciaMensualIntervaloRepeticion1)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxnudFrecuenciaMensualDiaDelMes)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses)
        Me.uxgbxFrecuenciaMensual.Controls.Add(Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses)
        Me.uxgbxFrecuenciaMensual.Location = New System.Drawing.Point(74, 14)
        Me.uxgbxFrecuenciaMensual.Name = "uxgbxFrecuenciaMensual"
        Me.uxgbxFrecuenciaMensual.Size = New System.Drawing.Size(384, 90)
        Me.uxgbxFrecuenciaMensual.TabIndex = 3
        Me.uxgbxFrecuenciaMensual.TabStop = False
        Me.uxgbxFrecuenciaMensual.Visible = False
        '
        'uxcmbFrecuenciaMensualIdTipoSemanaDelMes2
        '
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.AutoCargarDatos = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.AutoCubrir = False
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.AutoGuardar = False
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Enabled = False
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.AutoSize = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.TabIndex = 0
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Label.Text = " "
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Location = New System.Drawing.Point(35, 59)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.MargenPanelControles = -110
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Name = "uxcmbFrecuenciaMensualIdTipoSemanaDelMes2"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.NombreCampo = "IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.NombreParametro = "@IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "9"))
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Tag", System.Data.SqlDbType.VarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Size = New System.Drawing.Size(77, 24)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.TabIndex = 8
        '
        'uxnudFrecuenciaMensualIntervaloRepeticion3
        '
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.AutoCubrir = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.AutoGuardar = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.DecimalPlaces = 0
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Enabled = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.AutoSize = True
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.Name = "uxlblEtiqueta"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.TabIndex = 0
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Label.Text = " "
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Location = New System.Drawing.Point(280, 59)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.MargenPanelControles = -110
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Name = "uxnudFrecuenciaMensualIntervaloRepeticion3"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.NombreCampo = "IntervaloRepeticion"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.NombreParametro = "@IntervaloRepeticion"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.SeleccionarTodoEnFoco = True
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.Size = New System.Drawing.Size(40, 24)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.TabIndex = 9
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.ThousandsSeparator = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion3.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses
        '
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.AutoSize = True
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Location = New System.Drawing.Point(6, 62)
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Name = "uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses"
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Size = New System.Drawing.Size(352, 17)
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.TabIndex = 7
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Text = "El                           día laborable (lun. a vie.) de cada                meses"
        Me.uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.UseVisualStyleBackColor = True
        '
        'uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana
        '
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.AutoCargarDatos = True
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.AutoCubrir = False
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.AutoGuardar = False
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Enabled = False
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.AutoSize = True
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.TabIndex = 0
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Label.Text = " "
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Location = New System.Drawing.Point(116, 36)
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.MargenPanelControles = -110
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Name = "uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana"
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.NombreCampo = "IdTipoDiaDeLaSemana"
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.NombreParametro = "@IdTipoDiaDeLaSemana"
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "10"))
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Size = New System.Drawing.Size(77, 24)
        Me.uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.TabIndex = 5
        '
        'uxcmbFrecuenciaMensualIdTipoSemanaDelMes1
        '
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.AutoCargarDatos = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.AutoCubrir = False
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.AutoGuardar = False
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Enabled = False
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.AutoSize = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.TabIndex = 0
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Label.Text = " "
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Location = New System.Drawing.Point(35, 36)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.MargenPanelControles = -110
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Name = "uxcmbFrecuenciaMensualIdTipoSemanaDelMes1"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.NombreCampo = "IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.NombreParametro = "@IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "9"))
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Size = New System.Drawing.Size(77, 24)
        Me.uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.TabIndex = 4
        '
        'uxnudFrecuenciaMensualIntervaloRepeticion2
        '
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.AutoCubrir = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.AutoGuardar = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.DecimalPlaces = 0
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Enabled = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.AutoSize = True
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.Name = "uxlblEtiqueta"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.TabIndex = 0
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Label.Text = " "
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Location = New System.Drawing.Point(237, 36)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.MargenPanelControles = -110
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Name = "uxnudFrecuenciaMensualIntervaloRepeticion2"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.NombreCampo = "IntervaloRepeticion"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.NombreParametro = "@IntervaloRepeticion"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.SeleccionarTodoEnFoco = True
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.Size = New System.Drawing.Size(40, 24)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.TabIndex = 6
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.ThousandsSeparator = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion2.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudFrecuenciaMensualIntervaloRepeticion1
        '
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.AutoCubrir = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.AutoGuardar = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.DecimalPlaces = 0
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.AutoSize = True
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.Name = "uxlblEtiqueta"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.TabIndex = 0
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Label.Text = "(Nombre descriptivo)"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Location = New System.Drawing.Point(139, 13)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.MargenPanelControles = -110
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.MinimumSize = New System.Drawing.Size(0, 24)
    End Sub

End Class
