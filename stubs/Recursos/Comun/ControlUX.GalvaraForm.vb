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

            ''' <summary>Datos.Select for the screens that call it bare, where Control.Select would be found first.</summary>
            Protected Overloads Function [Select](ByVal procedimiento As String, ByVal ParamArray valores() As Object) As DataTable
                Return Datos.Select(procedimiento, valores)
            End Function
        End Class
    End Module
End Namespace
