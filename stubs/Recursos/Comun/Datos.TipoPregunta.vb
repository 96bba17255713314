Namespace Comun
    Partial Public Module Datos
        ''' <summary>Answer to a yes/no filter; No_se_aplica leaves the filter out.</summary>
        Public Enum TipoPregunta
            No_se_aplica = -1
        End Enum
    End Module
End Namespace
