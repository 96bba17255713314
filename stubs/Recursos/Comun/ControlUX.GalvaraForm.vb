Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Base of every screen: gives the designers' tool tips to their controls.</summary>
        Public Class GalvaraForm
            Inherits Form

            Private ReadOnly myToolTip As New ToolTip
            Public ReadOnly Property ToolTipColeccion As New List(Of ToolTipRow)

            ''' <summary>Runs a procedure and returns its rows: the screens call Datos.Select by its bare
            ''' name, which inside a form would otherwise be the control's Select.</summary>
            Public Overloads Function [Select](ByVal procedimiento As String, ByVal ParamArray valores() As Object) As DataTable
                Return Datos.Select(procedimiento, valores)
            End Function

            Protected Overrides Sub OnLoad(ByVal e As EventArgs)
                For Each fila As ToolTipRow In ToolTipColeccion
                    If fila.Control IsNot Nothing Then myToolTip.SetToolTip(fila.Control, fila.Texto)
                Next
                MyBase.OnLoad(e)
            End Sub

            ''' <summary>The value, or porDefecto when it is Nothing or DBNull.</summary>
            Public Shared Function IsNothing(ByVal valor As Object, ByVal porDefecto As Object) As Object
                Return Datos.IsNullOrNothing(valor, porDefecto)
            End Function

            Public Shared Function IsNothing(ByVal valor As Object) As Boolean
                Return valor Is Nothing
            End Function
        End Class
    End Module
End Namespace
