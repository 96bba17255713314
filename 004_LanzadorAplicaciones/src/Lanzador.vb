''' <summary>
''' Launches the program named after a /p switch with a hidden window and waits for it to end, or
''' prints usage to the console. Main walks the arguments in order, and the first /p followed by a
''' value starts one process and ends the loop. ImprimirAyuda is printed for /?, for no arguments,
''' and for a /p with nothing after it.
''' </summary>
Module Lanzador

    Sub Main(ByVal args() As String)

        If args.Length > 0 Then

            For i = 0 To args.Length - 1

                If args(i) = "/?" Then
                    ImprimirAyuda()
                End If
                'Control de argumento /p
                If args(i) = "/p" Then

                    ' Needs an element after /p: with 3 arguments and /p at index 2, 3 >= 4 fails.
                    If args.Length >= i + 2 Then
                        Dim App As New Process
                        App.StartInfo.FileName = args(i + 1)
                        App.EnableRaisingEvents = True
                        App.StartInfo.WindowStyle = ProcessWindowStyle.Hidden

                        'Control de parametro de la aplicacion a ejecutar
                        If args.Length >= i + 4 AndAlso args(i + 2) = "/a" AndAlso args(i + 3) <> String.Empty Then
                            ' Only an /a right after the program name counts, and only the single
                            ' argument after it is passed.
                            App.StartInfo.Arguments = args(i + 3)
                        End If
                        ' IntPtr.Size is 8 in a 64-bit process and 4 in a 32-bit one, so a path
                        ' tagged for the other bitness is switched to match; Replace changes every
                        ' occurrence.
                        If IntPtr.Size = 8 AndAlso InStr(App.StartInfo.FileName, "_x86") Then
                            App.StartInfo.FileName = App.StartInfo.FileName.Replace("_x86", "_x64")
                        Else
                            If IntPtr.Size = 4 AndAlso InStr(App.StartInfo.FileName, "_x64") Then
                                App.StartInfo.FileName = App.StartInfo.FileName.Replace("_x64", "_x86")
                            End If
                        End If
                        If FileIO.FileSystem.FileExists(App.StartInfo.FileName) = False Then
                            ' A name not found as given is retried under the launcher's own
                            ' directory.
                            App.StartInfo.FileName = My.Application.Info.DirectoryPath + "\" + App.StartInfo.FileName
                            If FileIO.FileSystem.FileExists(App.StartInfo.FileName) = False Then
                                MsgBox("No se ha encontrado el programa:" + App.StartInfo.FileName + ".", MsgBoxStyle.Information)
                                Exit Sub
                            End If
                        End If
                        App.Start()
                        ' Polls once a second until the child exits, then Exit For ignores any
                        ' later /p.
                        While App.HasExited = False
                            Threading.Thread.Sleep(1000)
                        End While
                        Exit For
                    Else
                        ' The loop goes on after this message, so later arguments are still
                        ' checked.
                        MsgBox("No se ha pasado como parametro el nombre del programa.Argumentos:" & args.Length, MsgBoxStyle.Information)
                        ImprimirAyuda()
                    End If

                End If
            Next

        Else
            ImprimirAyuda()
        End If
    End Sub

    Public Sub ImprimirAyuda()
        Console.WriteLine("/?" + vbTab + "Ayuda")
        Console.WriteLine("/p Ruta Programa" + vbTab + "Programa a ejecutar")
        Console.WriteLine("/p Ruta Programa /a ""Argumentos""" + vbTab + "Ejecutado con los argumentos(deben estar entre comillas)")
    End Sub

End Module
