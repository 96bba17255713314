''' <summary>
''' Holds, for one owner type, its id, a display name and the names of the procedures, table and
''' fields that describe it. All properties stay settable, and the constructor only copies its
''' arguments. Note that the constructor takes campoMostrar before campoValor, the reverse of the
''' property order.
''' </summary>
Public Class Propietarios
    Property IdTipoPropietario As Integer
    Property NombreMostrar As String
    Property ProcSelect As String
    Property ProcMiembroValor As String
    Property ProcMiembroMostrar As String
    Property Tabla As String
    Property CampoValor As String
    Property CampoMostrar As String

    Sub New(ByVal idTipoPropietario As Integer,
            ByVal nombreMostrar As String,
            ByVal procSelect As String,
            ByVal procMiembroValor As String,
            ByVal procMiembroMostrar As String,
            ByVal tabla As String,
            ByVal campoMostrar As String,
            ByVal campoValor As String)

        Me.IdTipoPropietario = idTipoPropietario
        Me.NombreMostrar = nombreMostrar
        Me.ProcSelect = procSelect
        Me.ProcMiembroValor = procMiembroValor
        Me.ProcMiembroMostrar = procMiembroMostrar
        Me.Tabla = tabla
        Me.CampoValor = campoValor
        Me.CampoMostrar = campoMostrar
    End Sub
End Class
