<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaLiquidacionesModiForm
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
        Me.components = New System.ComponentModel.Container
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.uxtxtTotal = New Recursos.LabelText
        Me.uxlblRetencion = New System.Windows.Forms.Label
        Me.uxtxtRetencion = New Recursos.LabelText
        Me.uxoptGasto = New Recursos.RadioButtonI
        Me.uxoptIngreso = New Recursos.RadioButtonI
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxtxtImporte = New Recursos.LabelText
        Me.uxtxtConcepto = New Recursos.LabelText
        Me.uxpckFecha = New Recursos.LabelDate
        Me.uxcmbTesoreria = New Recursos.LabelCombo
        Me.uxcmbSociedad = New General.LabelComboSociedad
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(443, 195)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(509, 195)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.Label2)
        Me.uxgbx.Controls.Add(Me.uxtxtTotal)
        Me.uxgbx.Controls.Add(Me.uxlblRetencion)
        Me.uxgbx.Controls.Add(Me.uxtxtRetencion)
        Me.uxgbx.Controls.Add(Me.uxoptGasto)
        Me.uxgbx.Controls.Add(Me.uxoptIngreso)
        Me.uxgbx.Controls.Add(Me.Label1)
        Me.uxgbx.Controls.Add(Me.uxtxtImporte)
        Me.uxgbx.Controls.Add(Me.uxtxtConcepto)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxcmbTesoreria)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(570, 230)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la liquidación"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(528, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "€"
        '
        'uxtxtTotal
        '
        Me.uxtxtTotal.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTotal.Bloqueado = True
        Me.uxtxtTotal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTotal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTotal.Enabled = False
        Me.uxtxtTotal.Estilo = Recursos.LabelBase.EstiloControl.xTextBoxI
        Me.uxtxtTotal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTotal.Formato = "N2"
        Me.uxtxtTotal.ForzarCero = True
        Me.uxtxtTotal.Label.AutoSize = True
        Me.uxtxtTotal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTotal.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtTotal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTotal.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTotal.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxtxtTotal.Label.TabIndex = 0
        Me.uxtxtTotal.Label.Text = "Total"
        Me.uxtxtTotal.Location = New System.Drawing.Point(308, 147)
        Me.uxtxtTotal.MargenPanelControles = -60
        Me.uxtxtTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTotal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTotal.Name = "uxtxtTotal"
        Me.uxtxtTotal.NombreCampo = "Total"
        Me.uxtxtTotal.NombreParametro = "@Total"
        Me.uxtxtTotal.Size = New System.Drawing.Size(217, 24)
        Me.uxtxtTotal.TabIndex = 30
        Me.uxtxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtTotal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Moneda
        '
        'uxlblRetencion
        '
        Me.uxlblRetencion.AutoSize = True
        Me.uxlblRetencion.Location = New System.Drawing.Point(213, 151)
        Me.uxlblRetencion.Name = "uxlblRetencion"
        Me.uxlblRetencion.Size = New System.Drawing.Size(13, 13)
        Me.uxlblRetencion.TabIndex = 29
        Me.uxlblRetencion.Text = "€"
        '
        'uxtxtRetencion
        '
        Me.uxtxtRetencion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRetencion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRetencion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRetencion.Estilo = Recursos.LabelBase.EstiloControl.xTextBoxI
        Me.uxtxtRetencion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtRetencion.Formato = "N2"
        Me.uxtxtRetencion.ForzarCero = True
        Me.uxtxtRetencion.Label.AutoSize = True
        Me.uxtxtRetencion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRetencion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtRetencion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRetencion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRetencion.Label.Size = New System.Drawing.Size(55, 13)
        Me.uxtxtRetencion.Label.TabIndex = 0
        Me.uxtxtRetencion.Label.Text = "Retención"
        Me.uxtxtRetencion.Location = New System.Drawing.Point(15, 147)
        Me.uxtxtRetencion.MargenPanelControles = -40
        Me.uxtxtRetencion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRetencion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRetencion.Name = "uxtxtRetencion"
        Me.uxtxtRetencion.NombreCampo = "Retencion"
        Me.uxtxtRetencion.NombreParametro = "@Retencion"
        Me.uxtxtRetencion.Size = New System.Drawing.Size(195, 24)
        Me.uxtxtRetencion.TabIndex = 28
        Me.uxtxtRetencion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtRetencion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Moneda
        '
        'uxoptGasto
        '
        Me.uxoptGasto.AutoSize = True
        Me.uxoptGasto.Location = New System.Drawing.Point(376, 125)
        Me.uxoptGasto.Name = "uxoptGasto"
        Me.uxoptGasto.Size = New System.Drawing.Size(53, 17)
        Me.uxoptGasto.TabIndex = 27
        Me.uxoptGasto.Text = "Gasto"
        Me.uxoptGasto.UseVisualStyleBackColor = True
        '
        'uxoptIngreso
        '
        Me.uxoptIngreso.AutoSize = True
        Me.uxoptIngreso.Checked = True
        Me.uxoptIngreso.Location = New System.Drawing.Point(308, 125)
        Me.uxoptIngreso.Name = "uxoptIngreso"
        Me.uxoptIngreso.Size = New System.Drawing.Size(62, 17)
        Me.uxoptIngreso.TabIndex = 26
        Me.uxoptIngreso.TabStop = True
        Me.uxoptIngreso.Text = "Ingreso"
        Me.uxoptIngreso.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(213, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "€"
        '
        'uxtxtImporte
        '
        Me.uxtxtImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtImporte.Estilo = Recursos.LabelBase.EstiloControl.xTextBoxI
        Me.uxtxtImporte.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtImporte.Formato = "N2"
        Me.uxtxtImporte.ForzarCero = True
        Me.uxtxtImporte.Label.AutoSize = True
        Me.uxtxtImporte.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtImporte.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtImporte.Label.Name = "uxlblEtiqueta"
        Me.uxtxtImporte.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxtxtImporte.Label.TabIndex = 0
        Me.uxtxtImporte.Label.Text = "Importe"
        Me.uxtxtImporte.Location = New System.Drawing.Point(15, 123)
        Me.uxtxtImporte.MargenPanelControles = -40
        Me.uxtxtImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtImporte.Name = "uxtxtImporte"
        Me.uxtxtImporte.NombreCampo = "Importe"
        Me.uxtxtImporte.NombreParametro = "@Importe"
        Me.uxtxtImporte.Size = New System.Drawing.Size(195, 24)
        Me.uxtxtImporte.TabIndex = 24
        Me.uxtxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtImporte.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Moneda
        '
        'uxtxtConcepto
        '
        Me.uxtxtConcepto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtConcepto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtConcepto.Estilo = Recursos.LabelBase.EstiloControl.xTextBoxI
        Me.uxtxtConcepto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtConcepto.Formato = Nothing
        Me.uxtxtConcepto.Label.AutoSize = True
        Me.uxtxtConcepto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtConcepto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtConcepto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtConcepto.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtConcepto.Label.TabIndex = 0
        Me.uxtxtConcepto.Label.Text = "Descripción"
        Me.uxtxtConcepto.Location = New System.Drawing.Point(15, 99)
        Me.uxtxtConcepto.MargenPanelControles = -40
        Me.uxtxtConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtConcepto.Name = "uxtxtConcepto"
        Me.uxtxtConcepto.NombreCampo = "Descripcion"
        Me.uxtxtConcepto.NombreParametro = "@Descripcion"
        Me.uxtxtConcepto.Size = New System.Drawing.Size(526, 24)
        Me.uxtxtConcepto.TabIndex = 23
        Me.uxtxtConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtConcepto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.xTextBoxI
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(15, 75)
        Me.uxpckFecha.MargenPanelControles = -40
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(195, 24)
        Me.uxpckFecha.TabIndex = 22
        '
        'uxcmbTesoreria
        '
        Me.uxcmbTesoreria.AutoCargarDatos = True
        Me.uxcmbTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTesoreria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTesoreria.Estilo = Recursos.LabelBase.EstiloControl.xTextBoxI
        Me.uxcmbTesoreria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTesoreria.Label.AutoSize = True
        Me.uxcmbTesoreria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTesoreria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTesoreria.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTesoreria.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbTesoreria.Label.TabIndex = 0
        Me.uxcmbTesoreria.Label.Text = "Tesorería"
        Me.uxcmbTesoreria.Location = New System.Drawing.Point(15, 51)
        Me.uxcmbTesoreria.MargenPanelControles = -40
        Me.uxcmbTesoreria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTesoreria.MiembroMostrar = "Nombre"
        Me.uxcmbTesoreria.MiembroValor = "IdTesoreria"
        Me.uxcmbTesoreria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTesoreria.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbTesoreria.Name = "uxcmbTesoreria"
        Me.uxcmbTesoreria.NombreCampo = "IdTesoreria"
        Me.uxcmbTesoreria.NombreParametro = "@idTesoreria"
        Me.uxcmbTesoreria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTesoreria.ProcSelect = "up_bp_Tesorerias_Select"
        Me.uxcmbTesoreria.SeleccionarSiempre = True
        Me.uxcmbTesoreria.Size = New System.Drawing.Size(526, 24)
        Me.uxcmbTesoreria.TabIndex = 21
        Me.uxcmbTesoreria.UsarComboEscribe = True
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.xTextBoxI
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(15, 27)
        Me.uxcmbSociedad.MargenPanelControles = -40
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.SeleccionarSiempre = True
        Me.uxcmbSociedad.Size = New System.Drawing.Size(526, 24)
        Me.uxcmbSociedad.TabIndex = 20
        Me.uxcmbSociedad.UsarComboEscribe = True
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'CuentasTesoreriaLiquidacionesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(581, 262)
        Me.ComprobarBloqueoRegistros = True
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.LabelComboIdSociedadBloqueo = Me.uxcmbSociedad
        Me.LabelDateFechaBloqueo = Me.uxpckFecha
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CuentasTesoreriaLiquidacionesModiForm"
        Me.NombreId = "@IdTesoreriaLiquidacion"
        Me.NombreIdRegistro = "IdTesoreriaLiquidacion"
        Me.ProcDelete = "up_Tesorerias_Liquidaciones_Delete"
        Me.ProcInsert = "up_Tesorerias_Liquidaciones_Insert"
        Me.ProcSelect = "up_Tesorerias_Liquidaciones_Select"
        Me.ProcUpdate = "up_Tesorerias_Liquidaciones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Billetes16"
        Me.Text = "Añadir / modificar liquidaciones de comisiones y gastos de cuentas de tesor" & _
            "ería"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxoptGasto As Recursos.RadioButtonI
    Friend WithEvents uxoptIngreso As Recursos.RadioButtonI
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxtxtImporte As Recursos.LabelText
    Friend WithEvents uxtxtConcepto As Recursos.LabelText
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxcmbTesoreria As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxlblRetencion As System.Windows.Forms.Label
    Friend WithEvents uxtxtRetencion As Recursos.LabelText
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents uxtxtTotal As Recursos.LabelText
End Class
