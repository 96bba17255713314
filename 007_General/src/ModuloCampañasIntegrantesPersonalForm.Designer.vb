<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModuloCampañasIntegrantesPersonalForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.uxbtnCancelar = New System.Windows.Forms.Button
        Me.uxbtnAceptar = New System.Windows.Forms.Button
        Me.uxcmbPersonal = New Recursos.LabelCombo
        Me.SuspendLayout()
        '
        'uxbtnCancelar
        '
        Me.uxbtnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnCancelar.Location = New System.Drawing.Point(257, 42)
        Me.uxbtnCancelar.Name = "uxbtnCancelar"
        Me.uxbtnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.uxbtnCancelar.TabIndex = 2
        Me.uxbtnCancelar.Text = "Cancelar"
        Me.uxbtnCancelar.UseVisualStyleBackColor = True
        '
        'uxbtnAceptar
        '
        Me.uxbtnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.uxbtnAceptar.Location = New System.Drawing.Point(176, 42)
        Me.uxbtnAceptar.Name = "uxbtnAceptar"
        Me.uxbtnAceptar.Size = New System.Drawing.Size(75, 23)
        Me.uxbtnAceptar.TabIndex = 3
        Me.uxbtnAceptar.Text = "Aceptar"
        Me.uxbtnAceptar.UseVisualStyleBackColor = True
        '
        'uxcmbPersonal
        '
        Me.uxcmbPersonal.AnadirElementoSinAsignar = True
        Me.uxcmbPersonal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPersonal.AutoCargarDatos = True
        Me.uxcmbPersonal.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPersonal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPersonal.Estilo = Recursos.LabelBase.EstiloControl.[Default]
        Me.uxcmbPersonal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.[Default]
        Me.uxcmbPersonal.FormularioLink = Nothing
        Me.uxcmbPersonal.Label.AutoSize = True
        Me.uxcmbPersonal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonal.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPersonal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPersonal.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPersonal.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbPersonal.Label.TabIndex = 0
        Me.uxcmbPersonal.Label.Text = "Asignado a"
        Me.uxcmbPersonal.Location = New System.Drawing.Point(9, 9)
        Me.uxcmbPersonal.MargenPanelControles = -50
        Me.uxcmbPersonal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPersonal.MiembroMostrar = "Personal"
        Me.uxcmbPersonal.MiembroValor = "IdCampañaPersonal"
        Me.uxcmbPersonal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPersonal.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbPersonal.Name = "uxcmbPersonal"
        Me.uxcmbPersonal.NombreCampo = "IdCampañaPersonal"
        Me.uxcmbPersonal.NombreParametro = "@IdCampañaPersonal"
        Me.uxcmbPersonal.ProcSelect = "up_cp_Campañas_Personal_Select"
        Me.uxcmbPersonal.SeleccionarSiempre = True
        Me.uxcmbPersonal.Size = New System.Drawing.Size(326, 24)
        Me.uxcmbPersonal.TabIndex = 9
        Me.uxcmbPersonal.UsarComboEscribe = True
        '
        'ModuloCampañasIntegrantesPersonalForm
        '
        Me.AcceptButton = Me.uxbtnAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.uxbtnCancelar
        Me.ClientSize = New System.Drawing.Size(344, 77)
        Me.Controls.Add(Me.uxcmbPersonal)
        Me.Controls.Add(Me.uxbtnAceptar)
        Me.Controls.Add(Me.uxbtnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ModuloCampañasIntegrantesPersonalForm"
        Me.Text = "Asignación de personal de campaña"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnCancelar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAceptar As System.Windows.Forms.Button
    Friend WithEvents uxcmbPersonal As Recursos.LabelCombo
End Class
