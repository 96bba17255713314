<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Archivos2MultipleForm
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
        uxTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.SuspendLayout()
        '
        'uxTableLayoutPanel
        '
        uxTableLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        uxTableLayoutPanel.AutoScroll = True
        uxTableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        uxTableLayoutPanel.ColumnCount = 1
        uxTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        uxTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        uxTableLayoutPanel.Location = New System.Drawing.Point(9, 9)
        uxTableLayoutPanel.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        uxTableLayoutPanel.Name = "uxTableLayoutPanel"
        uxTableLayoutPanel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        uxTableLayoutPanel.RowCount = 1
        uxTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 716.0!))
        uxTableLayoutPanel.Size = New System.Drawing.Size(1000, 716)
        uxTableLayoutPanel.TabIndex = 4
        '
        'ArchivosMultipleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(uxTableLayoutPanel)
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ArchivosMultipleForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Presupuesto16"
        Me.Text = "Múltiples archivos"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxTableLayoutPanel As System.Windows.Forms.TableLayoutPanel

End Class
