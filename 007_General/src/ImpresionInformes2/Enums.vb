' Enumerations that select report generation mode, storage destination, save format, action to
' perform and sending method; they hold no logic.
Namespace ImpresionInformes2
  
    Public Enum TipoGeneracion
        Simple
        SegunElementosOrigen
    End Enum
    Public Enum TipoGuardado
        EnDisco
        EnBBDD
    End Enum
    Public Enum OpcionesGuardarComo
        FormatoOrigen
        PDF
    End Enum
    Public Enum Accion
        Visualizar
        Imprimir
        Guardar
        Enviar
    End Enum
    Public Enum TipoEnvio
        ConOutlook
        SinOutlook
        Net
    End Enum

End Namespace
