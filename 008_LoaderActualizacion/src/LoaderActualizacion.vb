''' <summary>
''' Starts an external updater executable with a fixed set of quoted switches and then ends this
''' process. Main reads its own arguments for "/n" and "/m", and CogerRutaArchivosPrograma chooses
''' the Program Files folder where the updater is looked up.
''' </summary>
Module LoaderActualizacion

    <STAThread()>
    <LoaderOptimization(LoaderOptimization.SingleDomain)>
    Sub Main()
        Try
            Dim strParams As New System.Text.StringBuilder
            Dim ds As New DataSet
            Dim strContenidoArchivos As String = String.Empty
            Dim bolSinAviso As Boolean = True
            Dim bolMantener As Boolean = False
            For Each arg As String In My.Application.CommandLineArgs
                ' Any argument starting with "/n" skips the running-instance check below, and "/m"
                ' is passed on to the updater.
                If arg.StartsWith("/n") Then bolSinAviso = False
                If arg.StartsWith("/m") Then bolMantener = True
            Next
            If bolSinAviso Then
                Dim processes() As Process
                'Comprobamos que no puedan abrir dos veces el aplicativo
                processes = Process.GetProcessesByName("Actualizacion")
                ' Only the process name is matched, so any running Actualizacion process stops the
                ' launch.
                If processes.Length <> 0 Then
                    MsgBox("El programa ya se está ejecutando.", MsgBoxStyle.Information, "Atención")
                    End
                End If
            End If

            If bolMantener Then
                strParams.Append("""/m "" ")
            End If
            strParams.Append(" ""/p 3"" ")
            strParams.Append("""/e CFormac"" ")
            strParams.Append("""/d " & My.Application.Info.DirectoryPath & "\Actualizacion\Temp"" ")
            strParams.Append("""/r " & My.Application.Info.DirectoryPath & """ ")
            strParams.Append("""/n Contratos de Formación"" ")
            ' With Wait set to False, the updater is started without waiting and this process ends
            ' at once.
            Shell("""" + IO.Path.Combine(CogerRutaArchivosPrograma(), "Galvara Ingeniería Avanzada S.L", "Actualizador", "Actualizacion.exe") + """" + " " + strParams.ToString(), vbNormalFocus, False, -1)
            End
        Catch ex As Exception
            MsgBox("Atención, ha ocurrido un error: " + ex.Source + " -> " + ex.Message, MsgBoxStyle.Exclamation, "Atención")
            End
        End Try
    End Sub

    Public Function CogerRutaArchivosPrograma() As String
        ' Both a 64-bit process and a 32-bit one under WOW64, which sets PROCESSOR_ARCHITEW6432,
        ' get the x86 folder.
        If IntPtr.Size = 8 OrElse (Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("PROCESSOR_ARCHITEW6432"))) Then
            Return Environment.GetEnvironmentVariable("ProgramFiles(x86)")
        Else
            Return Environment.GetEnvironmentVariable("ProgramFiles")
        End If
    End Function

End Module
