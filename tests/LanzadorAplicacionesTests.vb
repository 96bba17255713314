Imports System.IO
Imports NUnit.Framework

' The launcher starts the program given with /p, with the arguments of /a, and waits until it ends.
' (The namespace Pruebas comes from the project's RootNamespace.)
<TestFixture>
Public Class LanzadorAplicacionesTests

    <Test>
    Public Sub LanzaElProgramaConSusArgumentosYEspera()
        Dim carpeta = Path.Combine(Path.GetTempPath(), "Lanzador_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Try
            ' The program to start writes its arguments only after a second, so the file is there
            ' when the launcher ends only if the launcher waited for it.
            Dim programa = Path.Combine(carpeta, "lanzado.sh")
            Dim salida = Path.Combine(carpeta, "argumentos.txt")
            File.WriteAllText(programa, "#!/bin/sh" & vbLf & "sleep 1" & vbLf & "printf '%s\n' ""$@"" > '" & salida & "'" & vbLf)
            Process.Start("chmod", "+x """ & programa & """").WaitForExit()

            Dim lanzador = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LanzadorAplicaciones.exe")
            Dim info As New ProcessStartInfo("mono", """" & lanzador & """ /p """ & programa & """ /a ""x y""")
            info.UseShellExecute = False
            Using p = Process.Start(info)
                If Not p.WaitForExit(30000) Then
                    p.Kill()
                    Assert.Fail("El lanzador no terminó.")
                End If
            End Using

            Assert.That(File.Exists(salida), "El lanzador terminó antes que el programa lanzado.")
            Assert.That(File.ReadAllLines(salida), [Is].EqualTo({"x", "y"}))
        Finally
            Directory.Delete(carpeta, True)
        End Try
    End Sub

End Class
