Namespace Comun.Threads
    ''' <summary>A task without arguments, run on a form's thread with Invoke.</summary>
    Public Delegate Sub TareaBasica()

    ''' <summary>A task with one argument, run by ThreadBasico or with Invoke.</summary>
    Public Delegate Sub TareaBasicaParametro(ByVal parametro As Object)
End Namespace
