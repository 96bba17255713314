Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Base of every screen: gives the designers' tool tips to their controls.</summary>
        Public Class GalvaraForm
            Inherits Form

            Private ReadOnly myToolTip As New ToolTip
            Public ReadOnly Property ToolTipColeccion As New List(Of ToolTipRow)

            Protected Overrides Sub OnLoad(ByVal e As EventArgs)
                For Each fila As ToolTipRow In ToolTipColeccion
                    If fila.Control IsNot Nothing Then myToolTip.SetToolTip(fila.Control, fila.Texto)
                Next
                MyBase.OnLoad(e)
            End Sub
        End Class
    End Module
End Namespace
