Namespace ModuloArchivos
    ''' <summary>Largest size of the images kept, and whether larger ones are reduced.</summary>
    Public Class PropiedadesImagenes
        Public Property AltoMaximo As Integer
        Public Property AnchoMaximo As Integer
        Public Property AutoReducir As Boolean
    End Class
End Namespace
