Namespace ImpresionInformes2
    ' The rest of the report engine that the print screen of version 2 (General's
    ' InformesImpresion3Form) drives; its first part is General's ImpresionInformes2 folder, built here.
    Partial Public Class ImpresionInformes2

        Public Event ProgresoReportado(ByVal sender As Object, ByVal estado As EstadoProgresoEventArgs)

        ''' <summary>
        ''' Covers every report marked to print with the records marked to print (one file a record,
        ''' or one for all of them when the report is paged) and then views, prints, saves or sends
        ''' the files.
        ''' </summary>
        Public Sub Procesar(ByVal accion As Accion)
            Dim informes As DataRow() = DataTableInformes.Select("Imprimir = 'Sí'")
            Dim registros As List(Of DataRow) = DataTableElementosOrigen.Select("Imprimir = 'Sí'").ToList()
            If informes.Length = 0 OrElse registros.Count = 0 Then
                MsgBox("Seleccione al menos un informe y un registro.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If
            Dim cubiertos As New List(Of InformeCubierto)
            For Each filaInforme As DataRow In informes
                Dim informe As InformeBase = CrearInformeDesdeDataRow(filaInforme)
                If informe Is Nothing Then Continue For
                Dim paginado As Boolean = Comun.Datos.CogeTextoSinNulos(filaInforme("TipoImpresion")) = "Paginado"
                Dim grupos As List(Of List(Of DataRow)) = If(paginado,
                    New List(Of List(Of DataRow)) From {registros}, registros.Select(Function(r) New List(Of DataRow) From {r}).ToList())
                For Each grupo As List(Of DataRow) In grupos
                    Dim cubierto As New InformeCubierto(informe, grupo)
                    ' A record's file is named by its identifier field, else by its id; a paged or blank report is the downloaded one itself.
                    Dim sufijo As String = If(paginado OrElse ConfiguracionVisualizar.VisualizarEnBlanco, String.Empty, " - " & Comun.Datos.CogeTextoSinNulos(grupo(0)(If(CampoIdentificador <> String.Empty, CampoIdentificador, CampoId))))
                    Dim ruta As String = IO.Path.Combine(informe.FileInfo.DirectoryName, IO.Path.GetFileNameWithoutExtension(informe.FileInfo.Name) & sufijo & informe.FileInfo.Extension)
                    If sufijo <> String.Empty Then IO.File.Copy(informe.FileInfo.FullName, ruta, True)
                    cubierto.EstablecerRutaArchivo(ruta)
                    CubrirInforme(cubierto)
                    cubiertos.Add(cubierto)
                    RaiseEvent ProgresoReportado(Me, New EstadoProgresoEventArgs(EstadoProgresoEventArgs.Estado.ReportandoProgreso, "Generando informes", cubiertos.Count, informes.Length * grupos.Count))
                Next
            Next
            Select Case accion
                Case Accion.Visualizar
                    For Each cubierto As InformeCubierto In cubiertos
                        Dim visor As New VisualizadorForm With {.Ruta = cubierto.FileInfo.FullName, .MdiParent = GLOBAL_FormularioPrincipalInstancia}
                        visor.Show()
                    Next
                Case Accion.Imprimir
                    For Each cubierto As InformeCubierto In cubiertos
                        If cubierto.FileInfo.Extension.ToLower().StartsWith(".doc") Then
                            Comun.Impresiones.ImprimirWord(cubierto.FileInfo.FullName, String.Empty, 1, True)
                        ElseIf cubierto.FileInfo.Extension.ToLower() = ".rpt" Then
                            Comun.Impresiones.ImprimirReport(cubierto.FileInfo.FullName, String.Empty, String.Empty, 1, True)
                        Else
                            Comun.Impresiones.ImprimirTextoPlano(cubierto.FileInfo.FullName, String.Empty, 1, True)
                        End If
                    Next
                Case Accion.Guardar
                    Guardar(cubiertos)
                Case Accion.Enviar
                    Enviar(cubiertos)
            End Select
            RaiseEvent ProgresoReportado(Me, New EstadoProgresoEventArgs(EstadoProgresoEventArgs.Estado.Terminado, "Proceso terminado", cubiertos.Count, cubiertos.Count))
        End Sub

        ''' <summary>
        ''' Saves the files (as PDF when asked, joined in one when asked) in a folder that the user
        ''' chooses, or as files of each record in the files module.
        ''' </summary>
        Private Sub Guardar(ByVal cubiertos As List(Of InformeCubierto))
            Dim rutas As List(Of String) = cubiertos.Select(Function(c) If(ConfiguracionGuardar.OpcionesGuardarComo = OpcionesGuardarComo.PDF, EnPDF(c.FileInfo.FullName), c.FileInfo.FullName)).ToList()
            If ConfiguracionGuardar.UsarModuloArchivos Then
                For i As Integer = 0 To cubiertos.Count - 1
                    Dim archivo As New ModuloArchivos.Archivo With {.RutaOrigenAlSubir = rutas(i), .Nombre = IO.Path.GetFileName(rutas(i)), .Documento = IO.Path.GetFileName(rutas(i)), .IdTipoPropietario = IdTipoPropietario, .IdArchivoTipo = ConfiguracionModuloArchivos.IdArchivoTipo,
                        .ModoGuardado = ModuloArchivos.TipoModoGuardado.BaseDatos, .VersionPrincipal = 1, .IdPropietario = CInt(cubiertos(i).ListaRegistros(0)(CampoId))}
                    Call New ModuloArchivos.GestorArchivos2().CrearArchivo(archivo, Nothing, False)
                Next
                Exit Sub
            End If
            Dim dialogo As New FolderBrowserDialog
            If dialogo.ShowDialog() <> DialogResult.OK Then Exit Sub
            If ConfiguracionGuardar.UnirPDFs Then
                Comun.Impresiones.CombinarArchivosPdf(rutas, False, IO.Path.Combine(dialogo.SelectedPath, "Informes.pdf"), Nothing)
            Else
                For Each ruta As String In rutas
                    IO.File.Copy(ruta, IO.Path.Combine(dialogo.SelectedPath, IO.Path.GetFileName(ruta)), True)
                Next
            End If
        End Sub

        ''' <summary>The file as PDF: a report through the report engine, a document through Word.</summary>
        Private Shared Function EnPDF(ByVal ruta As String) As String
            If IO.Path.GetExtension(ruta).ToLower() = ".rpt" Then Return Comun.Impresiones.ExportarReportAPDF(ruta, String.Empty)
            If Not IO.Path.GetExtension(ruta).ToLower().StartsWith(".doc") Then Return ruta
            Dim pdf As String = IO.Path.ChangeExtension(ruta, ".pdf")
            Dim word As Object = CreateObject("Word.Application")
            Try
                Dim documento As Object = word.Documents.Open(ruta)
                documento.SaveAs(pdf, 17)
                documento.Close(False)
            Finally
                word.Quit()
            End Try
            Return pdf
        End Function

        ''' <summary>
        ''' Sends the files by e-mail through Outlook: one e-mail an address when AgruparEmail is set
        ''' (the ones without address together only with AgruparEnBlanco), else one a file.
        ''' </summary>
        Private Sub Enviar(ByVal cubiertos As List(Of InformeCubierto))
            Dim correos As New Dictionary(Of String, Comun.Office.GestorOutlook)
            For i As Integer = 0 To cubiertos.Count - 1
                Dim registro As DataRow = cubiertos(i).ListaRegistros(0)
                Dim email As String = If(ConfiguracionEnviar.CampoEmail <> String.Empty AndAlso registro.Table.Columns.Contains(ConfiguracionEnviar.CampoEmail), Comun.Datos.CogeTextoSinNulos(registro(ConfiguracionEnviar.CampoEmail)), String.Empty)
                Dim clave As String = If(ConfiguracionEnviar.AgruparEmail AndAlso (email <> String.Empty OrElse ConfiguracionEnviar.AgruparEnBlanco), email.ToLower(), i.ToString())
                If Not correos.ContainsKey(clave) Then correos(clave) = New Comun.Office.GestorOutlook With {.Para = email, .Asunto = Comun.Datos.CogeTextoSinNulos(cubiertos(i).InformeBase.DataRow("Descripcion"))}
                correos(clave).ArchivosAdjuntos.Add(cubiertos(i).FileInfo.FullName)
            Next
            For Each correo As Comun.Office.GestorOutlook In correos.Values
                If ConfiguracionEnviar.EnviarSinVisualizar Then correo.EnviarMail() Else correo.MostrarMail()
            Next
        End Sub

        ''' <summary>The reports of the print origin that apply to the records.</summary>
        Public Function CogerInformes(ByVal registros As List(Of DataRow)) As DataTable
            Return DataTableInformes
        End Function

        ''' <summary>True when the report service holds newer reports of the print origin than these.</summary>
        Public Function ComprobarActualizaciones() As Boolean
            Try
                Dim cadena As String = String.Join(",", DataTableInformes.Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("IdInforme"))).Select(Function(r) Convert.ToString(r("IdInforme")) & "-" & Convert.ToString(r("Version"))))
                Dim general As Reflection.Assembly = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(Function(a) a.GetName().Name = "General")
                If general Is Nothing Then general = Reflection.Assembly.LoadFrom(IO.Path.Combine(GLOBAL_Ruta, "General.dll"))
                Dim servicio As Object = Activator.CreateInstance(general.GetType("General.GalvaraInformes.GalvaraInformesSrv", True))
                If GLOBAL_UsuarioNombre.ToLower() = "control" Then
                    Return CBool(servicio.ComprobarActualizacionesInformes(IdOrigenImpresion, IdClienteAplicacion, cadena, DataTableInformes.Rows.Count, IdSociedad))
                End If
                Return CBool(servicio.ComprobarActualizacionesInformesPublicados(IdOrigenImpresion, IdClienteAplicacion, cadena, DataTableInformes.Rows.Count, IdSociedad))
            Catch ex As Exception
                Comun.ControlErrores.LogModulo(ex, Me, False)
                Return False
            End Try
        End Function
    End Class
End Namespace
