Namespace Comun.Threads
    ''' <summary>Runs a task with its argument on a background thread; errors are logged.</summary>
    Public Class ThreadBasico
        Private ReadOnly myFormulario As Control
        Private ReadOnly myTarea As TareaBasicaParametro
        Private ReadOnly myParametro As Object

        Public Sub New(ByVal formulario As Control, ByVal tarea As TareaBasicaParametro, ByVal parametro As Object)
            myFormulario = formulario
            myTarea = tarea
            myParametro = parametro
        End Sub

        Public Sub Inicia()
            Dim hilo As New Threading.Thread(AddressOf Ejecuta)
            hilo.IsBackground = True
            hilo.Start()
        End Sub

        Private Sub Ejecuta()
            Try
                myTarea(myParametro)
            Catch ex As Exception
                ControlErrores.LogModulo(ex, myFormulario, False)
            End Try
        End Sub
    End Class
End Namespace
