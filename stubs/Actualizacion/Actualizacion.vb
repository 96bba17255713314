' Stand-in for the updater Actualizacion.exe (a host): it only records the arguments it got.
Module Actualizacion

    Sub Main(ByVal args() As String)
        ' One argument a line, in Actualizacion.log beside this program.
        IO.File.AppendAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Actualizacion.log"), args)
    End Sub

End Module
