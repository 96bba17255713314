' Generates export files and certificate documents from database queries. Each of the four export
' methods reads the shared export configuration row, a row naming the output file and a row whose
' first column is the whole file content. It then picks the destination path, writes the file,
' optionally shows it in a viewer, and runs an external importer on that file, blocking until it
' exits. The two certificate methods take the first selected record, fill a GestorWord with
' value/placeholder pairs from a training-contract query, and save the document at the path given
' in the arguments. Errors raised inside each method's Try block are logged, not rethrown.
Imports System.IO
Imports System.Diagnostics
Imports System.Windows.Forms
Imports Recursos

Public Class FuncionesExternas

    ''' <summary>
    ''' Exporta el cliente con el fichero de globe
    ''' </summary>
    ''' <param name="gestorDocumentos">Proporciona las rutas a los ficheros generados</param>
    Public Shared Sub ExportacionClientesGlobe(ByRef gestorDocumentos As Recursos.Comun.Impresiones.GestorDocumentos, ByVal idEntidad As Integer)

        ' A failed query, a DBNull passed to CStr, a write error or a failed importer start all
        ' end the method here, with the message box and log entry below instead of an exception to
        ' the caller.
        Try

            ' Obtenemos los datos
            Dim DatosConfiguracionGlobe As DataRow = Comun.Datos.SelectRegistro("up_cf_ConfiguracionesExportacion_Select")
            ' There are three separate reads: the configuration row (folder, importer directory
            ' and database), a row whose NombreArchivo names the output file, and a row whose
            ' first column holds the complete text to write.
            Dim rowImpresion As DataRow = Comun.Datos.SelectRegistro("up_cf_DatosExportacionEntidadesGlobe", "@IdEntidad", idEntidad)
            Dim rgDocumento As DataRow = Comun.Datos.SelectRegistro("up_cf_ExportacionClientesGlobe", "@IdEntidad", idEntidad)

            Dim url, direccion, usuario, contraseña, dominio, consulta As String

            ' Obtenemos la carpeta donde se va a hacer el fichero
            direccion = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("DirectorioArchivos"))

            ' Obtenemos el fichero
            If gestorDocumentos.Guardar AndAlso direccion = String.Empty Then

                ' Elegir archivo
                Dim dialogo As OpenFileDialog = New OpenFileDialog
                ' The dialog is reached only when the caller asked to save and no folder is
                ' configured; CheckFileExists False lets the user type a new name, and
                ' NombreArchivo is offered as the default.
                With dialogo
                    .CheckPathExists = True
                    .CheckFileExists = False
                    .FileName = CStr(rowImpresion("NombreArchivo"))
                End With

                ' Si se acepta...
                If dialogo.ShowDialog() = DialogResult.OK Then
                    ' Asignamos la ruta
                    gestorDocumentos.Ruta = dialogo.FileName
                Else
                    ' Cancelling returns before anything is written, shown or imported, and
                    ' gestorDocumentos.Ruta keeps its previous value.
                    Exit Sub
                End If

            Else
                ' With a configured folder the path is folder, backslash, name; for example
                ' C:\Export and clientes.txt give C:\Export\clientes.txt. This branch is also
                ' taken whenever Guardar is False.
                gestorDocumentos.Ruta = direccion & "\" & CStr(rowImpresion("NombreArchivo"))
            End If

            ' Grabar el archivo
            File.WriteAllText(gestorDocumentos.Ruta, CStr(rgDocumento(0)))

            ' Mostrar el archivo
            If gestorDocumentos.Mostrar Then

                ' The viewer is non-modal and parented to the global main form, so execution goes
                ' straight on to the import while it is open.
                Dim visualizadorForm As New VisualizadorForm()
                With visualizadorForm
                    .Ruta = gestorDocumentos.Ruta
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Show()
                End With

            End If

            ' Exportamos los datos a synergy
            url = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("UrlExportacionSynergy"))
            usuario = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("UsuarioExportacionSynergy"))
            contraseña = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("ContraseñaExportacionSynergy"))
            dominio = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("DominioExportacionSynergy"))

            consulta = Comun.Datos.CogeTextoSinNulos(rgDocumento(0))

            ' Creamos el proceso synergy
            DatosConfiguracionGlobe("DirectorioEjecutableImportacion") = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")).TrimEnd("/"c, "\"c)
            ' The directory value was stripped of trailing slashes and backslashes and written
            ' back into the row just above, so the separator is never doubled: C:\Prog\ and
            ' C:\Prog both yield C:\Prog\ASIMPORT.EXE.
            Using eproceso As Process = New Process()
                eproceso.StartInfo.FileName = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")) & "\ASIMPORT.EXE"
                ' The file path is wrapped in double quotes so a path with spaces stays one
                ' argument; -Tdebtors is the only argument that differs from the other export
                ' methods, which pass creditors, invoices and glentries.
                eproceso.StartInfo.Arguments = "-rservidor-globe.empresa.example -D" & CStr(DatosConfiguracionGlobe("BaseDatosEjecutableImportacion")) & " -u -~ I -URL""" & gestorDocumentos.Ruta & """ -Tdebtors -OPT18 -Oauto"
                eproceso.Start()
                ' WaitForExit blocks the calling thread until the importer ends; its exit code is
                ' not examined.
                eproceso.WaitForExit()
            End Using

        Catch ex As Exception
            ' Only the entity id is shown to the user; the exception detail goes to the log.
            MsgBox("Ha ocurrido una excepción al generar el archivo del cliente con el Id " & idEntidad)
            Comun.ControlErrores.LogModulo(ex, Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Exporta el proveedor con el fichero de globe
    ''' </summary>
    ''' <param name="gestorDocumentos">Proporciona las rutas a los ficheros generados</param>
    Public Shared Sub ExportacionProveedoresGlobe(ByRef gestorDocumentos As Recursos.Comun.Impresiones.GestorDocumentos, ByVal idEntidad As Integer)

        ' This follows the same flow as ExportacionClientesGlobe, with the same naming procedure;
        ' only the content procedure, the -Tcreditors argument and the error message differ.
        Try

            ' Obtenemos los datos
            Dim DatosConfiguracionGlobe As DataRow = Comun.Datos.SelectRegistro("up_cf_ConfiguracionesExportacion_Select")
            Dim rowImpresion As DataRow = Comun.Datos.SelectRegistro("up_cf_DatosExportacionEntidadesGlobe", "@IdEntidad", idEntidad)
            Dim rgDocumento As DataRow = Comun.Datos.SelectRegistro("up_cf_ExportacionProveedoresGlobe", "@IdEntidad", idEntidad)

            Dim url, direccion, usuario, contraseña, dominio, consulta As String

            ' Obtenemos la carpeta donde se va a hacer el fichero
            direccion = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("DirectorioArchivos"))

            ' Obtenemos el fichero
            If gestorDocumentos.Guardar AndAlso direccion = String.Empty Then

                ' Elegir archivo
                Dim dialogo As OpenFileDialog = New OpenFileDialog
                With dialogo
                    .CheckPathExists = True
                    .CheckFileExists = False
                    .FileName = CStr(rowImpresion("NombreArchivo"))
                End With

                ' Si se acepta...
                If dialogo.ShowDialog() = DialogResult.OK Then
                    ' Asignamos la ruta
                    gestorDocumentos.Ruta = dialogo.FileName
                Else
                    ' Cancelling exits with nothing written, shown or imported.
                    Exit Sub
                End If

            Else
                gestorDocumentos.Ruta = direccion & "\" & CStr(rowImpresion("NombreArchivo"))
            End If

            ' Grabar el archivo
            File.WriteAllText(gestorDocumentos.Ruta, CStr(rgDocumento(0)))

            ' Mostrar el archivo
            If gestorDocumentos.Mostrar Then

                Dim visualizadorForm As New VisualizadorForm()
                With visualizadorForm
                    .Ruta = gestorDocumentos.Ruta
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Show()
                End With

            End If

            ' Exportamos los datos a synergy
            url = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("UrlExportacionSynergy"))
            usuario = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("UsuarioExportacionSynergy"))
            contraseña = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("ContraseñaExportacionSynergy"))
            dominio = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("DominioExportacionSynergy"))

            consulta = Comun.Datos.CogeTextoSinNulos(rgDocumento(0))

            ' Creamos el proceso synergy
            DatosConfiguracionGlobe("DirectorioEjecutableImportacion") = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")).TrimEnd("/"c, "\"c)
            Using eproceso As Process = New Process()
                eproceso.StartInfo.FileName = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")) & "\ASIMPORT.EXE"
                ' The quoted path is the file just written, so the importer reads exactly what
                ' WriteAllText produced.
                eproceso.StartInfo.Arguments = "-rservidor-globe.empresa.example -D" & CStr(DatosConfiguracionGlobe("BaseDatosEjecutableImportacion")) & " -u -~ I -URL""" & gestorDocumentos.Ruta & """ -Tcreditors -OPT18 -Oauto"
                eproceso.Start()
                eproceso.WaitForExit()
            End Using

        Catch ex As Exception
            MsgBox("Ha ocurrido una excepción al generar el archivo del proveedor con el Id " & idEntidad)
            Comun.ControlErrores.LogModulo(ex, Nothing, False)
        End Try

    End Sub

    Public Shared Sub ExportacionFacturasClientesGlobe(ByRef gestorDocumentos As Recursos.Comun.Impresiones.GestorDocumentos, ByVal idFacturacionBPyme As Integer)

        ' Invoice export by billing id; unlike the entity exports, this one also treats a
        ' configured folder that does not exist as missing, and it records the generation date
        ' after writing.
        Try

            ' Obtenemos los datos
            Dim DatosConfiguracionGlobe As DataRow = Comun.Datos.SelectRegistro("up_cf_ConfiguracionesExportacion_Select")
            Dim rowImpresion As DataRow = Comun.Datos.SelectRegistro("up_cf_DatosExportacionFacturasClientesGlobe", "@IdFacturacionBPyme", idFacturacionBPyme)
            ' The content procedure is shared with ExportacionFacturasProveedoresGlobe; only the
            ' naming procedure differs between the two invoice exports.
            Dim rgDocumento As DataRow = Comun.Datos.SelectRegistro("up_cf_ExportacionFacturasEntidadesGlobe", "@IdFacturacionBPyme", idFacturacionBPyme)

            Dim direccion As String

            ' Obtenemos la carpeta donde se va a hacer el fichero
            direccion = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("DirectorioArchivos"))

            ' Obtenemos el fichero
            If gestorDocumentos.Guardar AndAlso (direccion = String.Empty OrElse Not My.Computer.FileSystem.DirectoryExists(direccion)) Then

                ' Elegir archivo
                Dim dialogo As OpenFileDialog = New OpenFileDialog
                ' The dialog opens when saving and the folder is either empty or absent on disk,
                ' for example a configured D:\Exports that no longer exists; OrElse skips the disk
                ' check for an empty value.
                With dialogo
                    .CheckPathExists = True
                    .CheckFileExists = False
                    .FileName = CStr(rowImpresion("NombreArchivo"))
                End With

                ' Si se acepta...
                If dialogo.ShowDialog() = DialogResult.OK Then
                    ' Asignamos la ruta
                    gestorDocumentos.Ruta = dialogo.FileName
                Else
                    ' Cancelling also skips the generation-date update below.
                    Exit Sub
                End If

            Else
                ' When Guardar is False, the folder is used as configured, without the existence
                ' check.
                gestorDocumentos.Ruta = direccion & "\" & CStr(rowImpresion("NombreArchivo"))
            End If

            ' Grabar el archivo
            File.WriteAllText(gestorDocumentos.Ruta, CStr(rgDocumento(0)))

            ' Actualizamos la fecha en que se ha generado el xml
            Comun.Datos.Execute("up_cf_FacturacionBPyme_Update_FechaGeneracionXML", "IdFacturacionBPyme", idFacturacionBPyme)

            ' Mostrar el archivo
            If gestorDocumentos.Mostrar Then

                ' The generation date is already stored by this point because the update runs only
                ' after WriteAllText succeeds, so a failure while viewing or importing leaves it
                ' set.
                Dim visualizadorForm As New VisualizadorForm()
                With visualizadorForm
                    .Ruta = gestorDocumentos.Ruta
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Show()
                End With

            End If

            ' Creamos el proceso synergy
            DatosConfiguracionGlobe("DirectorioEjecutableImportacion") = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")).TrimEnd("/"c, "\"c)
            Using eproceso As Process = New Process()
                eproceso.StartInfo.FileName = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")) & "\ASIMPORT.EXE"
                ' -Tinvoices is this method's target switch; the rest of the command line matches
                ' the other exports.
                eproceso.StartInfo.Arguments = "-rservidor-globe.empresa.example -D" & CStr(DatosConfiguracionGlobe("BaseDatosEjecutableImportacion")) & " -u -~ I -URL""" & gestorDocumentos.Ruta & """ -Tinvoices -OPT18 -Oauto"
                eproceso.Start()
                eproceso.WaitForExit()
            End Using

        Catch ex As Exception
            ' Unlike the entity exports, failures here are only logged, with no message box,
            ' through the two-argument LogModulo overload.
            Comun.ControlErrores.LogModulo(ex, False)
        End Try

    End Sub

    Public Shared Sub ExportacionFacturasProveedoresGlobe(ByRef gestorDocumentos As Recursos.Comun.Impresiones.GestorDocumentos, ByVal idFacturacionBPyme As Integer)

        ' This mirrors ExportacionFacturasClientesGlobe, except that only an empty folder triggers
        ' the dialog, the naming row comes from the supplier procedure, and the importer receives
        ' -Tglentries.
        Try

            ' Obtenemos los datos
            Dim DatosConfiguracionGlobe As DataRow = Comun.Datos.SelectRegistro("up_cf_ConfiguracionesExportacion_Select")
            Dim rowImpresion As DataRow = Comun.Datos.SelectRegistro("up_cf_DatosExportacionFacturasProveedoresGlobe", "@IdFacturacionBPyme", idFacturacionBPyme)
            Dim rgDocumento As DataRow = Comun.Datos.SelectRegistro("up_cf_ExportacionFacturasEntidadesGlobe", "@IdFacturacionBPyme", idFacturacionBPyme)

            Dim direccion As String

            ' Obtenemos la carpeta donde se va a hacer el fichero
            direccion = Comun.Datos.CogeTextoSinNulos(DatosConfiguracionGlobe("DirectorioArchivos"))

            ' Obtenemos el fichero
            If gestorDocumentos.Guardar AndAlso direccion = String.Empty Then

                ' Elegir archivo
                Dim dialogo As OpenFileDialog = New OpenFileDialog
                With dialogo
                    .CheckPathExists = True
                    .CheckFileExists = False
                    .FileName = CStr(rowImpresion("NombreArchivo"))
                End With

                ' Si se acepta...
                If dialogo.ShowDialog() = DialogResult.OK Then
                    ' Asignamos la ruta
                    gestorDocumentos.Ruta = dialogo.FileName
                Else
                    ' Cancelling leaves FechaGeneracionXML untouched.
                    Exit Sub
                End If

            Else
                ' No existence check here: if the configured folder is absent, WriteAllText throws
                ' DirectoryNotFoundException, which the Catch logs.
                gestorDocumentos.Ruta = direccion & "\" & CStr(rowImpresion("NombreArchivo"))
            End If

            ' Grabar el archivo
            File.WriteAllText(gestorDocumentos.Ruta, CStr(rgDocumento(0)))

            ' Actualizamos la fecha en que se ha generado el xml
            Comun.Datos.Execute("up_cf_FacturacionBPyme_Update_FechaGeneracionXML", "IdFacturacionBPyme", idFacturacionBPyme)

            ' Mostrar el archivo
            If gestorDocumentos.Mostrar Then

                Dim visualizadorForm As New VisualizadorForm()
                With visualizadorForm
                    .Ruta = gestorDocumentos.Ruta
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Show()
                End With

            End If

            ' Creamos el proceso synergy
            DatosConfiguracionGlobe("DirectorioEjecutableImportacion") = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")).TrimEnd("/"c, "\"c)
            Using eproceso As Process = New Process()
                eproceso.StartInfo.FileName = CStr(DatosConfiguracionGlobe("DirectorioEjecutableImportacion")) & "\ASIMPORT.EXE"
                eproceso.StartInfo.Arguments = "-rservidor-globe.empresa.example -D" & CStr(DatosConfiguracionGlobe("BaseDatosEjecutableImportacion")) & " -u -~ I -URL""" & gestorDocumentos.Ruta & """ -Tglentries -OPT18 -Oauto"
                eproceso.Start()
                eproceso.WaitForExit()
            End Using

        Catch ex As Exception
            ' Errors are logged only, as in the customer invoice export.
            Comun.ControlErrores.LogModulo(ex, False)
        End Try

    End Sub

    ' Certificado de aprovechamiento Práctico
    Public Shared Sub ExportarCertificadoAprovechamientoPractico(ByVal argumentos As ImpresionInformes2.ArgumentosFuncionExterna)

        ' It is constructed outside the Try, so an exception from this constructor reaches the
        ' caller unlogged.
        Dim gestor As New Comun.Office.GestorWord()

        Try

            ' Only the first selected record is used; any others in ListaRegistros are ignored.
            Dim fila As DataRow = argumentos.ListaRegistros(0)

            ' A Nothing first entry means no record was chosen, so the user is told and nothing is
            ' generated.
            If fila Is Nothing Then
                MsgBox("Seleccione un registro", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            ' The selected row's contract id drives the query, and only the first returned row
            ' feeds the placeholders.
            Dim dtDatos As DataTable = Comun.Datos.Select("up_cf_CertificacionFormacion_Select_ExportarWord", "@IdContratoFormacion", fila("IdContratoFormacion"))

            If dtDatos.Rows.Count > 0 Then

                Dim drDatos As DataRow = dtDatos.Rows(0)

                ' Each Add pairs the value first and the placeholder token second; tokens follow
                ' the pattern x + name + x, so the Cliente column fills xClientex.
                gestor.RutaWord = argumentos.Ruta
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("RepresentanteCentroImparticion")), "xRepresentanteCentroImparticionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("DocumentoRepresentanteCentroImparticion")), "xDocumentoRepresentanteCentroImparticionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("Cliente")), "xClientex")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("DocumentoCliente")), "xDocumentoClientex")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("DireccionCliente")), "xDireccionClientex")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("CentroImparticion")), "xCentroImparticionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("IdentificadorCentroImparticion")), "xIdentificadorCentroImparticionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("DireccionCentroImparticion")), "xDireccionCentroImparticionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("LocalidadCentroImparticion")), "xLocalidadCentroImparticionx")
                ' CStr on a date column uses the current culture's format; a DBNull in any column
                ' makes CStr throw, which skips GuardarWord and lands in the log.
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("FechaFinContrato")), "xFechaFinContratox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("Alumno")), "xNombreAlumnox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("Alumno")), "xNombreAlumnox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("DocumentoAlumno")), "xDocumentoAlumnox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("NombreOcupacion")), "xNombreOcupacionx")
                ' CInt rounds the hours before they become text: 120.0 gives 120, and 120.5 rounds
                ' half-to-even to 120.
                gestor.TextosSustituir.Add(CStr(CInt(dtDatos.Rows(0)("HorasTotalesOCupacion"))), "xHorasTotalesOcupacionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("RepresentanteCentroImparticion")), "xRepresentanteCentroImparticionx")
                drDatos = Nothing

            End If

            ' GuardarWord is called whether or not the query returned rows; when none came back,
            ' this method set neither RutaWord nor any substitution.
            gestor.GuardarWord()

        Catch ex As Exception
            ' The single-argument overload logs the error with no message to the user.
            Comun.ControlErrores.LogModulo(ex)
        End Try

    End Sub

    ' Certificado de aprovechamiento Teórico
    Public Shared Sub ExportarCertificadoAprovechamientoTeorico(ByVal argumentos As ImpresionInformes2.ArgumentosFuncionExterna)

        ' strModulos accumulates the module list that replaces xContenidox.
        Dim gestor As New Comun.Office.GestorWord()
        Dim strModulos As String = String.Empty

        Try

            Dim fila As DataRow = argumentos.ListaRegistros(0)

            If fila Is Nothing Then
                MsgBox("Seleccione un registro", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            Dim dtDatos As DataTable = Comun.Datos.Select("up_cf_CertificacionFormacion_Select_ExportarWord", "@IdContratoFormacion", fila("IdContratoFormacion"))
            Dim dtModulos As DataTable

            If dtDatos.Rows.Count > 0 Then

                Dim drDatos As DataRow = dtDatos.Rows(0)

                gestor.RutaWord = argumentos.Ruta

                ' The theoretical certificate uses contract dates, modality and achievement grade
                ' instead of the representative and client details used by the practical one.
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("IdentificadorContrato")), "xIdentificadorContratox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("Alumno")), "xNombreAlumnox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("Alumno")), "xNombreAlumnox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("DocumentoAlumno")), "xDocumentoAlumnox")
                gestor.TextosSustituir.Add(CStr(CInt(dtDatos.Rows(0)("HorasTotalesOcupacion"))), "xHorasTotalesOcupacionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("FechainicioContrato")), "xFechaInicioContratox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("FechaFinContrato")), "xFechaFinContratox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("NombreOcupacion")), "xNombreOcupacionx")
                ' Modalidad is the only field here that tolerates a null: IsNullOrNothing
                ' substitutes an empty string, while the other columns go straight to CStr.
                gestor.TextosSustituir.Add(CStr(Comun.Datos.IsNullOrNothing(dtDatos.Rows(0)("Modalidad"), "")), "xModalidadx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("GradoAprovechamientoTexto")), "xGradoAprovechamientoTextox")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("LocalidadCentroImparticion")), "xLocalidadCentroImparticionx")
                gestor.TextosSustituir.Add(CStr(dtDatos.Rows(0)("FechaFinContrato")), "xFechaFinContratox")

                drDatos = Nothing

            End If

            ' Modules come from the occupation id on the selected row, not from dtDatos, so this
            ' query runs even when the certificate query returned no rows.
            dtModulos = Comun.Datos.Select("up_cf_Modulos_Select", "@IdOcupacionProfesional", fila("IdOcupacionProfesional"))

            For Each drDatos As DataRow In dtModulos.Rows
                ' Each name is preceded by a line break and a tab, so modules A and B produce CRLF
                ' TAB A CRLF TAB B, a list starting on a new line; a null name adds an empty
                ' indented line.
                strModulos &= vbCrLf & vbTab & CStr(Comun.Datos.IsNullOrNothing(drDatos("Nombre"), ""))
            Next

            ' With no modules, the placeholder is replaced by an empty string.
            gestor.TextosSustituir.Add(strModulos, "xContenidox")

            ' The document is saved after the module list is added, so it gets both the contract
            ' fields and the contents.
            gestor.GuardarWord()

        Catch ex As Exception
            ' Errors are logged only; the user sees no message.
            Comun.ControlErrores.LogModulo(ex)
        End Try

    End Sub


End Class
