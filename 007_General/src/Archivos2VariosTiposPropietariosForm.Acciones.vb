' Lists stored files with their owners in a search grid and runs per-file actions on the selected
' rows: download, open, modify, print, merge into a PDF and attach to an e-mail. Setup is split in
' two: PreInicializacion suspends layout, sets up the grid and filters and runs a first filter,
' and PostInicializacion resumes layout and runs the search. Each action reads the current or
' selected DataRow from the grid, skips work folders, and usually downloads a copy into
' sCarpetaTemporalArchivos before handing it on. Paths built from that folder, IdArchivo and
' Documento are the state the actions share, together with the myArchivoSubir and myGestorArchivos
' fields.
Imports System.IO
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Office

Partial Public Class Archivos2VariosTiposPropietariosForm

    Inherits GalvaraFormBusqueda20

    Public Overrides Sub PreInicializacion()
        Try
            ' Layout stays suspended until PostInicializacion calls ResumeLayout, so the two
            ' overrides must run as a pair. If this method logs an exception, layout is still
            ' resumed there.
            Me.SuspendLayout()
            '--------------------------------------------------------------------------------
            'Intervenciones más rápidas y columnas y filtros optimizados

            uxgrd.RowHeadersWidth = 15
            ' The temporary folder is created up front because every download, print, merge and
            ' mail action below writes into it. The My.Computer call does not fail when the folder
            ' already exists.
            My.Computer.FileSystem.CreateDirectory(sCarpetaTemporalArchivos)

            'Por defecto ocultamos las columnas
            For Each Columna As DataGridViewColumn In uxgrd.Columns
                ' Visibility works as a whitelist: only the columns named here are shown, and any
                ' other column, including ones added later, starts hidden.
                Select Case Columna.Name
                    Case uxColumnIdArchivo.Name, uxColumnCarpeta.Name, _
                         uxColumnArchivoTipo.Name, _
                         uxColumnNombre.Name, _
                         uxColumnDocumento.Name, uxColumnVersionTotal.Name, _
                         uxColumnIcono.Name, uxColumnAbrir.Name, uxColumnDescargar.Name, uxColumnImprimir.Name, uxColumnEnviarCorreo.Name, _
                         uxColumnFechaCreacionArchivo.Name, uxColumnFechaModificacionArchivo.Name, uxColumnFechaCreacionRegistro.Name, uxColumFechaModificacionRegistro.Name, _
                         uxColumnRutaDestino.Name, uxColumnTamano.Name, uxColumnPropietarios.Name
                        Columna.Visible = True
                    Case Else
                        Columna.Visible = False

                End Select

            Next

            ' The file-type filter is limited to the current identity through
            ' @IdIdentidadConAcceso, so the parameter must be set before CargaDatos loads the
            ' list.
            uxfltTipoArchivo.AutoCargarDatos = True
            uxfltTipoArchivo.ParametrosSelect.Parametros("@IdIdentidadConAcceso").Value = GLOBAL_IdIdentidad
            uxfltTipoArchivo.CargaDatos()
            RealizarEfectoAtenuacion = False
            'Forzamos el filtro para que solo se cargue la tabla principal de Archivos
            Me.Filtrar(Nothing, Nothing)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each toolbar button carries its handler as an EventHandler in its Tag. The assignments are
    ''' made before the base call so they are in place when it runs.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()

        '--------------------------------------------------------------------------------
        'Asignación de manejadores->acciones de los ToolStripButton
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonCombinarPdf.Tag = New EventHandler(AddressOf uxToolStripButtonCombinarPdf_Click)
        uxToolStripButtonImprimirVarios.Tag = New EventHandler(AddressOf ImprimirVariosArchivos)
        uxToolStripButtonDescargar.Tag = New EventHandler(AddressOf uxToolStripButtonDescargar_Click)


        MyBase.EstablecerManejadoresAcciones()
    End Sub

    Public Overrides Sub PostInicializacion()

        Dim esRemesas As Boolean = False

        Try
            ' The four grid button columns get their 16-pixel icons from the shared resource
            ' manager before the base initialisation and the first search.
            uxColumnDescargar.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("GuardarComo16")
            uxColumnAbrir.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Abrir16")
            uxColumnImprimir.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Imprimir16")
            uxColumnEnviarCorreo.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Correo16")

            ' The order is base initialisation, then ResumeLayout to close the SuspendLayout from
            ' PreInicializacion, then Busqueda to fill the grid.
            MyBase.PostInicializacion()
            Me.ResumeLayout()
            Me.Busqueda()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: no current row, then a work folder, then a row with no
    ''' document. The save dialog opens only when all three pass.
    ''' </summary>
    Private Sub DescargarArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim drFila As DataRow

        Try

            drFila = CogeRegistroActual(uxgrd)

            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            If CInt(drFila("ModoTrabajo")) = ModuloArchivos.TipoModoTrabajo.CarpetaTrabajo Then
                MsgBox("Las carpetas de trabajo no se pueden descargar.", MsgBoxStyle.Information)
                Exit Sub
            End If

            If CStr(IsNullOrNothing(drFila("Documento"), "")) = "" Then
                MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Descargar")
                Exit Sub
            End If

            ' The dialog is prefilled with the stored document name, so saving without changes
            ' keeps the original file name.
            uxSaveFileDialog.FileName = CStr(IsNullOrNothing(drFila("Documento"), String.Empty))

            If uxSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                BajarArchivo(CInt(drFila("IdArchivo")), uxSaveFileDialog.FileName, True, True)

            End If

        Catch ex As Exception

            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' The branch depends on ModoTrabajo. Property files are downloaded into the temporary folder
    ''' through the shared fields, while parent files and work folders are passed to
    ''' GestorArchivos2.AbrirArchivo with only the fields it is given here.
    ''' </summary>
    Private Sub AbrirArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim drFila As DataRow
        Dim sNombreCompletoArchvivoLocal As String = ""
        Dim dtRegistros As DataTable
        Dim RecursosArchivos As Recursos.ModuloArchivos.Archivo
        Dim GestorArchivos As Recursos.ModuloArchivos.GestorArchivos2

        Try
            drFila = CogeRegistroActual(uxgrd)
            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            Select Case CInt(drFila("ModoTrabajo"))

                Case ModuloArchivos.TipoModoTrabajo.ArchivoPropiedades
                    dtRegistros = Datos.Select("up_Archivos_Propietarios_Select_Simple", "@IdArchivo", drFila("IdArchivo"))
                    ' When more than one owner row exists for this file, the user must confirm;
                    ' choosing No or Cancel both end the action.
                    If dtRegistros.Rows.Count > 1 Then
                        If MsgBox("Vas a modificar un archivo que está asignado a " & dtRegistros.Rows.Count & " registros distintos." & _
                                   vbCrLf & "¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> vbYes Then
                            Exit Sub
                        End If
                    End If

                    ' The local name is the id joined directly to the document name with no
                    ' separator, for example IdArchivo 42 and "plano.pdf" give "...\42plano.pdf".
                    ' The merge and multi-print actions build the same path.
                    sNombreCompletoArchvivoLocal = sCarpetaTemporalArchivos & "\" & CStr(drFila("IdArchivo")) & CStr(drFila("Documento"))
                    myArchivoSubir = New Recursos.ModuloArchivos.Archivo
                    With myArchivoSubir
                        'Cargamos los datos desde el DataTable al objeto
                        .IdArchivo = CInt(drFila("IdArchivo"))
                        .Documento = CStr(IsNullOrNothing(drFila("Documento"), String.Empty))
                        .ModoGuardado = drFila(uxColumnModoGuardado.DataPropertyName)
                        .RutaDestino = CStr(IsNullOrNothing(drFila(uxColumnRutaDestino.DataPropertyName), String.Empty))
                        .CampoNombreArchivo = "Documento"
                        .CampoArchivo = "Archivo"
                        .CampoId = "IdArchivo"
                        .NombreTabla = "Archivos"
                        ' RutaOrigenAlSubir is set to the same temporary path that the download
                        ' below writes to, so the object in myArchivoSubir and the local copy
                        ' refer to one file.
                        .RutaOrigenAlSubir = sNombreCompletoArchvivoLocal
                        .ServidorFtp = CStr(IsNullOrNothing(drFila(uxColumnServidorFtp.DataPropertyName), String.Empty))
                        .UsuarioFtp = CStr(IsNullOrNothing(drFila(uxColumnUsuarioFtp.DataPropertyName), String.Empty))
                        .ContrasenaFtp = CStr(IsNullOrNothing(drFila(uxColumnContrasenaFtp.DataPropertyName), String.Empty))
                        .DireccionWeb = CStr(IsNullOrNothing(drFila(uxColumnDireccionWeb.DataPropertyName), String.Empty))
                    End With

                    myGestorArchivos = New Recursos.ModuloArchivos.GestorArchivos2
                    myGestorArchivos.DescargarArchivo(drFila("IdArchivo"), sCarpetaTemporalArchivos & "\" & CStr(drFila("IdArchivo")) & CStr(drFila("Documento")), Nothing, True, False)

                Case ModuloArchivos.TipoModoTrabajo.ArchivoPadre, ModuloArchivos.TipoModoTrabajo.CarpetaTrabajo
                    RecursosArchivos = New Recursos.ModuloArchivos.Archivo
                    With RecursosArchivos
                        'Cargamos los datos desde el DataTable al objeto
                        .IdArchivo = CInt(drFila("IdArchivo"))
                        .Documento = CStr(IsNullOrNothing(drFila("Documento"), String.Empty))
                        .ModoTrabajo = drFila(uxColumnModoTrabajo.DataPropertyName)
                        .ModoGuardado = drFila(uxColumnModoGuardado.DataPropertyName)
                        .RutaDestino = CStr(IsNullOrNothing(drFila("RutaDestino"), String.Empty))
                    End With

                    GestorArchivos = New Recursos.ModuloArchivos.GestorArchivos2
                    GestorArchivos.AbrirArchivo(RecursosArchivos)


            End Select

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A row whose id column is DBNull ends the method without a message. Otherwise the owner count
    ''' is checked before the base modification runs.
    ''' </summary>
    Public Overloads Overrides Sub Modificar(ByVal sender As Object, ByVal e As EventArgs)

        Dim drFila As DataRow
        Dim dtRegistros As DataTable

        drFila = CogeRegistroActual(Me.myDataGridView)
        If drFila Is Nothing Then
            MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificar")
            Exit Sub
        End If

        If drFila(Me.NombreIdRegistro) Is DBNull.Value Then
            Exit Sub
        End If

        '-------------------------------------------------------------------------------------
        'Miramos si el archivo está asignado a varios propietarios
        '---------------------------------------------------
        dtRegistros = Datos.Select("up_Archivos_Propietarios_Select_Simple", "@IdArchivo", drFila("IdArchivo"))
        ' Only an explicit Yes reaches MyBase.Modificar; No and Cancel both stop here. A file with
        ' zero or one owner row skips the prompt.
        If dtRegistros.Rows.Count > 1 Then
            If MsgBox("Va a modificar un archivo que está asignado a " & dtRegistros.Rows.Count & " registros distintos." & _
                       vbCrLf & "¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> vbYes Then
                Exit Sub
            End If
        End If

        MyBase.Modificar(sender, e)

    End Sub

    ''' <summary>
    ''' Takes only the current row and passes it to ImprimirArchivo; any exception is logged rather
    ''' than shown.
    ''' </summary>
    Private Sub Imprimir(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim drFila As DataRow

        Try
            drFila = CogeRegistroActual(uxgrd)
            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Imprimir")
                Exit Sub
            End If

            ImprimirArchivo(drFila)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers all selected rows into one Outlook message. Work folders are skipped, and each
    ''' attachment comes either from its stored path or from a fresh download.
    ''' </summary>
    Private Sub EnviarCorreo(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Outlook As New GestorOutlook
        Dim drFilas As List(Of DataRow)
        Dim drFila As DataRow

        Try
            drFilas = CogeListaRegistrosSeleccionados(uxgrd)
            If drFilas.Count = 0 Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Enviar correo.")
                Exit Sub
            End If

            If MsgBox("¿Desea enviar el archivo por correo?", MsgBoxStyle.YesNoCancel, "Enviar correo") = MsgBoxResult.Yes Then

                For Each drFila In drFilas

                    'Si ModoTrabajo = 3 o Guardado = 1 no se necesita petición a la BD.

                    If CInt(drFila("ModoTrabajo")) = ModuloArchivos.TipoModoTrabajo.CarpetaTrabajo Then
                        Continue For
                    End If

                    ' A null ModoGuardado counts as 0, so such rows take the download branch. Mode
                    ' 1 attaches RutaDestinoTexto joined to Documento directly, for example
                    ' "C:\Docs\" and "a.pdf" give "C:\Docs\a.pdf".
                    If CInt(IsNullOrNothing(drFila("ModoGuardado"), 0)) = 1 Then

                        Outlook.ArchivosAdjuntos.Add(CStr(drFila("RutaDestinoTexto")) & CStr(drFila("Documento")), CStr(drFila("Documento")))
                    Else

                        ' Each file gets its own subfolder named after its id, and a separator is
                        ' added only when the temporary folder path lacks a trailing backslash.
                        ' For example "C:\Tmp" with id 42 and "a.pdf" gives "C:\Tmp\42\a.pdf", and
                        ' "C:\Tmp\" gives the same result.
                        If Not Directory.Exists(sCarpetaTemporalArchivos & CStr(IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(drFila("IdArchivo"))) Then
                            Directory.CreateDirectory(sCarpetaTemporalArchivos & CStr(IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(drFila("IdArchivo")))
                        End If

                        ' A row is attached only when BajarArchivo returns True. A failed download
                        ' leaves that file out and the loop moves on to the next row.
                        If BajarArchivo(CInt(drFila("IdArchivo")), sCarpetaTemporalArchivos & CStr(IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(drFila("IdArchivo")) & "\" & CStr(drFila("Documento")), False, False) = True Then
                            Outlook.ArchivosAdjuntos.Add(sCarpetaTemporalArchivos & CStr(IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(drFila("IdArchivo")) & "\" & CStr(drFila("Documento")), CStr(drFila("Documento")))
                        End If

                    End If
                Next

                ' Subject and body are left empty and the message is shown to the user rather than
                ' sent, so they can finish it.
                Outlook.Asunto = String.Empty
                Outlook.Mensaje = String.Empty
                Outlook.MostrarMail()

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a list of temporary copies for the selected rows whose extension matches one of the
    ''' listed types and passes it in selection order to CombinarArchivosPdf. Rows of any other type
    ''' are skipped.
    ''' </summary>
    Private Sub uxToolStripButtonCombinarPdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dr As DataRow
        Dim drCol As List(Of DataRow) = New List(Of DataRow)
        Dim colFicheros As New List(Of String)
        Dim sExtArchivoOrg As String
        Dim sRutaArchivoOrg As String
        Dim i As Integer

        Try

            drCol = CogeListaRegistrosSeleccionados(uxgrd)
            If drCol Is Nothing OrElse drCol.Count <= 0 Then
                MsgBox("Debe seleccionar archivos ""pdf"" y ""jpg"" .", MsgBoxStyle.Information, "Combinar archivos pdf")

                Exit Sub
            End If

            For i = 0 To drCol.Count - 1
                dr = drCol(i)

                sExtArchivoOrg = ExtraerExtension(CStr(IsNullOrNothing(dr("Documento"), "")))

                ' InStr matches anywhere in the extension, so any extension containing one of
                ' these substrings is accepted.
                If InStr(sExtArchivoOrg, "pdf") <> 0 OrElse _
                   InStr(sExtArchivoOrg, "jpg") <> 0 OrElse _
                   InStr(sExtArchivoOrg, "jpeg") <> 0 OrElse _
                   InStr(sExtArchivoOrg, "docx") <> 0 OrElse _
                   InStr(sExtArchivoOrg, "doc") <> 0 Then

                    sRutaArchivoOrg = sCarpetaTemporalArchivos & "\" & CStr(dr("IdArchivo")) & CStr(dr("Documento"))

                    Dim myGestorArchivos As New ModuloArchivos.GestorArchivos2

                    ' The temporary copy is downloaded again each time so it matches the stored
                    ' file.
                    myGestorArchivos.DescargarArchivo(CInt(dr("IdArchivo")), sRutaArchivoOrg, Nothing, False, False)

                    ' If any download does not leave a file at the expected path, the whole merge
                    ' is abandoned, including the files already collected.
                    If Not My.Computer.FileSystem.FileExists(sRutaArchivoOrg) Then

                        Exit Sub
                    End If

                    colFicheros.Add(sRutaArchivoOrg)

                End If

            Next

            ' The merge runs only once the loop has finished, with the collected paths. If no
            ' selected row matched, the list passed is empty.
            CombinarArchivosPdf(colFicheros, True, "", Nothing)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Prints each selected file on the default printer after one confirmation, downloading it to
    ''' the temporary folder first.
    ''' </summary>
    Private Sub ImprimirVariosArchivos(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim drCol As New List(Of DataRow)
        Dim dr As DataRow
        Dim sRutaArchivoOrg As String = String.Empty

        Try

            drCol = CogeListaRegistrosSeleccionados(uxgrd)
            If drCol Is Nothing OrElse drCol.Count <= 0 Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Imprimir")

                Exit Sub
            End If

            ' Selected rows go on to print, except work folders and rows with no stored document.
            ' There is no extension check here as there is in the merge.
            If MsgBox("¿Desea imprimir los archivos seleccionados en la impresora por defecto?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Imprimir") <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            For Each dr In drCol
                ' Work folders and rows with no document name are skipped one by one, so a mixed
                ' selection still prints the rest.
                If CInt(dr("ModoTrabajo")) = ModuloArchivos.TipoModoTrabajo.CarpetaTrabajo OrElse _
                   CStr(IsNullOrNothing(dr("Documento"), "")) = "" Then
                    Continue For
                End If

                sRutaArchivoOrg = sCarpetaTemporalArchivos & "\" & CStr(dr("IdArchivo")) & CStr(dr("Documento"))

                Dim myGestorArchivos As New ModuloArchivos.GestorArchivos2

                ' The temporary copy is downloaded again each time so it matches the stored file.
                myGestorArchivos.DescargarArchivo(CInt(dr("IdArchivo")), sRutaArchivoOrg, Nothing, False, False)

                ' Every remaining file goes to ImprimirPDF whatever its extension, using the path
                ' the download above just wrote.
                ImprimirPDF(sRutaArchivoOrg)

            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
