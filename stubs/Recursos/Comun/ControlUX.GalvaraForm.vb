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

            ''' <summary>A screen shown inside a control keeps at least one pixel a side, as Windows keeps
            ''' a window: under Mono one docked in a box that its form's layout shrinks to nothing lays
            ''' itself out without end.</summary>
            Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
                If Not TopLevel Then width = Math.Max(1, width) : height = Math.Max(1, height)
                MyBase.SetBoundsCore(x, y, width, height, specified)
            End Sub

            ''' <summary>True (and the user is told) when a lock of the company (up_BloqueosRegistros) reaches
            ''' the record's date; the users assigned to the lock are exempt from it.</summary>
            Protected Function RegistroBloqueado(ByVal idSociedad As Object, ByVal fecha As Object) As Boolean
                If Datos.IsNullOrNothingOrEmpty(idSociedad) OrElse Not IsDate(fecha) Then Return False
                For Each bloqueo As DataRow In Datos.Select("up_BloqueosRegistros_Select", "@IdSociedad", idSociedad).Rows
                    If Not bloqueo.Table.Columns.Contains("FechaFinBloqueo") OrElse Not IsDate(bloqueo("FechaFinBloqueo")) Then Continue For
                    If CDate(fecha).Date > CDate(bloqueo("FechaFinBloqueo")).Date Then Continue For
                    Dim usuarios As DataTable = Datos.Select("up_BloqueosRegistros_Usuarios_Select", "@IdBloqueoRegistro", bloqueo("IdBloqueoRegistro"))
                    If usuarios.Columns.Contains("IdIdentidad") AndAlso usuarios.AsEnumerable().Any(Function(u) Convert.ToString(u("IdIdentidad")) = CStr(GLOBAL_IdIdentidad)) Then Continue For
                    If Not GLOBAL_SinMensajes Then MessageBox.Show(String.Format("El registro está bloqueado hasta el {0:d}.", CDate(bloqueo("FechaFinBloqueo"))), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                Next
                Return False
            End Function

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
