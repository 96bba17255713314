<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContratosFormacionBajaModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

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
		Dim uxbtnGuardarToolTipRow As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
		Dim uxbtnSalirToolTipRow As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
		Dim ToolTipRow As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
		Me.uxbtnGuardar = New System.Windows.Forms.Button
		Me.uxbtnSalir = New System.Windows.Forms.Button
		Me.uxGroupBox = New System.Windows.Forms.GroupBox
		Me.uxchkBajaRealTelrivel = New System.Windows.Forms.CheckBox
		Me.uxlblFechaSolicitudBaja = New System.Windows.Forms.Label
		Me.uxpckFechaSolicitudBaja = New System.Windows.Forms.DateTimePicker
		Me.uxlblObservacionesBaja = New System.Windows.Forms.Label
		Me.uxtxtObservacionesBaja = New System.Windows.Forms.TextBox
		Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
		Me.uxGroupBox.SuspendLayout()
		CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'uxbtnGuardar
		'
		Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxbtnGuardar.Location = New System.Drawing.Point(335, 201)
		Me.uxbtnGuardar.Name = "uxbtnGuardar"
		Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
		Me.uxbtnGuardar.TabIndex = 2
		Me.uxbtnGuardar.Tag = "Guardar"
		Me.uxbtnGuardar.Text = "Guardar"
		Me.uxbtnGuardar.UseVisualStyleBackColor = True
		'
		'uxbtnSalir
		'
		Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.uxbtnSalir.Location = New System.Drawing.Point(401, 201)
		Me.uxbtnSalir.Name = "uxbtnSalir"
		Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
		Me.uxbtnSalir.TabIndex = 3
		Me.uxbtnSalir.Tag = "Salir"
		Me.uxbtnSalir.Text = "Salir"
		Me.uxbtnSalir.UseVisualStyleBackColor = True
		'
		'uxGroupBox
		'
		Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxGroupBox.Controls.Add(Me.uxchkBajaRealTelrivel)
		Me.uxGroupBox.Controls.Add(Me.uxlblFechaSolicitudBaja)
		Me.uxGroupBox.Controls.Add(Me.uxpckFechaSolicitudBaja)
		Me.uxGroupBox.Controls.Add(Me.uxlblObservacionesBaja)
		Me.uxGroupBox.Controls.Add(Me.uxtxtObservacionesBaja)
		Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
		Me.uxGroupBox.Name = "uxGroupBox"
		Me.uxGroupBox.Size = New System.Drawing.Size(449, 183)
		Me.uxGroupBox.TabIndex = 0
		Me.uxGroupBox.TabStop = False
		Me.uxGroupBox.Text = "Datos de la baja"
		'
		'uxchkBajaRealTelrivel
		'
		Me.uxchkBajaRealTelrivel.AutoSize = True
		Me.uxchkBajaRealTelrivel.Location = New System.Drawing.Point(214, 23)
		Me.uxchkBajaRealTelrivel.Name = "uxchkBajaRealTelrivel"
		Me.uxchkBajaRealTelrivel.Size = New System.Drawing.Size(103, 17)
		Me.uxchkBajaRealTelrivel.TabIndex = 2
		Me.uxchkBajaRealTelrivel.Text = "Baja real Telrivel"
		Me.uxchkBajaRealTelrivel.UseVisualStyleBackColor = True
		'
		'uxlblFechaSolicitudBaja
		'
		Me.uxlblFechaSolicitudBaja.AutoSize = True
		Me.uxlblFechaSolicitudBaja.Location = New System.Drawing.Point(14, 24)
		Me.uxlblFechaSolicitudBaja.Name = "uxlblFechaSolicitudBaja"
		Me.uxlblFechaSolicitudBaja.Size = New System.Drawing.Size(36, 13)
		Me.uxlblFechaSolicitudBaja.TabIndex = 0
		Me.uxlblFechaSolicitudBaja.Text = "Fecha"
		'
		'uxpckFechaSolicitudBaja
		'
		Me.uxpckFechaSolicitudBaja.Checked = False
		Me.uxpckFechaSolicitudBaja.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.uxpckFechaSolicitudBaja.Location = New System.Drawing.Point(98, 20)
		Me.uxpckFechaSolicitudBaja.Name = "uxpckFechaSolicitudBaja"
		Me.uxpckFechaSolicitudBaja.ShowCheckBox = True
		Me.uxpckFechaSolicitudBaja.Size = New System.Drawing.Size(97, 21)
		Me.uxpckFechaSolicitudBaja.TabIndex = 1
		Me.uxpckFechaSolicitudBaja.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
		'
		'uxlblObservacionesBaja
		'
		Me.uxlblObservacionesBaja.AutoSize = True
		Me.uxlblObservacionesBaja.Location = New System.Drawing.Point(14, 50)
		Me.uxlblObservacionesBaja.Name = "uxlblObservacionesBaja"
		Me.uxlblObservacionesBaja.Size = New System.Drawing.Size(78, 13)
		Me.uxlblObservacionesBaja.TabIndex = 3
		Me.uxlblObservacionesBaja.Text = "Observaciones"
		'
		'uxtxtObservacionesBaja
		'
		Me.uxtxtObservacionesBaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxtxtObservacionesBaja.Location = New System.Drawing.Point(98, 47)
		Me.uxtxtObservacionesBaja.Multiline = True
		Me.uxtxtObservacionesBaja.Name = "uxtxtObservacionesBaja"
		Me.uxtxtObservacionesBaja.Size = New System.Drawing.Size(332, 116)
		Me.uxtxtObservacionesBaja.TabIndex = 4
		'
		'uxErrorProvider
		'
		Me.uxErrorProvider.BlinkRate = 200
		Me.uxErrorProvider.ContainerControl = Me
		'
		'uxMenuGrid
		'
		Me.uxMenuGrid.Grid = Nothing
		Me.uxMenuGrid.Name = "uxMenuGrid"
		Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
		'
		'ContratosFormacionBajaModiForm
		'
		Me.AcceptButton = Me.uxbtnGuardar
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BotonSalir = Me.uxbtnSalir
		Me.ClientSize = New System.Drawing.Size(475, 266)
		Me.Controls.Add(Me.uxGroupBox)
		Me.Controls.Add(Me.uxbtnGuardar)
		Me.Controls.Add(Me.uxbtnSalir)
		Me.DoubleBuffered = True
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MinimumSize = New System.Drawing.Size(300, 300)
		Me.Name = "ContratosFormacionBajaModiForm"
		Me.NombreId = "@IdContratoFormacion"
		Me.NombreIdRegistro = "IdContratoFormacion"
		Me.ProcDelete = ""
		Me.ProcInsert = ""
		Me.ProcSelect = "up_cf_ContratosFormacion_Select_Baja"
		Me.ProcUpdate = "up_cf_ContratosFormacion_Update_SolicitudBaja"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "ModificarBaja16"
		Me.Text = "Añadir / modificar baja"
		uxbtnGuardarToolTipRow.Control = Me.uxbtnGuardar
		uxbtnGuardarToolTipRow.Texto = "Guarda los cambios realizados."
		uxbtnSalirToolTipRow.Control = Me.uxbtnSalir
		uxbtnSalirToolTipRow.Texto = "Cierra el formulario actual."
		ToolTipRow.Texto = "Imprimir la comunicación de fin de contrato"
		Me.ToolTipColeccion.Add(uxbtnGuardarToolTipRow)
		Me.ToolTipColeccion.Add(uxbtnSalirToolTipRow)
		Me.ToolTipColeccion.Add(ToolTipRow)
		Me.uxGroupBox.ResumeLayout(False)
		Me.uxGroupBox.PerformLayout()
		CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
	Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
	Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
	Friend WithEvents uxlblFechaSolicitudBaja As System.Windows.Forms.Label
	Friend WithEvents uxpckFechaSolicitudBaja As System.Windows.Forms.DateTimePicker
	Friend WithEvents uxlblObservacionesBaja As System.Windows.Forms.Label
	Friend WithEvents uxtxtObservacionesBaja As System.Windows.Forms.TextBox
	Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
	Friend WithEvents uxMenuGrid As Recursos.MenuGrid
	Friend WithEvents uxchkBajaRealTelrivel As System.Windows.Forms.CheckBox
End Class
