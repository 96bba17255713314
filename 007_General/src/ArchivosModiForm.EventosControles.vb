Imports Recursos
Imports Recursos.Comun
Imports System.IO

Partial Public Class ArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Declaraciones"


#End Region

#Region "Eventos"
    ''' <summary>
    ''' Se lanza la app del escaner y espera 10 segundos a que le lleguen los datos. 
    ''' En caso de entrar en la catch es que no le han llegado los datos por esa vía. 
    ''' En caso contrario cargamos los datos en el dataTable del escaner.
    ''' Si le llegan datos en el datatable del escaner, leemos los datos que nos interesan de myDataTable de Archivos e informamos nombre en sNombreDocumentoDefinitivo
    ''' </summary>
    Private Sub uxbtnEscanear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEscanear.Click
        Dim dt As DataTable = Nothing
        Dim sRutaEscaneado As String = ""
        Try
            Try
                ' Escaneado.exe is expected in the same folder as the running application.
                sRutaEscaneado = My.Application.Info.DirectoryPath

                'Se crea el objeto pipe Cliente para reconocer el pipe del server
                Using pipeClient As New System.IO.Pipes.NamedPipeClientStream("localhost", "PipeEscaner", System.IO.Pipes.PipeDirection.In, System.IO.Pipes.PipeOptions.None)

                'Aquí se lanza el ejecutable del escaner
                Process.Start(sRutaEscaneado & "\Escaneado.exe")
                Dim pipeReader As StreamReader
                'Aquí se establece la conexion de tipo Cliente esperando una respuesta del servidor en un tiempo límite de 10 segundos
                Try
                    ' The timeout is in milliseconds, so this waits 10 seconds for the scanner
                    ' process started above to open its pipe. Starting the process before
                    ' connecting gives the server that time.
                    pipeClient.Connect(10000)
                Catch ex1 As Exception
                    MsgBox("No se puede establecer conexion con el Pipe del escaner: " & ex1.ToString)
                    Exit Sub
                End Try
                pipeReader = New StreamReader(pipeClient)

                'Leer el datatable que llega del escaner
                Dim dsReceivedData = New DataSet()
                ' ReadXml consumes the XML the scanner sends down the pipe, and only its first
                ' table is used.
                dsReceivedData.ReadXml(pipeReader)
                dt = dsReceivedData.Tables(0)
                End Using
            Catch ex As Exception
                ' Any failure launching the scanner or reading its data is logged and the scan
                ' is abandoned without changing the record.
                Dim myEx As Exception = ex
                Recursos.Comun.ControlErrores.Log(myEx, Me, True, String.Empty)
                Exit Sub
            End Try

            If dt IsNot Nothing Then
                Dim sRutaDestino As String = ""
                Dim sDocumento As String = ""

                sRutaDestino = Datos.IsNullOrNothing(myDataTable.Rows(0)("RutaDestino"), "")
                sDocumento = Datos.IsNullOrNothing(myDataTable.Rows(0)("Documento"), "")

                Me.sNombreDocumentoDefinitivo = sDocumento

                sNombreDocumentoDefinitivo = PonerNombreDocumento()

                If uxtxtNombre.Valor = String.Empty Then
                    ' This strips the extension from the last dot, so "informe.pdf" gives InStrRev
                    ' 8 and Mid(…, 1, 7) = "informe". With no dot InStrRev returns 0 and Mid gets
                    ' length -1, which throws; the outer Catch logs it and the checkbox lines
                    ' below are not reached.
                    uxtxtNombre.Valor = Mid(sNombreDocumentoDefinitivo, 1, InStrRev(sNombreDocumentoDefinitivo, ".") - 1)
                End If
            End If

            ' After a scan the origin file is always deleted and the user cannot untick this.
            ' bArchivoModificado marks the document as changed for saving.
            uxchkEliminarArchivoOrigen.Checked = True
            uxchkEliminarArchivoOrigen.Enabled = False
            bArchivoModificado = True
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me, True, String.Empty)
        End Try
    End Sub

    Private Sub uxbtnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAbrir.Click
        Dim sCommand As String = ""
        Try
            Dim sRutaAbrir As String = ""
            Dim dt As DataTable
            dt = Datos.Select("up_Archivos_Propietarios_Select_Simple", _
                "@IdArchivo", myDataTable.Rows(0).Item("IdArchivo"))
            ' More than one row means the same file is linked to several records, so changing it
            ' affects all of them. Any answer but Yes, including Cancel, aborts.
            If dt.Rows.Count > 1 Then
                If MsgBox("Vas a modificar un archivo que está asignado a " & dt.Rows.Count & " registros distintos." & vbCrLf & "¿Desea continuar?", _
                    MsgBoxStyle.YesNoCancel, _
                    "Modificar") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
            End If

            Select Case CType(myDataTable.Rows(0)("ModoGuardado"), ModuloArchivos.TipoModoGuardado)
                Case ModuloArchivos.TipoModoGuardado.Enlace, ModuloArchivos.TipoModoGuardado.Ruta
                    sRutaAbrir = myDataTable.Rows(0)("RutaDestino").ToString & Datos.IsNullOrNothing(myDataTable.Rows(0)("Documento").ToString, "")
                    ' In folder mode RutaDestino names a folder opened in Explorer below, so the
                    ' file existence check applies only to single files.
                    If CType(myDataTable.Rows(0)("ModoTrabajo"), ModuloArchivos.TipoModoTrabajo) <> ModuloArchivos.TipoModoTrabajo.Carpeta Then
                        If Not My.Computer.FileSystem.FileExists(sRutaAbrir) Then
                            MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", _
                                MsgBoxStyle.Information, "Abrir")
                            Exit Sub
                        End If
                    End If
                Case ModuloArchivos.TipoModoGuardado.BaseDatos
                    MsgBox("Este archivo esta guardado en Base de datos, para abrirlo debe descargarselo.", _
                        MsgBoxStyle.Information, "Abrir")
                    Exit Sub
            End Select

            ' Folder mode opens RutaDestino in Explorer. Every other mode starts the file with its
            ' associated application.
            If CType(myDataTable.Rows(0)("ModoTrabajo"), ModuloArchivos.TipoModoTrabajo) <> ModuloArchivos.TipoModoTrabajo.Carpeta Then
                Using myProcess As New Diagnostics.Process
                    myProcess.StartInfo.FileName = sRutaAbrir
                    myProcess.EnableRaisingEvents = True
                    myProcess.Start()
                End Using
            Else
                'Crear Process
                Dim x As Integer
                x = Shell("explorer.exe /root,""" & myDataTable.Rows(0)("RutaDestino").ToString & """", AppWinStyle.NormalFocus)
            End If

        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Con esto hacemos que no se guarde en Base de datos cuando se ha modificado sólo un campo y queremos salirnos. Si no esta modificado no
    ''' se guarda el documento que hay en la ruta temporal.
    ''' </summary>
    Private Sub ArchivosModiForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Only existing records have a temporary copy to clean up. The copy is left in place
            ' while another process, such as the viewer opened by Abrir, still holds it.
            If bNuevoRegistro = False Then
                If Datos.IsNullOrNothing(myDataTable.Rows(0)("Documento"), String.Empty) <> String.Empty Then
                    If My.Computer.FileSystem.FileExists(sCarpetaTemporalArchivos & "\" & myDataTable.Rows(0)("Documento")) Then
                        If WindowsAPI.ArchivoEnUso(sCarpetaTemporalArchivos & "\" & myDataTable.Rows(0)("Documento")) = False Then
                            My.Computer.FileSystem.DeleteFile(sCarpetaTemporalArchivos & "\" & myDataTable.Rows(0)("Documento"))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub

    Private Shared Function FixedSize(ByVal imgPhoto As System.Drawing.Image, ByVal Width As Integer, ByVal Height As Integer) As System.Drawing.Image
        Dim sPhotoWidth, sPhotoHeight As Integer
        Dim destWidth, destHeight As Integer
        Dim sngScaleW As Double
        Dim sngScaleH As Double
        Dim sngScale As Double
        Dim newX As Integer = 0

        Dim newY As Integer = 0
        Try
            Dim phWidth As Integer
            Dim phHeight As Integer

            sPhotoWidth = imgPhoto.Width
            sPhotoHeight = imgPhoto.Height

            newX = 0

            newY = 0

            phWidth = 0
            phHeight = 0

            sngScaleW = 0.0
            sngScaleH = 0.0
            sngScale = 0.0

            'calculate scale 
            sngScaleW = Width / sPhotoWidth
            sngScaleH = Height / sPhotoHeight
            ' The smaller of the two ratios is used so the whole image fits, and the leftover
            ' space on the other axis is split evenly as a white margin. Example: 800x600 into
            ' 200x200 gives scaleW 0.25 and scaleH 0.333, so the scale is 0.25, the drawn size is
            ' 200x150 and phHeight = (200 - 150) / 2 = 25.
            If sngScaleH < sngScaleW Then
                sngScale = sngScaleH
                phWidth = CInt((Width - (sPhotoWidth * sngScale)) / 2)
            Else
                sngScale = sngScaleW
                phHeight = CInt((Height - (sPhotoHeight * sngScale)) / 2)
            End If

            destWidth = CInt(sPhotoWidth * sngScale)
            destHeight = CInt(sPhotoHeight * sngScale)

            ' The target is always exactly Width x Height at 24 bpp with no alpha, so the margins
            ' come from the white Clear below.
            Dim outBmp As New System.Drawing.Bitmap(Width, Height, Imaging.PixelFormat.Format24bppRgb)
            outBmp.SetResolution(100.0F, 100.0F)

            Dim grPhoto As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(outBmp)

            grPhoto.Clear(System.Drawing.Color.White)

            ' Para garantizar la calidad, no se debe de dividir, se
            ' debe multiplicar por el ancho y por la ratio.
            grPhoto.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

            grPhoto.DrawImage(imgPhoto, _
                New Rectangle(phWidth, phHeight, destWidth, destHeight), New Rectangle(newX, newY, sPhotoWidth, sPhotoHeight), GraphicsUnit.Pixel)

            grPhoto.Dispose()

            Return outBmp
        Catch exc As Exception
            ' Any failure, including a zero-size source, returns Nothing rather than an image, so
            ' callers must check for it.
            Return Nothing
        End Try

    End Function

    Private Sub uxtxtNombre_TextChangedTextBox(sender As System.Object, e As System.EventArgs) Handles uxtxtNombre.TextChangedTextBox
        Try
            ' Matching the document name to this name makes sense only when there is a name, so
            ' the checkbox follows whether the text is empty.
            If uxtxtNombre.Valor <> String.Empty Then
                uxchkIgualarNombre.Enabled = True
            Else
                uxchkIgualarNombre.Enabled = False
            End If
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub
#End Region

#Region "Metodos"
    Private Sub uxcmbModoGuardado_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbModoGuardado.SelectedValueChanged
        Try

            Select Case CInt(uxcmbModoGuardado.Valor)
                Case ModuloArchivos.TipoModoGuardado.Ruta
                    uxtxtRutaDestino.Visible = True
                    uxtxtDireccionWeb.Visible = False
                    uxtxtDireccionFtp.Visible = False

                    If myDataTable Is Nothing = False AndAlso myDataTable.Rows.Count > 0 Then
                        ' When the row has no stored path, the default is the base path plus the
                        ' record Id. For example "D:\Docs\" and Id 42 give "D:\Docs\42\".
                        uxtxtRutaDestino.Valor = CStr(Datos.IsNullOrNothing(myDataTable.Rows(0)("RutaDestino"), sRutaDestino & Me.Id & "\"))
                    Else
                        uxtxtRutaDestino.Valor = sRutaDestino
                    End If
                Case ModuloArchivos.TipoModoGuardado.BaseDatos
                    uxtxtRutaDestino.Visible = False
                    uxtxtDireccionWeb.Visible = False
                    uxtxtDireccionFtp.Visible = False
                Case ModuloArchivos.TipoModoGuardado.Web
                    uxtxtRutaDestino.Visible = False
                    uxtxtDireccionWeb.Visible = True
                    uxtxtDireccionFtp.Visible = False
                Case ModuloArchivos.TipoModoGuardado.FTP
                    uxtxtRutaDestino.Visible = False
                    uxtxtDireccionWeb.Visible = False
                    uxtxtDireccionFtp.Visible = True

            End Select

            ' Only new records take the chosen save mode into the row. Existing records keep the
            ' mode they were stored with.
            If bNuevoRegistro Then
                If myDataTable.Rows.Count > 0 Then
                    myDataTable.Rows(0)("ModoGuardado") = uxcmbModoGuardado.Valor
                End If
            End If
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub

    Private Sub uxcmbModoTrabajo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbModoTrabajo.SelectedValueChanged
        Try
            Select Case CInt(uxcmbModoTrabajo.Valor)
                Case ModuloArchivos.TipoModoTrabajo.Archivo
                    uxtxtArchivoOrigen.Texto = "Archivo"

                    uxtxtRutaDestino.Visible = True

                    uxchkEliminarArchivoOrigen.Visible = True
                    uxchkIgualarNombre.Visible = True
                    uxcmbModoGuardado.Visible = True

                ' Scanner and folder capture choose their own storage, so destination, save mode
                ' and both checkboxes are hidden.
                Case ModuloArchivos.TipoModoTrabajo.Escaner
                    uxtxtArchivoOrigen.Texto = "Archivo"

                    uxtxtRutaDestino.Visible = False

                    uxchkEliminarArchivoOrigen.Visible = False
                    uxchkIgualarNombre.Visible = False
                    uxcmbModoGuardado.Visible = False

                Case ModuloArchivos.TipoModoTrabajo.Carpeta
                    uxtxtArchivoOrigen.Texto = "Carpeta"

                    uxtxtRutaDestino.Visible = False

                    uxchkEliminarArchivoOrigen.Visible = False
                    uxchkIgualarNombre.Visible = False
                    uxcmbModoGuardado.Visible = False
            End Select
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Abre componente Open (FileDialog) para elegir el archivo.
    ''' </summary>
    Private Sub AbrirFileDialog(Optional ByVal DireccionArchivoOrigen As String = "")
        Dim FileDialogOpen As New OpenFileDialog
        Dim uxControlArchivo As New ControlArchivo

        Try
            Me.Visible = False
            ' An empty argument means the user must pick a file. Cancelling leaves FileName empty,
            ' and the form closes without creating anything.
            If DireccionArchivoOrigen = String.Empty Then
                FileDialogOpen.ShowDialog()
                If FileDialogOpen.FileName = "" Then
                    'Eliminamos opject de abrir
                    FileDialogOpen = Nothing
                    'Cerramos el programa de archivos
                    Me.Close()
                    Exit Sub
                End If
            End If

            ' The new file is created through ControlArchivo with this form's procedures and owner
            ' data. The form closes once it has been handed over.
            With uxControlArchivo
                .ProcSelect = Me.ProcSelect
                .ProcInsert = Me.ProcInsert
                .ProcUpdate = Me.ProcUpdate
                .ProcDelete = Me.ProcDelete
                .NombreId = Me.NombreId
                .NombreIdRegistro = Me.NombreIdRegistro
                .ModoGuardado = tModoGuardado
                .IdPropietario = iIdPropietario
                .IdTipoPropietario = iIdTipoPropietario
                .RutaDestino = sRutaDestino
                .IdTipoArchivo = iIdTipoArchivo
                .NuevoArchivo(IIf(DireccionArchivoOrigen = String.Empty, FileDialogOpen.FileName, DireccionArchivoOrigen))
            End With
            Me.Close()
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.LogModulo(myEx, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Chequea que no haya procesos en ejecucion, en ese caso sería que ya se ha terminado de guardar el archivo.
    ''' </summary>
    Private Sub ComprobarTodosProcesosCorrectos(ByRef sender As Object, ByRef e As Recursos.GestorArchivos.FinTransferenciaEventArgs)
        'Buscamos todos los controles ProgresoTransferencia y comprovamos que el estado es diferente de EnProceso
        'Si el estado es enproceso tenemos que salir, los otros ya han terminado.
        'Si todos han terminado entonces cerramos la actual ventana puesto que ya se han gestionado todos
        'Los archivos y documentos. el usuario ya no necesita seguir teniendola abierto.
        For Each ctlProgreso As Control In Recursos.GestorArchivos.GestorArchivosForm.Controls()
            ' Only controls placed directly on GestorArchivosForm are checked. The form closes
            ' only when none of them is still EnProceso.
            If TypeOf (ctlProgreso) Is ProgresoTransferencia Then
                If CType(ctlProgreso, ProgresoTransferencia).Estado = ProgresoTransferencia.enumEstado.EnProceso Then
                    Exit Sub
                End If
            End If
        Next
        Me.Close()
    End Sub

    Private Sub CargarCamposEspecificos()
        Try
            ' The check is skipped while the form is loading, so combo changes during load do not
            ' rebuild the fields early.
            If bCargando = True Then Exit Sub

            myTabPageDatosEspecificos = uxTabPageOtros

            'Es para guardar el tabPage datos Especificos en tabpageDatos y va cargando en diferentes momentos
            If uxTabControl.TabPages.Count = 1 Then
                uxTabControl.TabPages.Add(myTabPageDatosEspecificos)
            End If

            ' DBNull is checked first because CInt on DBNull throws.
            If uxcmbTipoArchivo.Valor IsNot System.DBNull.Value AndAlso CInt(uxcmbTipoArchivo.Valor) > 0 Then
                'Cargar campos especificos y nos devuelve una lista de esos campos
                myListCampos = General.ComunGeneral.Otros.CamposEspecificosCargarCampos(Me, uxTableLayoutPanel, _
                    iIdCampoEspecificoTipoPropietarioArchivosTipos, _
                    CInt(Datos.IsNullOrNothing(uxcmbTipoArchivo.Valor, 0)), _
                    Me.Id, sContraseña)

                'Con la lista le cargamos el valor
                'Debemos llamar al procedimiento siguiente, físicamente desde General
                General.ComunGeneral.Otros.CamposEspecificosCargarDatos(Me, myListCampos, uxTableLayoutPanel, _
                                    iIdCampoEspecificoTipoPropietarioArchivosTipos, _
                                    CInt(Datos.IsNullOrNothing(uxcmbTipoArchivo.Valor, 0)), _
                                    Me.Id, sContraseña)
            Else
                myListCampos.Clear()
            End If

            ' An empty field list hides the tab instead of showing an empty page.
            If myListCampos.Count = 0 Then
                uxTabControl.Controls.Remove(uxTabPageOtros)
            End If
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoArchivo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoArchivo.SelectedValueChanged
        Try
            CargarCamposEspecificos()
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub

    Private Sub uxbtnVolverACargar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnVolverACargar.Click
        Dim bCargar As Boolean
        Dim sPass As String = String.Empty
        Try
            bCargar = False

            sPass = General.ComunGeneral.Otros.CamposEspecificosContraseñaGuardada(iIdCampoEspecificoTipoPropietarioArchivosTipos, _
                CInt(Datos.IsNullOrNothing(uxcmbTipoArchivo.Valor, 0)))
            ' Fields are reloaded only when the typed password matches the one stored for this
            ' field set and file type.
            If sPass <> uxtxtContraseña.Valor Then
                MsgBox("La contraseña introducida es incorrecta.", MsgBoxStyle.Information, "Volver a cargar los datos")
                Exit Sub
            End If

            ' Reloading replaces the field values, so unsaved edits are lost unless the user
            ' confirms.
            If bModificacionDetectada = True Then
                If MsgBox("Atención: Si vuelve a cargar los datos, perderá las modificaciones realizadas. ¿Desea continuar?", _
                    MsgBoxStyle.YesNo, "Volver a cargar los datos") = MsgBoxResult.Yes Then
                    bCargar = True
                End If
            Else
                bCargar = True
            End If

            If bCargar = True Then
                ' The accepted password is kept and passed to both loading calls from now on.
                sContraseña = uxtxtContraseña.Valor
                CargarCamposEspecificos()
            End If
        Catch ex As Exception
            'Graba en el Log sólo si en versión release Release = True en archivo de configuración
            Dim myEx As Exception = ex
            Recursos.Comun.ControlErrores.Log(myEx, Me)
        End Try
    End Sub

    Private Function ComprimirArchivo(ByVal ruta As String) As Byte()

        Dim originalFileData() As Byte
        Dim compressedFileData() As Byte
        originalFileData = Datos.ConvertirArchivoEnBinario(ruta)
        ReDim compressedFileData(-1)

        Dim compressedFileStream As New MemoryStream()
        Dim compressingStream As Compression.GZipStream
        compressingStream = New Compression.GZipStream(compressedFileStream, Compression.CompressionMode.Compress, True)
        compressingStream.Write(originalFileData, 0, originalFileData.Length)
        ' Close flushes the last gzip block and footer into the MemoryStream. It must come before
        ' reading Position, or the array would be sized short. The leaveOpen True passed above
        ' keeps the MemoryStream usable after this Close.
        compressingStream.Close()
        'Paso el contenido de memoria al array de Bytes
        Array.Resize(compressedFileData, CInt(compressedFileStream.Position))
        'Copy all the compressed data from the 
        'MemoryStream to our byte array.
        compressedFileStream.Position = 0
        compressedFileStream.Read(compressedFileData, 0, compressedFileData.Length)

        compressedFileStream.Close()
        compressingStream.Dispose()
        Return compressedFileData
    End Function

    Private Structure CamposTipoArchivo
        Dim iIdArchivoTipoCampo As Integer
        Dim iObligatorio As Integer
    End Structure

#End Region

End Class
