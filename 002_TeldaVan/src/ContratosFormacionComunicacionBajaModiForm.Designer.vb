<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContratosFormacionComunicacionBajaModiForm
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
        Dim ToolTip1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTip2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTip3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxlblFechaComunicacionBaja = New System.Windows.Forms.Label
        Me.uxpckFechaComunicacionBaja = New System.Windows.Forms.DateTimePicker
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(228, 101)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(294, 101)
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
        Me.uxGroupBox.Controls.Add(Me.uxlblFechaComunicacionBaja)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaComunicacionBaja)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(342, 83)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de la comunicación de baja o fin de contrato"
        '
        'uxlblFechaComunicacionBaja
        '
        Me.uxlblFechaComunicacionBaja.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxlblFechaComunicacionBaja.AutoSize = True
        Me.uxlblFechaComunicacionBaja.Location = New System.Drawing.Point(38, 40)
        Me.uxlblFechaComunicacionBaja.Name = "uxlblFechaComunicacionBaja"
        Me.uxlblFechaComunicacionBaja.Size = New System.Drawing.Size(172, 13)
        Me.uxlblFechaComunicacionBaja.TabIndex = 0
        Me.uxlblFechaComunicacionBaja.Text = "Fecha de envío de la comunicación"
        '
        'uxpckFechaComunicacionBaja
        '
        Me.uxpckFechaComunicacionBaja.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxpckFechaComunicacionBaja.Checked = False
        Me.uxpckFechaComunicacionBaja.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaComunicacionBaja.Location = New System.Drawing.Point(216, 36)
        Me.uxpckFechaComunicacionBaja.Name = "uxpckFechaComunicacionBaja"
        Me.uxpckFechaComunicacionBaja.ShowCheckBox = True
        Me.uxpckFechaComunicacionBaja.Size = New System.Drawing.Size(97, 21)
        Me.uxpckFechaComunicacionBaja.TabIndex = 1
        Me.uxpckFechaComunicacionBaja.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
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
        'ContratosFormacionComunicacionBajaModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(368, 166)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(376, 200)
        Me.Name = "ContratosFormacionComunicacionBajaModiForm"
        Me.NombreId = "@IdContratoFormacion"
        Me.NombreIdRegistro = "IdContratoFormacion"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cf_ContratosFormacion_Select_ComunicacionBaja"
        Me.ProcUpdate = "up_cf_ContratosFormacion_Update_ComunicacionBaja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CheckSiRojo16"
        Me.Text = "Modificar fecha de comunicación de baja"
        ToolTip1.Control = Me.uxbtnGuardar
        ToolTip1.Texto = "Guarda los cambios realizados."
        ToolTip2.Control = Me.uxbtnSalir
        ToolTip2.Texto = "Cierra el formulario actual."
        ToolTip3.Control = Nothing
        ToolTip3.Texto = "Imprimir la comunicación de fin de contrato"
        Me.ToolTipColeccion.Add(ToolTip1)
        Me.ToolTipColeccion.Add(ToolTip2)
        Me.ToolTipColeccion.Add(ToolTip3)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblFechaComunicacionBaja As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaComunicacionBaja As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
End Class
