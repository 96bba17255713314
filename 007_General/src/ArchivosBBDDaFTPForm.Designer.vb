<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosBBDDaFTPForm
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
        Me.uxbtnIniciar = New System.Windows.Forms.Button
        Me.uxProgressBar = New System.Windows.Forms.ProgressBar
        Me.uxlblTotal = New System.Windows.Forms.Label
        Me.uxlblArchivo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'uxbtnIniciar
        '
        Me.uxbtnIniciar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnIniciar.Location = New System.Drawing.Point(485, 50)
        Me.uxbtnIniciar.Name = "uxbtnIniciar"
        Me.uxbtnIniciar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnIniciar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnIniciar.TabIndex = 4
        Me.uxbtnIniciar.Tag = "Resumir"
        Me.uxbtnIniciar.Text = "Iniciar"
        Me.uxbtnIniciar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnIniciar.UseVisualStyleBackColor = True
        '
        'uxProgressBar
        '
        Me.uxProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxProgressBar.Location = New System.Drawing.Point(27, 82)
        Me.uxProgressBar.Name = "uxProgressBar"
        Me.uxProgressBar.Size = New System.Drawing.Size(452, 23)
        Me.uxProgressBar.TabIndex = 6
        '
        'uxlblTotal
        '
        Me.uxlblTotal.AutoSize = True
        Me.uxlblTotal.Location = New System.Drawing.Point(24, 28)
        Me.uxlblTotal.Name = "uxlblTotal"
        Me.uxlblTotal.Size = New System.Drawing.Size(0, 13)
        Me.uxlblTotal.TabIndex = 7
        '
        'uxlblArchivo
        '
        Me.uxlblArchivo.AutoSize = True
        Me.uxlblArchivo.Location = New System.Drawing.Point(24, 66)
        Me.uxlblArchivo.Name = "uxlblArchivo"
        Me.uxlblArchivo.Size = New System.Drawing.Size(0, 13)
        Me.uxlblArchivo.TabIndex = 8
        '
        'ArchivosBBDDaFTPForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 141)
        Me.Controls.Add(Me.uxlblArchivo)
        Me.Controls.Add(Me.uxlblTotal)
        Me.Controls.Add(Me.uxProgressBar)
        Me.Controls.Add(Me.uxbtnIniciar)
        Me.Name = "ArchivosBBDDaFTPForm"
        Me.RightToLeftLayout = True
        Me.Tag = "Subida16"
        Me.Text = "Subir archivos en base de datos al FTP predeterminado"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxbtnIniciar As System.Windows.Forms.Button
    Friend WithEvents uxProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents uxlblTotal As System.Windows.Forms.Label
    Friend WithEvents uxlblArchivo As System.Windows.Forms.Label

End Class
