<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContratosFormacionDocumentosModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxchkDocContratoOProrroga = New System.Windows.Forms.CheckBox
        Me.uxchkDocComunicacionAcuerdoFormacion = New System.Windows.Forms.CheckBox
        Me.uxchkDocTituloESO = New System.Windows.Forms.CheckBox
        Me.uxchkDocCertificadoTelrivel = New System.Windows.Forms.CheckBox
        Me.uxchkDocAutorizacionBancaria = New System.Windows.Forms.CheckBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(229, 201)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(295, 201)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBox.Controls.Add(Me.uxchkDocContratoOProrroga)
        Me.uxGroupBox.Controls.Add(Me.uxchkDocComunicacionAcuerdoFormacion)
        Me.uxGroupBox.Controls.Add(Me.uxchkDocTituloESO)
        Me.uxGroupBox.Controls.Add(Me.uxchkDocCertificadoTelrivel)
        Me.uxGroupBox.Controls.Add(Me.uxchkDocAutorizacionBancaria)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(343, 183)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de los documentos"
        '
        'uxchkDocContratoOProrroga
        '
        Me.uxchkDocContratoOProrroga.AutoSize = True
        Me.uxchkDocContratoOProrroga.Location = New System.Drawing.Point(25, 36)
        Me.uxchkDocContratoOProrroga.Name = "uxchkDocContratoOProrroga"
        Me.uxchkDocContratoOProrroga.Size = New System.Drawing.Size(252, 17)
        Me.uxchkDocContratoOProrroga.TabIndex = 0
        Me.uxchkDocContratoOProrroga.Text = "Fotocopia del contrato de trabajo o la prórroga"
        Me.uxchkDocContratoOProrroga.UseVisualStyleBackColor = True
        '
        'uxchkDocComunicacionAcuerdoFormacion
        '
        Me.uxchkDocComunicacionAcuerdoFormacion.AutoSize = True
        Me.uxchkDocComunicacionAcuerdoFormacion.Location = New System.Drawing.Point(25, 59)
        Me.uxchkDocComunicacionAcuerdoFormacion.Name = "uxchkDocComunicacionAcuerdoFormacion"
        Me.uxchkDocComunicacionAcuerdoFormacion.Size = New System.Drawing.Size(297, 17)
        Me.uxchkDocComunicacionAcuerdoFormacion.TabIndex = 1
        Me.uxchkDocComunicacionAcuerdoFormacion.Text = "Original de la comunicación de acuerdo para la formación"
        Me.uxchkDocComunicacionAcuerdoFormacion.UseVisualStyleBackColor = True
        '
        'uxchkDocTituloESO
        '
        Me.uxchkDocTituloESO.AutoSize = True
        Me.uxchkDocTituloESO.Location = New System.Drawing.Point(25, 82)
        Me.uxchkDocTituloESO.Name = "uxchkDocTituloESO"
        Me.uxchkDocTituloESO.Size = New System.Drawing.Size(239, 17)
        Me.uxchkDocTituloESO.TabIndex = 2
        Me.uxchkDocTituloESO.Text = "Fotocopia del título de Educación Secundaria"
        Me.uxchkDocTituloESO.UseVisualStyleBackColor = True
        '
        'uxchkDocCertificadoTelrivel
        '
        Me.uxchkDocCertificadoTelrivel.AutoSize = True
        Me.uxchkDocCertificadoTelrivel.Location = New System.Drawing.Point(25, 128)
        Me.uxchkDocCertificadoTelrivel.Name = "uxchkDocCertificadoTelrivel"
        Me.uxchkDocCertificadoTelrivel.Size = New System.Drawing.Size(163, 17)
        Me.uxchkDocCertificadoTelrivel.TabIndex = 4
        Me.uxchkDocCertificadoTelrivel.Text = "Certificado Telrivel (3 copias)"
        Me.uxchkDocCertificadoTelrivel.UseVisualStyleBackColor = True
        '
        'uxchkDocAutorizacionBancaria
        '
        Me.uxchkDocAutorizacionBancaria.AutoSize = True
        Me.uxchkDocAutorizacionBancaria.Location = New System.Drawing.Point(25, 105)
        Me.uxchkDocAutorizacionBancaria.Name = "uxchkDocAutorizacionBancaria"
        Me.uxchkDocAutorizacionBancaria.Size = New System.Drawing.Size(129, 17)
        Me.uxchkDocAutorizacionBancaria.TabIndex = 3
        Me.uxchkDocAutorizacionBancaria.Text = "Autorización bancaria"
        Me.uxchkDocAutorizacionBancaria.UseVisualStyleBackColor = True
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
        'ContratosFormacionDocumentosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(369, 266)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(377, 300)
        Me.Name = "ContratosFormacionDocumentosModiForm"
        Me.NombreId = "@IdContratoFormacion"
        Me.NombreIdRegistro = "IdContratoFormacion"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cf_ContratosFormacion_Select_Documentos"
        Me.ProcUpdate = "up_cf_ContratosFormacion_Update_Documentos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Albaran16"
        Me.Text = "Documentación del contrato de formación"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxchkDocAutorizacionBancaria As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDocCertificadoTelrivel As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDocContratoOProrroga As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDocComunicacionAcuerdoFormacion As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDocTituloESO As System.Windows.Forms.CheckBox

End Class
