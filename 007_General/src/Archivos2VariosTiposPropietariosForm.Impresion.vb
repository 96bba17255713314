' Prints the file attached to a record, sent here as a DataRow. ImprimirArchivo uses the row's
' ModoTrabajo and ModoGuardado to find a readable local path, either on the work route or as a
' copy downloaded to the temporary folder, then opens VisualizadorForm in print mode on it.
' ImprimirPDF instead sends a path straight to the shell's print verb.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Windows.Forms.ListViewItem
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports Recursos
Imports Recursos.Datos
Imports Recursos.Comun
Imports Recursos.Comun.Datos

Partial Public Class Archivos2VariosTiposPropietariosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Private Sub ImprimirArchivo(ByVal Datarow As DataRow)
        Dim ofrmV As New VisualizadorForm
        Try
            ' Only modes 1 and 2 print anything; modes 0 and 4 fall through silently, and mode 3
            ' shows a message and exits.
            Select Case CInt(Datarow("ModoTrabajo"))
                Case 0
                Case 4

                Case 3
                    MsgBox("Las carpetas de trabajo no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                    Exit Sub

                Case 1, 2
                    If IsNullOrNothing(Datarow("Documento"), "").ToString = "" Then
                        MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Abrir")
                        Exit Sub
                    End If

                    ' A null ModoGuardado becomes 0.
                    Dim nModoG As ModuloArchivos.TipoModoGuardado = CInt(IsNullOrNothing(Datarow("ModoGuardado"), 0))
                    If nModoG = ModuloArchivos.TipoModoGuardado.enRutasTrabajo Then
                        ' RutaDestino and Documento are joined with no separator added, so
                        ' RutaDestino must already end with one.
                        If Not My.Computer.FileSystem.FileExists(Datarow("RutaDestino") & Datarow("Documento")) Then
                            MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", MsgBoxStyle.Information, "Imprimir")
                            Exit Sub
                        Else
                            ofrmV.Ruta = Datarow("RutaDestino") & Datarow("Documento")
                        End If
                    Else
                        ' RUTA DESTINO NO ENCONTRADA O SIN IMPRESORA DISPONIBLE. Se opta por bajar el archivo a la carpeta temporal y desde ahí imprimirlo.
                        If Not IO.Directory.Exists(sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) Then
                            ' The trailing backslash is added only when missing, so "C:\Tmp" and
                            ' "C:\Tmp\" give the same folder.
                            IO.Directory.CreateDirectory(sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\"))
                        End If
                        ' The copy is named with IdArchivo in front, so record 42 with "a.pdf"
                        ' becomes "42a.pdf", which keeps same-named documents of different records
                        ' apart.
                        If BajarArchivo(CInt(Datarow("IdArchivo")), sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & Datarow("IdArchivo") & Datarow("Documento"), False, False) Then
                            ofrmV.Ruta = sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & Datarow("IdArchivo") & Datarow("Documento")
                        Else
                            Exit Sub
                        End If
                    End If
                    ofrmV.CargarProceso = False
                    ofrmV.Imprimir = True
                    ofrmV.ShowDialog()
            End Select
            Exit Sub
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        Finally
            ' Finally disposes the viewer on every path, including each early Exit Sub and any
            ' logged exception.
            ofrmV.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Prints a file on the default printer through the program the system gives it.
    ''' </summary>
    Private Sub ImprimirPDF(ByVal ruta As String)
        ' The "print" verb only works through the shell, which is why UseShellExecute is True.
        Process.Start(New ProcessStartInfo(ruta) With {.Verb = "print", .UseShellExecute = True, .CreateNoWindow = True})
    End Sub

End Class
