Imports System.IO
Imports NUnit.Framework

' The loader starts the updater Actualizacion.exe under the ProgramFiles folder with the arguments it builds.
' (The namespace Pruebas comes from the project's RootNamespace.)
<TestFixture>
Public Class LoaderActualizacionTests

    <Test>
    Public Sub LanzaElActualizadorConSusArgumentos()
        Dim bin = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        Dim programas = Path.Combine(Path.GetTempPath(), "Programas_" & Guid.NewGuid().ToString("N"))
        Dim actualizador = Path.Combine(programas, "Galvara Ingeniería Avanzada S.L", "Actualizador")
        Directory.CreateDirectory(actualizador)
        Try
            ' The stand-in for the updater records its arguments in Actualizacion.log beside itself.
            File.Copy(Path.Combine(bin, "Actualizacion.exe"), Path.Combine(actualizador, "Actualizacion.exe"))
            Dim registro = Path.Combine(actualizador, "Actualizacion.log")

            Dim info As New ProcessStartInfo("mono", """" & Path.Combine(bin, "LoaderActualizacion.exe") & """")
            info.UseShellExecute = False
            info.EnvironmentVariables("ProgramFiles(x86)") = programas
            info.EnvironmentVariables("ProgramFiles") = programas
            Using p = Process.Start(info)
                If Not p.WaitForExit(30000) Then
                    p.Kill()
                    Assert.Fail("El cargador no terminó.")
                End If
            End Using

            ' The loader does not wait for the updater: give it a moment to write.
            Dim limite = DateTime.Now.AddSeconds(20)
            While Not File.Exists(registro) AndAlso DateTime.Now < limite
                Threading.Thread.Sleep(200)
            End While
            Threading.Thread.Sleep(200)
            Assert.That(File.Exists(registro), "No se ha lanzado el actualizador.")
            Assert.That(File.ReadAllLines(registro), [Is].EqualTo({"/p 3", "/e CFormac",
                "/d " & bin & "\Actualizacion\Temp", "/r " & bin, "/n Contratos de Formación"}))
        Finally
            Directory.Delete(programas, True)
        End Try
    End Sub

End Class
