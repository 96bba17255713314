Namespace Comun
    Partial Public Module Datos
        ''' <summary>The answer to a yes/no filter, or that the filter does not apply.</summary>
        Public Enum TipoPregunta
            No_se_aplica = -1
        End Enum
    End Module
End Namespace
