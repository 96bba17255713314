Namespace PlataformasElearning
    ''' <summary>The owner types (up_pe_TiposPropietarios) whose records are linked to e-learning platform instances.</summary>
    Public Enum TiposPropietarios
        AccionesFormativas = 1
        Cursos = 2
    End Enum
End Namespace
