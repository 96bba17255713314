Namespace Comun
    ''' <summary>The server tools of the files screens (enabled by the "HerramientasServidor" setting);
    ''' the screens only hold an instance of it.</summary>
    Public Class HerramientasServidor
    End Class
End Namespace
