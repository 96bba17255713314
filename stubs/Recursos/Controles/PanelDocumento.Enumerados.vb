Partial Public Class PanelDocumento
    ''' <summary>Whose document it is: a person, a company, or a person acting for a company.</summary>
    Public Enum TipoPersonaDocumento
        Fisica
        FisicaRepresentante
        Juridica
        PersonaJuridica = Juridica
    End Enum
End Class
