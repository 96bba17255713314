''' <summary>
''' Holds two global Boolean flags, both False until some code sets them.
''' </summary>
Public Module Declaraciones

    Public GLOBAL_EnlaceBasicPyme As Boolean
    Public GLOBAL_AvisoActualizacionOpcional As Boolean

End Module
