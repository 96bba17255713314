' Drives an edit form for file records: PostInicializacion trims the work-mode options, then
' either loads an existing record or fills defaults for a new one. When the existing record's file
' is stored as binary, it writes that file to the temporary folder so it can be shown.
' LoadTerminado and Shown run later: they load the specific fields and can open the file dialog
' straight away. ValidarDatos runs every check and marks each failure on its control. It relies on
' state set during initialisation: sNombreDocumentoDefinitivo, bNuevoRegistro and the temporary
' file path, which both methods build the same way.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports General.ComunGeneral.Otros

Partial Public Class ArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Constructores"

    ''' <summary>
    ''' Runs once the form's base setup is done; any exception is logged and the form stays open
    ''' with whatever was already set.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            myVisualizador.CargarProceso = False
            Dim i As Integer
            Dim MyCampo As Recursos.ComboBoxI.CustomTableI
            ' Walks the combo's table from the last index down, so removing an entry does not
            ' shift the indexes still to be visited.
            For i = uxcmbModoTrabajo.CustomTable.Count - 1 To 0 Step -1
                MyCampo = uxcmbModoTrabajo.CustomTable
                ' Each work-mode value is dropped when its flag is off: 3 with
                ' bVerModoCarpetaTrabajo, 2 with bVerModoAccesoDirecto, 1 with
                ' bVerModoCopiadoArchivo.
                If Not bVerModoCarpetaTrabajo AndAlso MyCampo(i).Valor = 3 Then
                    uxcmbModoTrabajo.CustomTable.Remove(MyCampo(i))
                ElseIf Not bVerModoAccesoDirecto AndAlso MyCampo(i).Valor = 2 Then
                    uxcmbModoTrabajo.CustomTable.Remove(MyCampo(i))
                ElseIf Not bVerModoCopiadoArchivo AndAlso MyCampo(i).Valor = 1 Then
                    uxcmbModoTrabajo.CustomTable.Remove(MyCampo(i))
                End If
            Next

            ' A loaded row means an existing record is being edited; an empty table means a new
            ' record.
            If myDataTable.Rows.Count > 0 Then
                'Estamos modificando:
                uxcmbModoTrabajo.Enabled = False
                uxcmbModoGuardado.Valor = CInt(myDataTable.Rows(0)("ModoGuardado"))
                Select Case CInt(uxcmbModoTrabajo.Valor)
                    Case 1
                        Select Case CInt(myDataTable.Rows(0)("ModoGuardado"))
                            Case 0 'Copiado
                                'Configurado para copiar archivo y dejarlo en una carpeta.
                            Case 1 'Modo de acceso directo
                                uxbtnAbrir.Visible = True
                            Case 2 'Modo de acceso interno
                                ' The temporary path is DevuelveNombre of Documento, then
                                ' IdArchivo, then DevuelveExtension of Documento. ValidarDatos
                                ' rebuilds the same path to examine the file, so both expressions
                                ' must stay identical. A null Archivo column is passed as an empty
                                ' string.
                                ConvertirBinarioEnArchivo(sCarpetaTemporalArchivos &
                                                        "\" &
                                                        DevuelveNombre(myDataTable.Rows(0)("Documento")) &
                                                        CStr(myDataTable.Rows(0)("IdArchivo")) &
                                                        DevuelveExtension(myDataTable.Rows(0)("Documento")),
                                                        IsNullOrNothing(myDataTable.Rows(0)("Archivo"), ""))
                                VisualizarArchivo(sCarpetaTemporalArchivos &
                                                        "\" &
                                                        DevuelveNombre(myDataTable.Rows(0)("Documento")) &
                                                        CStr(myDataTable.Rows(0)("IdArchivo")) &
                                                        DevuelveExtension(myDataTable.Rows(0)("Documento")), False)
                                uxtxtRutaDestino.Visible = False
                                uxtxtDireccionFtp.Visible = False

                            Case 3 'Modo Interno Web
                                ' If the record has no stored web address, a default is built from
                                ' sDireccionWeb, the record Id and a closing slash; the FTP case
                                ' below does the same with sServidorFtp.
                                uxtxtDireccionWeb.Valor = IsNullOrNothing(myDataTable.Rows(0)("DireccionWeb"), sDireccionWeb & Id.ToString & "/")
                                uxtxtRutaDestino.Visible = False
                                uxtxtDireccionFtp.Visible = False
                            Case 4 'Modo interno Ftp
                                uxtxtDireccionFtp.Valor = IsNullOrNothing(myDataTable.Rows(0)("DireccionFtp"), sServidorFtp & Id.ToString & "/")
                                uxtxtRutaDestino.Visible = False
                                uxtxtDireccionWeb.Visible = False
                                uxtxtDireccionFtp.Visible = True
                        End Select
                    Case 3
                        uxbtnAbrir.Visible = True
                End Select
            Else
                'Estamos dando de alta
                uxcmbModoGuardado.Valor = CInt(tModoGuardado)
                ' New records start at version 1.0 unless other versions were passed in.
                PonerValor("1", uxnudVersionPrincipal)
                PonerValor("0", uxnudVersionSecundaria)
                ' For an Integer, comparing with Nothing means comparing with 0, so a version of 0
                ' counts as not supplied and the 1/0 default stays.
                If iVersionPrincipal <> Nothing Then
                    PonerValor(iVersionPrincipal, uxnudVersionPrincipal)
                End If
                If iVersionSecundaria <> Nothing Then
                    PonerValor(iVersionSecundaria, uxnudVersionSecundaria)
                End If
                ' The list of owner names takes priority over the single owner name; if both are
                ' empty the field is left untouched.
                If Not String.IsNullOrEmpty(sCadenaNombresPropietario) Then
                    PonerValor(sCadenaNombresPropietario, uxtxtCadenaNombresPropietarios)
                ElseIf Not String.IsNullOrEmpty(sNombrePropietario) Then
                    PonerValor(sNombrePropietario, uxtxtCadenaNombresPropietarios)
                End If
                uxtxtRutaDestino.Valor = sRutaDestino
                ' Adds a trailing backslash only when it is missing, so "Docs" becomes "Docs\" and
                ' "Docs\" stays as it is; the duplicate check later joins this path directly to
                ' the document name.
                uxtxtRutaDestino.Valor = uxtxtRutaDestino.Valor & IIf(Strings.Right(uxtxtRutaDestino.Valor, 1) = "\", "", "\")
                uxtxtDireccionWeb.Valor = sDireccionWeb
                uxtxtDireccionWeb.Valor = uxtxtDireccionWeb.Valor & IIf(Strings.Right(uxtxtDireccionWeb.Valor, 1) = "/", "", "/")
                uxtxtDireccionFtp.Valor = sServidorFtp
                uxtxtDireccionFtp.Valor = uxtxtDireccionFtp.Valor & IIf(Strings.Right(uxtxtDireccionFtp.Valor, 1) = "/", "", "/")

                'Borramos cualquier dato de visualización.
                VisualizarArchivo(String.Empty, False)
                ' ValidarDatos reads this flag to tell whether a name clash can be the record's
                ' own row.
                bNuevoRegistro = True
                ' A type id of 0, or one with no value, leaves the type combo unselected.
                If CInt(IsNullOrNothing(iIdTipoArchivo, 0)) <> 0 Then
                    PonerValor(iIdTipoArchivo, uxcmbTipoArchivo)
                End If
            End If

            uxgbxVisualizador.AcoplarFormularioAControl(myVisualizador)
            uxcmbModoGuardado.Enabled = bModoGuardadoEnabled

            'Al finalizar, posicionamos el nombre definitivo
            sNombreDocumentoDefinitivo = PonerNombreDocumento()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' bCargando is cleared before the specific fields are loaded, so that loading does not run in
    ''' loading mode.
    ''' </summary>
    Private Sub ArchivosModiForm_LoadTerminado(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LoadTerminado
        Try
            'Una vez que se ha cargado el formulario debe cargar bien el tipo.
            bCargando = False
            CargarCamposEspecificos()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub ArchivosModiForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' With both flags set, the dialog opens twice: first empty, then with the origin path.
            If bAbrirOpenFileDialogDirectamente Then
                AbrirFileDialog("")
            End If
            If bGuardarDirectamente Then
                ' Saving directly needs an origin path; without one the user is told and nothing
                ' else happens.
                If uxtxtArchivoOrigen.Valor = String.Empty Then
                    MsgBox("Debe indicar la direccion del archivo de origen.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atención.")
                    Exit Sub
                Else
                    AbrirFileDialog(uxtxtArchivoOrigen.Valor)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Starts as True and lowers to False on each failed check without stopping, so all errors are
    ''' marked at once. Any exception returns False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            ValidarDatos = True
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
            If uxtxtArchivoOrigen.Valor = String.Empty Then
                uxErrorProvider.SetError(uxbtnEscanear, "Por favor, debe especificar un archivo.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                ' The extension's dot is stripped and then searched for as a substring of the
                ' filter text. For example, ".pdf" becomes "pdf", which passes when the filter
                ' contains "pdf" anywhere.
                If (IsNullOrNothing(sFiltroOpenDialog, String.Empty)).ToString <> String.Empty Then 'Ha pasado un tipo de archivos
                    'diferente a indiferente
                    If InStr(sFiltroOpenDialog, Mid(DevuelveExtension(uxtxtArchivoOrigen.Valor), 2)) = 0 Then
                        uxErrorProvider.SetError(uxbtnEscanear, "Por favor, debe especificar otro tipo de archivo. El archivo debe ser de tipo:'" & sFiltroOpenDialog & "'")
                        ValidarDatos = False
                    End If
                End If
            End If
            ' Destination fields are required only in work mode 1, and the field depends on the
            ' storage mode: 1 needs a path, 3 a web address, 4 an FTP address, and 2 needs
            ' nothing.
            If CInt(uxcmbModoTrabajo.Valor) = 1 Then
                Select Case CInt(uxcmbModoGuardado.Valor)
                    Case 1
                        If uxtxtRutaDestino.Valor = String.Empty Then
                            uxErrorProvider.SetError(uxtxtRutaDestino, "Por favor, introduzca la ruta de destino.")
                            ValidarDatos = False
                        Else
                            uxErrorProvider.SetError(uxtxtRutaDestino, String.Empty)
                        End If
                    Case 2
                    Case 3
                        If uxtxtDireccionWeb.Valor = String.Empty Then
                            uxErrorProvider.SetError(uxtxtDireccionWeb, "Por favor, introduzca la ruta del servidor web.")
                            ValidarDatos = False
                        Else
                            uxErrorProvider.SetError(uxtxtDireccionWeb, String.Empty)
                        End If
                    Case 4
                        If uxtxtDireccionFtp.Valor = String.Empty Then
                            uxErrorProvider.SetError(uxtxtDireccionFtp, "Por favor, introduzca la ruta del servidor ftp.")
                            ValidarDatos = False
                        Else
                            uxErrorProvider.SetError(uxtxtDireccionFtp, String.Empty)
                        End If
                End Select
            End If

            'Comprobamos que no existe en la carpeta el mismo nombre de archivo.
            Dim dtResultados As DataTable = Datos.Select("up_Archivos_Select",
                                                                    "@DocumentoExacto", sNombreDocumentoDefinitivo,
                                                                    "@RutaDestino", uxtxtRutaDestino.Valor & sNombreDocumentoDefinitivo)
            ' A clash on a new record is always an error. On an existing record it is allowed only
            ' when the first returned row has the same IdArchivo as the record being edited.
            If dtResultados.Rows.Count > 0 Then
                If bNuevoRegistro Then
                    'Hay un archivo con el mismo nombre que no estamos tratando en la misma carpeta: ERROR
                    uxErrorProvider.SetError(uxbtnExaminar, "Existe un archivo en la carpeta donde va guardar con el mismo nombre," & sNombreDocumentoDefinitivo & ".")
                    ValidarDatos = False
                Else
                    'Como no es nuevo, vamos a comprobar si es nuestro mismo archivo. Si esto es así, lo tratamos.
                    If CInt(myDataTable.Rows(0)("IdArchivo")) <> CInt(dtResultados.Rows(0)("IdArchivo")) Then
                        'Existe otro con el mismo nombre en la misma carpeta, no dejamos grabar Error!
                        uxErrorProvider.SetError(uxbtnExaminar, "Existe un archivo en la carpeta donde va guardar con el mismo nombre, " & sNombreDocumentoDefinitivo & ".")
                        ValidarDatos = False
                    Else
                        'Es nuestro mismo archivo. Podremos grabarlo sin problema.
                        uxErrorProvider.SetError(uxbtnExaminar, String.Empty)
                    End If
                End If
            Else
                'No se encuentra ningún archivo: OK.
            End If

            'Comenzamos a evaluar las dimensiones.
            'solo para ficheros que pasen una serie de extensiones.
            Dim sExamen As String
            ' Picks the file to measure. A changed or new file uses the origin path. An unchanged
            ' record without stored binary uses the destination path plus the document name. An
            ' unchanged record with stored binary uses the temporary copy that PostInicializacion
            ' wrote.
            If myDataTable.Rows.Count > 0 Then
                'Estamos modificando
                If bArchivoModificado Then
                    sExamen = uxtxtArchivoOrigen.Valor
                Else
                    If myDataTable.Rows(0)("Archivo") Is DBNull.Value Then
                        'no hay archivo
                        sExamen = myDataTable.Rows(0)("RutaDestino").ToString() & myDataTable.Rows(0)("Documento").ToString()

                    Else
                        'hay archivo
                        sExamen = sCarpetaTemporalArchivos & "\" & DevuelveNombre(myDataTable.Rows(0)("Documento")) & CStr(myDataTable.Rows(0)("IdArchivo")) & DevuelveExtension(myDataTable.Rows(0)("Documento"))
                    End If

                End If
            Else
                'Damos de alta
                sExamen = uxtxtArchivoOrigen.Valor
            End If

            ' Dimension and size checks run only when that file exists on disk; otherwise they are
            ' skipped silently.
            If My.Computer.FileSystem.FileExists(sExamen) Then
                ' Images are checked only when the source file was changed in this session.
                ' The extension, without its dot, is looked up as a whole entry in the list of
                ' image types.
                If Not uxtxtArchivoOrigen.Valor = "" And bArchivoModificado And Not InStr(",jpg,jpeg,png,bmp,gif,", "," & Mid(DevuelveExtension(uxtxtArchivoOrigen.Valor), 2) & ",") = 0 Then
                    'Es una imagen y está comprobada, tanto el ancho como el alto máximo.
                    Using informacionImagen As Image = Image.FromFile(uxtxtArchivoOrigen.Valor)
                    ' When bAutoReducir is True, the limits are not checked as errors; the user is
                    ' asked about reducing instead.
                    If informacionImagen IsNot DBNull.Value And bAutoReducir = False Then
                        ' As with the versions, a maximum of 0 means no width or height limit.
                        If iAnchoMaximo <> Nothing Then
                            If informacionImagen.Width > iAnchoMaximo Then
                                uxErrorProvider.SetError(uxbtnEscanear, "La imagen tiene un ancho mayor al máximo permitido, que es " & iAnchoMaximo & " pixeles.")
                                ValidarDatos = False
                            Else
                                uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                            End If
                        End If
                        If iAltoMaximo <> Nothing Then
                            If informacionImagen.Height > iAltoMaximo Then
                                uxErrorProvider.SetError(uxbtnEscanear, "La imagen tiene un alto mayor al máximo permitido, que es " & iAltoMaximo & " pixeles.")
                                ValidarDatos = False
                            Else
                                uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                            End If
                        End If
                    Else
                        Select Case MsgBox("La imagen tiene un alto o un ancho mayor al permitido; ¿quiere reducirla automaticamente a una escala menor?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Autoreducir imagen")
                            Case MsgBoxResult.Yes
                                ' Reduction happens only when both maximums are set and at least
                                ' one is exceeded.
                                If iAltoMaximo <> Nothing And iAnchoMaximo <> Nothing And (informacionImagen.Height > iAltoMaximo Or informacionImagen.Width > iAnchoMaximo) Then
                                    Dim imagenEscalada As Image
                                    ' The larger ratio decides the limiting side and keeps the
                                    ' aspect ratio. Example: a 2000×1000 image with a maximum of
                                    ' 800×600 gives ratios 2.5 and about 1.67, so FixedSize
                                    ' receives 800 by 1000/2.5 = 400.
                                    Dim reductorAncho As Single = informacionImagen.Width / iAnchoMaximo
                                    Dim reductorAlto As Single = informacionImagen.Height / iAltoMaximo

                                    If reductorAncho >= reductorAlto Then
                                        imagenEscalada = FixedSize(informacionImagen, iAnchoMaximo, informacionImagen.Height / reductorAncho)
                                    Else
                                        imagenEscalada = FixedSize(informacionImagen, informacionImagen.Width / reductorAlto, iAltoMaximo)
                                    End If

                                    ' The reduced copy is saved as JPEG next to sNombreArchivo
                                    ' with "_Pequena" added. The origin, the viewer and both names
                                    ' are then pointed at it, so the save uses the reduced file.
                                    imagenEscalada.Save(sNombreArchivo & "_Pequena.jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
                                    imagenEscalada.Dispose()
                                    uxtxtArchivoOrigen.Valor = sNombreArchivo & "_Pequena.jpeg"
                                    VisualizarArchivo(sNombreArchivo & "_Pequena.jpeg", True)

                                    sNombreArchivo = sNombreArchivo & "_Pequena"
                                    sNombreDocumentoDefinitivo = sNombreArchivo & ".jpeg"
                                End If
                            Case Else

                        End Select
                    End If
                    End Using
                End If

                ' The size block is entered when a maximum size is set, or when the storage mode
                ' is 2, which always has a cap.
                If dTamanoMaximo <> Nothing OrElse CInt(uxcmbModoGuardado.Valor) = 2 Then
                    Dim iamgenTamanoComparar As New System.IO.FileInfo(sExamen)
                    Dim tamanoAComparar As Decimal = Nothing
                    If CInt(uxcmbModoGuardado.Valor) = 2 Then
                        ' In storage mode 2 the limit is dTamanoMaximo, capped at 104857600 bytes
                        ' (100 × 1024 × 1024); if no maximum is set, that cap is used.
                        If (dTamanoMaximo > 104857600) Or (dTamanoMaximo = Nothing) Then
                            tamanoAComparar = 104857600
                        Else
                            tamanoAComparar = dTamanoMaximo
                        End If
                    Else
                        If dTamanoMaximo = Nothing Then
                            ' With no maximum outside mode 2, the function returns here with its
                            ' current result. The specific-field check and the save-button marker
                            ' are skipped.
                            Exit Function
                        Else
                            tamanoAComparar = dTamanoMaximo
                        End If
                    End If

                    ' Compares the byte length of the file chosen as sExamen above.
                    If iamgenTamanoComparar.Length > tamanoAComparar Then
                        uxErrorProvider.SetError(uxbtnEscanear, "El archivo tiene un tamaño mayor al máximo permitido, que es de " & tamanoAComparar & " bytes.")
                        ValidarDatos = False
                    Else
                        uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                    End If
                End If
            End If

            'Comprobamos los campos específicos:
            If ValidarDatos Then
                ' Specific fields are checked only when every earlier check passed, and their
                ' result becomes the final one.
                ValidarDatos = CamposEspecificosValidarDatos(myListCampos, iIdCampoEspecificoTipoPropietarioArchivosTipos,
                                                        IsNullOrNothing(uxcmbTipoArchivo.Valor, 0), Id, uxErrorProvider, sContraseña)
            End If

            ' The save button gets a summary marker whenever anything failed, and it is cleared
            ' otherwise.
            If Not ValidarDatos Then
                uxErrorProvider.SetError(uxbtnGuardar, "Revise los datos introducidos.")
            Else
                uxErrorProvider.SetError(uxbtnGuardar, String.Empty)
            End If
        Catch ex As Exception
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

#End Region

End Class
