Partial Public Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim ParametroGuardar1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar4 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        '
        'uxnudFrecuenciaMensualIntervaloRepeticion1
        '
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Name = "uxnudFrecuenciaMensualIntervaloRepeticion1"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.NombreCampo = "IntervaloRepeticion"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.NombreParametro = "@IntervaloRepeticion"
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.SeleccionarTodoEnFoco = True
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.Size = New System.Drawing.Size(40, 24)
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.TabIndex = 2
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.ThousandsSeparator = False
        Me.uxnudFrecuenciaMensualIntervaloRepeticion1.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudFrecuenciaMensualDiaDelMes
        '
        Me.uxnudFrecuenciaMensualDiaDelMes.AutoCubrir = False
        Me.uxnudFrecuenciaMensualDiaDelMes.AutoGuardar = False
        Me.uxnudFrecuenciaMensualDiaDelMes.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualDiaDelMes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudFrecuenciaMensualDiaDelMes.DecimalPlaces = 0
        Me.uxnudFrecuenciaMensualDiaDelMes.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudFrecuenciaMensualDiaDelMes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudFrecuenciaMensualDiaDelMes.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.AutoSize = True
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.Name = "uxlblEtiqueta"
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.TabIndex = 0
        Me.uxnudFrecuenciaMensualDiaDelMes.Label.Text = " "
        Me.uxnudFrecuenciaMensualDiaDelMes.Location = New System.Drawing.Point(54, 13)
        Me.uxnudFrecuenciaMensualDiaDelMes.MargenPanelControles = -110
        Me.uxnudFrecuenciaMensualDiaDelMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudFrecuenciaMensualDiaDelMes.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.uxnudFrecuenciaMensualDiaDelMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaMensualDiaDelMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudFrecuenciaMensualDiaDelMes.Name = "uxnudFrecuenciaMensualDiaDelMes"
        Me.uxnudFrecuenciaMensualDiaDelMes.NombreCampo = "DiaDelMes"
        Me.uxnudFrecuenciaMensualDiaDelMes.NombreParametro = "@DiaDelMes"
        Me.uxnudFrecuenciaMensualDiaDelMes.SeleccionarTodoEnFoco = True
        Me.uxnudFrecuenciaMensualDiaDelMes.Size = New System.Drawing.Size(40, 24)
        Me.uxnudFrecuenciaMensualDiaDelMes.TabIndex = 1
        Me.uxnudFrecuenciaMensualDiaDelMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudFrecuenciaMensualDiaDelMes.ThousandsSeparator = False
        Me.uxnudFrecuenciaMensualDiaDelMes.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses
        '
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.AutoSize = True
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Location = New System.Drawing.Point(6, 39)
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Name = "uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses"
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Size = New System.Drawing.Size(313, 17)
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.TabIndex = 3
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Text = "El                                                      de cada                meses"
        Me.uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.UseVisualStyleBackColor = True
        '
        'uxoptFrecuenciaMensualElDiaXDeCadaXMeses
        '
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.AutoSize = True
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Checked = True
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Location = New System.Drawing.Point(6, 16)
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Name = "uxoptFrecuenciaMensualElDiaXDeCadaXMeses"
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Size = New System.Drawing.Size(218, 17)
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.TabIndex = 0
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.TabStop = True
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Text = "El día                de cada                meses"
        Me.uxoptFrecuenciaMensualElDiaXDeCadaXMeses.UseVisualStyleBackColor = True
        '
        'uxgbxFrecuenciaAnual
        '
        Me.uxgbxFrecuenciaAnual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxcmbFrecuenciaAnualIdTipoMes3)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxcmbFrecuenciaAnualIdTipoMes2)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxcmbFrecuenciaAnualIdTipoMes1)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxnudFrecuenciaAnualDiaDelMes)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX)
        Me.uxgbxFrecuenciaAnual.Controls.Add(Me.uxoptFrecuenciaAnualElDiaXDelMesX)
        Me.uxgbxFrecuenciaAnual.Location = New System.Drawing.Point(74, 14)
        Me.uxgbxFrecuenciaAnual.Name = "uxgbxFrecuenciaAnual"
        Me.uxgbxFrecuenciaAnual.Size = New System.Drawing.Size(384, 90)
        Me.uxgbxFrecuenciaAnual.TabIndex = 4
        Me.uxgbxFrecuenciaAnual.TabStop = False
        Me.uxgbxFrecuenciaAnual.Visible = False
        '
        'uxcmbFrecuenciaAnualIdTipoMes3
        '
        Me.uxcmbFrecuenciaAnualIdTipoMes3.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaAnualIdTipoMes3.AutoCargarDatos = True
        Me.uxcmbFrecuenciaAnualIdTipoMes3.AutoCubrir = False
        Me.uxcmbFrecuenciaAnualIdTipoMes3.AutoGuardar = False
        Me.uxcmbFrecuenciaAnualIdTipoMes3.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoMes3.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaAnualIdTipoMes3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFrecuenciaAnualIdTipoMes3.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.AutoSize = True
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.TabIndex = 0
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Label.Text = " "
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Location = New System.Drawing.Point(274, 59)
        Me.uxcmbFrecuenciaAnualIdTipoMes3.MargenPanelControles = -110
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaAnualIdTipoMes3.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaAnualIdTipoMes3.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaAnualIdTipoMes3.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaAnualIdTipoMes3.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Name = "uxcmbFrecuenciaAnualIdTipoMes3"
        Me.uxcmbFrecuenciaAnualIdTipoMes3.NombreCampo = "IdTipoMes"
        Me.uxcmbFrecuenciaAnualIdTipoMes3.NombreParametro = "@IdTipoMes"
        Me.uxcmbFrecuenciaAnualIdTipoMes3.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "11"))
        Me.uxcmbFrecuenciaAnualIdTipoMes3.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaAnualIdTipoMes3.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaAnualIdTipoMes3.Size = New System.Drawing.Size(92, 24)
        Me.uxcmbFrecuenciaAnualIdTipoMes3.TabIndex = 9
        '
        'uxcmbFrecuenciaAnualIdTipoMes2
        '
        Me.uxcmbFrecuenciaAnualIdTipoMes2.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaAnualIdTipoMes2.AutoCargarDatos = True
        Me.uxcmbFrecuenciaAnualIdTipoMes2.AutoCubrir = False
        Me.uxcmbFrecuenciaAnualIdTipoMes2.AutoGuardar = False
        Me.uxcmbFrecuenciaAnualIdTipoMes2.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoMes2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaAnualIdTipoMes2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFrecuenciaAnualIdTipoMes2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.AutoSize = True
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.TabIndex = 0
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Location = New System.Drawing.Point(208, 36)
        Me.uxcmbFrecuenciaAnualIdTipoMes2.MargenPanelControles = -110
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaAnualIdTipoMes2.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaAnualIdTipoMes2.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Name = "uxcmbFrecuenciaAnualIdTipoMes2"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.NombreCampo = "IdTipoMes"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.NombreParametro = "@IdTipoMes"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "11"))
        Me.uxcmbFrecuenciaAnualIdTipoMes2.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaAnualIdTipoMes2.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaAnualIdTipoMes2.Size = New System.Drawing.Size(92, 24)
        Me.uxcmbFrecuenciaAnualIdTipoMes2.TabIndex = 6
        '
        'uxcmbFrecuenciaAnualIdTipoMes1
        '
        Me.uxcmbFrecuenciaAnualIdTipoMes1.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaAnualIdTipoMes1.AutoCargarDatos = True
        Me.uxcmbFrecuenciaAnualIdTipoMes1.AutoCubrir = False
        Me.uxcmbFrecuenciaAnualIdTipoMes1.AutoGuardar = False
        Me.uxcmbFrecuenciaAnualIdTipoMes1.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoMes1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaAnualIdTipoMes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFrecuenciaAnualIdTipoMes1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.AutoSize = True
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.TabIndex = 0
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Label.Text = " "
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Location = New System.Drawing.Point(112, 13)
        Me.uxcmbFrecuenciaAnualIdTipoMes1.MargenPanelControles = -110
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaAnualIdTipoMes1.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaAnualIdTipoMes1.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaAnualIdTipoMes1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaAnualIdTipoMes1.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Name = "uxcmbFrecuenciaAnualIdTipoMes1"
        Me.uxcmbFrecuenciaAnualIdTipoMes1.NombreCampo = "IdTipoMes"
        Me.uxcmbFrecuenciaAnualIdTipoMes1.NombreParametro = "@IdTipoMes"
        Me.uxcmbFrecuenciaAnualIdTipoMes1.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "11"))
        Me.uxcmbFrecuenciaAnualIdTipoMes1.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaAnualIdTipoMes1.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaAnualIdTipoMes1.Size = New System.Drawing.Size(92, 24)
        Me.uxcmbFrecuenciaAnualIdTipoMes1.TabIndex = 2
        '
        'uxcmbFrecuenciaAnualIdTipoSemanaDelMes
        '
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.AutoCargarDatos = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.AutoCubrir = False
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.AutoGuardar = False
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Enabled = False
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.AutoSize = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.TabIndex = 0
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Label.Text = " "
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Location = New System.Drawing.Point(35, 59)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.MargenPanelControles = -110
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Name = "uxcmbFrecuenciaAnualIdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.NombreCampo = "IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.NombreParametro = "@IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "9"))
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Tag", System.Data.SqlDbType.VarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Size = New System.Drawing.Size(77, 24)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes.TabIndex = 8
        '
        'uxoptFrecuenciaAnualElXDiaLaborableDelMesX
        '
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX.AutoSize = True
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Location = New System.Drawing.Point(6, 62)
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Name = "uxoptFrecuenciaAnualElXDiaLaborableDelMesX"
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Size = New System.Drawing.Size(272, 17)
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX.TabIndex = 7
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Text = "El                           día laborable (lunes a viernes) de"
        Me.uxoptFrecuenciaAnualElXDiaLaborableDelMesX.UseVisualStyleBackColor = True
        '
        'uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana
        '
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.AutoCargarDatos = True
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.AutoCubrir = False
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.AutoGuardar = False
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Enabled = False
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.AutoSize = True
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.TabIndex = 0
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Location = New System.Drawing.Point(116, 36)
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.MargenPanelControles = -110
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Name = "uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.NombreCampo = "IdTipoDiaDeLaSemana"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.NombreParametro = "@IdTipoDiaDeLaSemana"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "10"))
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Size = New System.Drawing.Size(77, 24)
        Me.uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.TabIndex = 5
        '
        'uxcmbFrecuenciaAnualIdTipoSemanaDelMes1
        '
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.AnadirElementoSinAsignar = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.AutoCargarDatos = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.AutoCubrir = False
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.AutoGuardar = False
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Enabled = False
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.AutoSize = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.TabIndex = 0
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Location = New System.Drawing.Point(35, 36)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.MargenPanelControles = -110
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.MiembroMostrar = "Nombre"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.MiembroValor = "IdTipo"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Name = "uxcmbFrecuenciaAnualIdTipoSemanaDelMes1"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.NombreCampo = "IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.NombreParametro = "@IdTipoSemanaDelMes"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "9"))
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.SeleccionarSiempre = True
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Size = New System.Drawing.Size(77, 24)
        Me.uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.TabIndex = 4
        '
        'uxnudFrecuenciaAnualDiaDelMes
        '
        Me.uxnudFrecuenciaAnualDiaDelMes.AutoCubrir = False
        Me.uxnudFrecuenciaAnualDiaDelMes.AutoGuardar = False
        Me.uxnudFrecuenciaAnualDiaDelMes.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaAnualDiaDelMes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudFrecuenciaAnualDiaDelMes.DecimalPlaces = 0
        Me.uxnudFrecuenciaAnualDiaDelMes.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudFrecuenciaAnualDiaDelMes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudFrecuenciaAnualDiaDelMes.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.AutoSize = True
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.Name = "uxlblEtiqueta"
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.TabIndex = 0
        Me.uxnudFrecuenciaAnualDiaDelMes.Label.Text = "(Nombre descriptivo)"
        Me.uxnudFrecuenciaAnualDiaDelMes.Location = New System.Drawing.Point(54, 13)
        Me.uxnudFrecuenciaAnualDiaDelMes.MargenPanelControles = -110
        Me.uxnudFrecuenciaAnualDiaDelMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudFrecuenciaAnualDiaDelMes.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.uxnudFrecuenciaAnualDiaDelMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudFrecuenciaAnualDiaDelMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudFrecuenciaAnualDiaDelMes.Name = "uxnudFrecuenciaAnualDiaDelMes"
        Me.uxnudFrecuenciaAnualDiaDelMes.NombreCampo = "DiaDelMes"
        Me.uxnudFrecuenciaAnualDiaDelMes.NombreParametro = "@DiaDelMes"
        Me.uxnudFrecuenciaAnualDiaDelMes.SeleccionarTodoEnFoco = True
        Me.uxnudFrecuenciaAnualDiaDelMes.Size = New System.Drawing.Size(40, 24)
        Me.uxnudFrecuenciaAnualDiaDelMes.TabIndex = 1
        Me.uxnudFrecuenciaAnualDiaDelMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudFrecuenciaAnualDiaDelMes.ThousandsSeparator = False
        Me.uxnudFrecuenciaAnualDiaDelMes.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxoptFrecuenciaAnualElXDiaSemanaDelMesX
        '
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX.AutoSize = True
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Location = New System.Drawing.Point(6, 39)
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Name = "uxoptFrecuenciaAnualElXDiaSemanaDelMesX"
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Size = New System.Drawing.Size(208, 17)
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX.TabIndex = 3
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Text = "El                                                      de"
        Me.uxoptFrecuenciaAnualElXDiaSemanaDelMesX.UseVisualStyleBackColor = True
        '
        'uxoptFrecuenciaAnualElDiaXDelMesX
        '
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.AutoSize = True
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.Checked = True
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.Location = New System.Drawing.Point(6, 16)
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.Name = "uxoptFrecuenciaAnualElDiaXDelMesX"
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.Size = New System.Drawing.Size(113, 17)
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.TabIndex = 0
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.TabStop = True
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.Text = "El día                de"
        Me.uxoptFrecuenciaAnualElDiaXDelMesX.UseVisualStyleBackColor = True
        '
        'uxtxtProcedimientoSQL
        '
        Me.uxtxtProcedimientoSQL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtProcedimientoSQL.AutoCubrir = False
        Me.uxtxtProcedimientoSQL.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtProcedimientoSQL.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtProcedimientoSQL.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtProcedimientoSQL.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtProcedimientoSQL.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtProcedimientoSQL.ForeColor = System.Drawing.Color.DimGray
        Me.uxtxtProcedimientoSQL.Formato = Nothing
        Me.uxtxtProcedimientoSQL.Label.AutoSize = True
        Me.uxtxtProcedimientoSQL.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtProcedimientoSQL.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtProcedimientoSQL.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtProcedimientoSQL.Label.Name = "uxlblEtiqueta"
        Me.uxtxtProcedimientoSQL.Label.Size = New System.Drawing.Size(98, 13)
        Me.uxtxtProcedimientoSQL.Label.TabIndex = 0
        Me.uxtxtProcedimientoSQL.Label.Text = "Procedimiento SQL"
        Me.uxtxtProcedimientoSQL.Location = New System.Drawing.Point(3, 110)
        Me.uxtxtProcedimientoSQL.MargenPanelControles = 0
        Me.uxtxtProcedimientoSQL.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtProcedimientoSQL.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtProcedimientoSQL.Name = "uxtxtProcedimientoSQL"
        Me.uxtxtProcedimientoSQL.NombreCampo = "ProcedimientoSQL"
        Me.uxtxtProcedimientoSQL.NombreParametro = "@ProcedimientoSQL"
        Me.uxtxtProcedimientoSQL.Size = New System.Drawing.Size(431, 24)
        Me.uxtxtProcedimientoSQL.TabIndex = 5
        Me.uxtxtProcedimientoSQL.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtProcedimientoSQL.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cualquiera
        '
        'uxgbxOculto
        '
        Me.uxgbxOculto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxOculto.Controls.Add(Me.uxgrdParametros)
        Me.uxgbxOculto.Controls.Add(Me.uxcmbEsDestinatario)
        Me.uxgbxOculto.Controls.Add(Me.uxfndIdTipoAvisoPorEvento)
        Me.uxgbxOculto.Controls.Add(Me.uxcmbIdTipoPropietarioEsSQL)
        Me.uxgbxOculto.Controls.Add(Me.uxbtnVerPlantillaProcedimientoSQL)
        Me.uxgbxOculto.Controls.Add(Me.uxcmbRequiereParametros)
        Me.uxgbxOculto.Controls.Add(Me.uxtxtProcedimientoSQL)
        Me.uxgbxOculto.Controls.Add(Me.uxcmbIdTipoAccesoAviso)
        Me.uxgbxOculto.Controls.Add(Me.uxcmbIdTipoMetodoEnvio)
        Me.uxgbxOculto.Controls.Add(Me.uxcmbIdTipoPropietario)
        Me.uxgbxOculto.Location = New System.Drawing.Point(533, 409)
        Me.uxgbxOculto.Name = "uxgbxOculto"
        Me.uxgbxOculto.Size = New System.Drawing.Size(478, 261)
        Me.uxgbxOculto.TabIndex = 3
        Me.uxgbxOculto.TabStop = False
        Me.uxgbxOculto.Visible = False
        '
        'uxgrdParametros
        '
        Me.uxgrdParametros.AllowUserToAddRows = False
        Me.uxgrdParametros.AllowUserToDeleteRows = False
        Me.uxgrdParametros.CampoId = "IdParametro"
        Me.uxgrdParametros.CampoOrdenacion = Nothing
        Me.uxgrdParametros.CargarDatosAlIniciar = False
        Me.uxgrdParametros.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdParametros.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdParametro, Me.uxColumnNombreParametro, Me.uxColumnNombreCampo})
        Me.uxgrdParametros.Location = New System.Drawing.Point(7, 162)
        Me.uxgrdParametros.Name = "uxgrdParametros"
        Me.uxgrdParametros.ParametroId = "@IdParametro"
        ParametroGuardar1.NombreColumna = "NombreParametro"
        ParametroGuardar1.NombreParametro = "@NombreParametro"
        ParametroGuardar1.TipoDato = System.Data.SqlDbType.VarChar
        ParametroGuardar1.ValorPorDefecto = Nothing
        ParametroGuardar2.NombreColumna = "NombreCampo"
        ParametroGuardar2.NombreParametro = "@NombreCampo"
        ParametroGuardar2.TipoDato = System.Data.SqlDbType.VarChar
        ParametroGuardar2.ValorPorDefecto = Nothing
        ParametroGuardar3.NombreColumna = "IdAviso"
        ParametroGuardar3.NombreParametro = "@IdAviso"
        ParametroGuardar3.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar3.ValorPorDefecto = Nothing
        ParametroGuardar4.NombreColumna = "IdIdentidad"
        ParametroGuardar4.NombreParametro = "@IdIdentidad"
        ParametroGuardar4.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar4.ValorPorDefecto = Nothing
        Me.uxgrdParametros.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxgrdParametros.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxgrdParametros.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxgrdParametros.ParametrosGuardar.Add(ParametroGuardar4)
        Me.uxgrdParametros.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdAviso", System.Data.SqlDbType.Int))
        Me.uxgrdParametros.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdParametros.ProcDelete = "up_av_Parametros_Delete"
        Me.uxgrdParametros.ProcInsert = "up_av_Parametros_Insert"
        Me.uxgrdParametros.ProcSelect = "up_av_Parametros_Select"
        Me.uxgrdParametros.ProcUpdate = "up_av_Parametros_Update"
        Me.uxgrdParametros.RedimensionarConRuedaRaton = False
        Me.uxgrdParametros.Size = New System.Drawing.Size(451, 93)
        Me.uxgrdParametros.TabIndex = 10
        '
        'uxColumnIdParametro
        '
        Me.uxColumnIdParametro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdParametro.DataPropertyName = "IdParametro"
        Me.uxColumnIdParametro.HeaderText = "IdParametro"
        Me.uxColumnIdParametro.Name = "uxColumnIdParametro"
        Me.uxColumnIdParametro.Visible = False
        '
        'uxColumnNombreParametro
        '
        Me.uxColumnNombreParametro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreParametro.DataPropertyName = "NombreParametro"
        Me.uxColumnNombreParametro.HeaderText = "Nombre del parámetro"
        Me.uxColumnNombreParametro.Name = "uxColumnNombreParametro"
        Me.uxColumnNombreParametro.Width = 155
        '
        'uxColumnNombreCampo
        '
        Me.uxColumnNombreCampo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreCampo.DataPropertyName = "NombreCampo"
        Me.uxColumnNombreCampo.HeaderText = "Nombre del campo del que tomar el valor"
        Me.uxColumnNombreCampo.Name = "uxColumnNombreCampo"
        Me.uxColumnNombreCampo.Width = 230
        '
        'uxcmbEsDestinatario
        '
        Me.uxcmbEsDestinatario.AutoCubrir = False
        Me.uxcmbEsDestinatario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEsDestinatario.CargarConSiNo = True
        Me.uxcmbEsDestinatario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEsDestinatario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbEsDestinatario.Enabled = False
        Me.uxcmbEsDestinatario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbEsDestinatario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEsDestinatario.ForeColor = System.Drawing.Color.DimGray
        Me.uxcmbEsDestinatario.Label.AutoSize = True
        Me.uxcmbEsDestinatario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEsDestinatario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbEsDestinatario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEsDestinatario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEsDestinatario.Label.Size = New System.Drawing.Size(103, 13)
        Me.uxcmbEsDestinatario.Label.TabIndex = 0
        Me.uxcmbEsDestinatario.Label.Text = "Prop. es destinatario"
        Me.uxcmbEsDestinatario.Location = New System.Drawing.Point(3, 62)
        Me.uxcmbEsDestinatario.MargenPanelControles = 0
        Me.uxcmbEsDestinatario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEsDestinatario.MiembroMostrar = ""
        Me.uxcmbEsDestinatario.MiembroValor = ""
        Me.uxcmbEsDestinatario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEsDestinatario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Texto
        Me.uxcmbEsDestinatario.Name = "uxcmbEsDestinatario"
        Me.uxcmbEsDestinatario.NombreCampo = "EsDestinatario"
        Me.uxcmbEsDestinatario.NombreParametro = "@EsDestinatario"
        Me.uxcmbEsDestinatario.ProcSelect = ""
        Me.uxcmbEsDestinatario.SeleccionarSiempre = True
        Me.uxcmbEsDestinatario.Size = New System.Drawing.Size(159, 24)
        Me.uxcmbEsDestinatario.TabIndex = 9
        '
        'uxfndIdTipoAvisoPorEvento
        '
        Me.uxfndIdTipoAvisoPorEvento.AnchoListBox = 0
        Me.uxfndIdTipoAvisoPorEvento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdTipoAvisoPorEvento.AutoCargarDatos = True
        Me.uxfndIdTipoAvisoPorEvento.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdTipoAvisoPorEvento.Buscador = True
        Me.uxfndIdTipoAvisoPorEvento.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Gran
        Me.uxfndIdTipoAvisoPorEvento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdTipoAvisoPorEvento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdTipoAvisoPorEvento.ControlEnlazado = Nothing
        Me.uxfndIdTipoAvisoPorEvento.DataTable = Nothing
        Me.uxfndIdTipoAvisoPorEvento.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndIdTipoAvisoPorEvento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdTipoAvisoPorEvento.ForeColor = System.Drawing.Color.DimGray
        Me.uxfndIdTipoAvisoPorEvento.Label.AutoSize = True
        Me.uxfndIdTipoAvisoPorEvento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdTipoAvisoPorEvento.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdTipoAvisoPorEvento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdTipoAvisoPorEvento.Label.Name = "uxlblFiltro"
        Me.uxfndIdTipoAvisoPorEvento.Label.Size = New System.Drawing.Size(110, 13)
        Me.uxfndIdTipoAvisoPorEvento.Label.TabIndex = 0
    End Sub

End Class
