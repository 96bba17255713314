Namespace ModuloArchivos
    ''' <summary>Which ways of working the files screens offer.</summary>
    Public Class PropiedadesModosTrabajoVisibles
        Public Property VerModoAccesoDirecto As Boolean = True
        Public Property VerModoCarpetaTrabajo As Boolean = True
        Public Property VerModoCopiadoArchivo As Boolean = True
    End Class
End Namespace
