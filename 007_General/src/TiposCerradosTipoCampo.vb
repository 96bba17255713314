''' <summary>
''' The custom field types that carry possible values, as CamposEspecificosModiForm names them:
''' Arbol is a list of values (TiposCamposEspecificos.Valores) and Multarbol a tree of values
''' (TiposCamposEspecificos.Arbol).
''' </summary>
Public Enum TiposCerradosTipoCampo
    Arbol = 56
    Multarbol = 87
End Enum
