Namespace Compatibilidad

    ''' <summary>Holder of the calls of a list screen to its edit screen, kept by the list of CRM clients.</summary>
    Public Class CallFormHelper
    End Class
End Namespace
