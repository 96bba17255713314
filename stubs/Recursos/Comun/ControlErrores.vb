Namespace Comun
    ''' <summary>Writes errors to a log in the program's folder and tells the user.</summary>
    Public Module ControlErrores
        Public Sub Log(ByVal ex As Exception, ByVal origen As Object, Optional ByVal mostrar As Boolean = True, Optional ByVal contexto As String = "")
            Dim nombre As String = If(origen Is Nothing, String.Empty, If(TypeOf origen Is String, CStr(origen), origen.GetType().FullName))
            Try
                IO.File.AppendAllText(IO.Path.Combine(GLOBAL_Ruta, "Errores.log"),
                    String.Format("{0:yyyy-MM-dd HH:mm:ss} [{1}] {2} {3}{4}{5}{4}", Now, nombre, contexto, ex.Message, Environment.NewLine, ex.ToString()))
            Catch
            End Try
            If mostrar AndAlso Not GLOBAL_SinMensajes Then
                MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Sub

        Public Sub LogModulo(ByVal ex As Exception, Optional ByVal origen As Object = Nothing, Optional ByVal mostrar As Boolean = True, Optional ByVal contexto As String = "")
            ' LogModulo(ex, False): the second argument is then whether to tell the user.
            If TypeOf origen Is Boolean Then mostrar = CBool(origen) : origen = Nothing
            Log(ex, origen, mostrar, contexto)
        End Sub
    End Module
End Namespace
