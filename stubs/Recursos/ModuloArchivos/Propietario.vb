Namespace ModuloArchivos
    ''' <summary>A record that owns files: its owner type and id.</summary>
    Public Class Propietario
        Public Property IdTipoPropietario As Integer
        Public Property IdPropietario As Integer
    End Class
End Namespace
