''' <summary>A small window with a running progress bar, shown while a long task works.</summary>
Public Class BarraProgresoForm
    Inherits Form

    Public Sub New()
        Controls.Add(New ProgressBar With {.Style = ProgressBarStyle.Marquee, .Dock = DockStyle.Fill})
        Text = "Procesando..."
        Size = New Size(320, 80)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        ControlBox = False
    End Sub
End Class
