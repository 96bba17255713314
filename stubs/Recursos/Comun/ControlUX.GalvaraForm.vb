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
        End Class
    End Module
End Namespace
