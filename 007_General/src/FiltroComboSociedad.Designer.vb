<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FiltroComboSociedad
    Inherits Recursos.FiltroCombo

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.SuspendLayout()
        '
        'uxchkFiltro
        '
        Me.uxchkFiltro.Checked = True
        Me.uxchkFiltro.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkFiltro.Enabled = False
        Me.uxchkFiltro.Size = New System.Drawing.Size(71, 17)
        Me.uxchkFiltro.Text = "Sociedad"
        '
        'FiltroComboSociedad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "FiltroComboSociedad"
        Me.SeleccionarSiempre = True
        Me.Size = New System.Drawing.Size(443, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
