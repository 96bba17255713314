<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosAsignarTipoModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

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
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxbtnNuevo = New System.Windows.Forms.Button()
        Me.uxcmbTipoArchivo = New Recursos.LabelCombo()
        Me.uxbtnAsignar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxbtnNuevo)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoArchivo)
        Me.uxgbx.Location = New System.Drawing.Point(3, 1)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(286, 81)
        Me.uxgbx.TabIndex = 5
        Me.uxgbx.TabStop = False
        '
        'uxbtnNuevo
        '
        Me.uxbtnNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnNuevo.Location = New System.Drawing.Point(260, 34)
        Me.uxbtnNuevo.Name = "uxbtnNuevo"
        Me.uxbtnNuevo.Size = New System.Drawing.Size(25, 24)
        Me.uxbtnNuevo.TabIndex = 112
        Me.uxbtnNuevo.Tag = "Nuevo16"
        Me.uxbtnNuevo.UseVisualStyleBackColor = True
        '
        'uxcmbTipoArchivo
        '
        Me.uxcmbTipoArchivo.AnadirElementoSinAsignar = True
        Me.uxcmbTipoArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoArchivo.AutoCubrir = False
        Me.uxcmbTipoArchivo.AutoGuardar = False
        Me.uxcmbTipoArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoArchivo.Estilo = Recursos.LabelBase.EstiloControl.TextoLista
        Me.uxcmbTipoArchivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoArchivo.FormularioLink = Nothing
        Me.uxcmbTipoArchivo.Label.AutoSize = True
        Me.uxcmbTipoArchivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArchivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoArchivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoArchivo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoArchivo.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxcmbTipoArchivo.Label.TabIndex = 0
        Me.uxcmbTipoArchivo.Label.Text = "Tipo archivo"
        Me.uxcmbTipoArchivo.Location = New System.Drawing.Point(6, 34)
        Me.uxcmbTipoArchivo.MargenPanelControles = -23
        Me.uxcmbTipoArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoArchivo.MiembroMostrar = "Nombre"
        Me.uxcmbTipoArchivo.MiembroValor = "IdArchivoTipo"
        Me.uxcmbTipoArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoArchivo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Desactivada
        Me.uxcmbTipoArchivo.Name = "uxcmbTipoArchivo"
        Me.uxcmbTipoArchivo.NombreCampo = Nothing
        Me.uxcmbTipoArchivo.NombreParametro = Nothing
        Me.uxcmbTipoArchivo.ProcSelect = Nothing
        Me.uxcmbTipoArchivo.Size = New System.Drawing.Size(252, 25)
        Me.uxcmbTipoArchivo.TabIndex = 111
        '
        'uxbtnAsignar
        '
        Me.uxbtnAsignar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAsignar.Location = New System.Drawing.Point(221, 88)
        Me.uxbtnAsignar.Name = "uxbtnAsignar"
        Me.uxbtnAsignar.Size = New System.Drawing.Size(31, 24)
        Me.uxbtnAsignar.TabIndex = 4
        Me.uxbtnAsignar.Tag = "Anadir16"
        Me.uxbtnAsignar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.Location = New System.Drawing.Point(258, 88)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(31, 24)
        Me.uxbtnSalir.TabIndex = 3
        Me.uxbtnSalir.Tag = "Salir16"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'ArchivosAsignarTipoModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(293, 116)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnAsignar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.MaximizeBox = False
        Me.Name = "ArchivosAsignarTipoModiForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "CarpetaNaranja16"
        Me.Text = "Tipo de archivo"
        Me.uxgbx.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoArchivo As Recursos.LabelCombo
    Friend WithEvents uxbtnAsignar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnNuevo As System.Windows.Forms.Button
End Class
