' Edits a grouping of files: a grid lists the files linked to the grouping, and the user can add
' or remove files and open, download, print, e-mail or preview each one. The grid is bound to an
' in-memory table that is loaded when the form is shown; additions and removals stay in that table
' until GuardarOtrosDatos sends them through the insert and delete procedures. A second, floating
' grid lists the versions of the selected file and offers the same actions. A file opened for
' editing is downloaded to a temporary folder and watched, and when it changes the user chooses
' whether to overwrite it or upload it as a new version.
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports Recursos.VisualizadorImagenForm
Imports Recursos.VisualizadorForm
Imports Recursos.ModuloArchivos
Imports Recursos
Imports Recursos.GestorTransferenciaPreguntaModiForm

Public Class ArchivosAgrupacionesModiForm

    ''' <summary>
    ''' Rows of the main grid. Loaded rows come from the database, and added rows carry a null link
    ''' id. Additions and removals are applied only when GuardarOtrosDatos runs.
    ''' </summary>
    Private myDataTableArchivos As DataTable

    ''' <summary>
    ''' Describes the file most recently opened for editing in AbrirArchivo. GuardadoArchivo reads
    ''' it to upload the edited local copy back, and may rewrite its id and destination path to
    ''' point at a new version.
    ''' </summary>
    Private myArchivoSubir As Archivo
    ''' <summary>
    ''' Single preview window, created on first use and reused afterwards. Its FormClosing handler
    ''' hides it instead of closing it, so the instance survives between previews.
    ''' </summary>
    Private WithEvents myVisualizadorGrandeForm As VisualizadorForm
    ''' <summary>
    ''' Download manager for files opened for editing. Its TransferenciaFinalizada event starts
    ''' watching the local copy for changes.
    ''' </summary>
    Private WithEvents myGestorArchivos As GestorArchivos2
    ''' <summary>
    ''' Upload manager whose completion handler deletes the local temporary copy. GuardadoArchivo
    ''' also calls that handler directly.
    ''' </summary>
    Private WithEvents myGestorArchivosSubida As GestorArchivos2
    ''' <summary>
    ''' When set, the preview window is placed next to this form instead of next to this one.
    ''' </summary>
    Private WithEvents myFormularioPadre As System.Windows.Forms.Form

    ''' <summary>
    ''' Watches the single local copy currently open for editing. Its closed and modification-date
    ''' events both go to GuardadoArchivo.
    ''' </summary>
    Private WithEvents TesteoArchivo As TesteadorArchivos

    ''' <summary>
    ''' Returns an empty table to the base form's load step. The real file list is loaded in
    ''' Me_Shown, once the form's Id is available.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Loads the files of the grouping identified by this form's Id. The table is kept so that
        ' rows added or removed later can be persisted.
        myDataTableArchivos = Datos.Select("up_ArchivosAgrupaciones_Archivos_Select", _
                                     "@IdArchivoAgrupacion", Me.Id)

        ' Binding happens before the icons are set, because PonerIconos reads the bound grid rows.
        CargaGrid(myDataTableArchivos, uxgrd)

        'Asignamos imágenes:
        Me.uxColumnDescargar.Image = GLOBAL_ResourceManager.GetObject("GuardarComo16")
        Me.uxColumnAbrir.Image = GLOBAL_ResourceManager.GetObject("Abrir16")
        Me.uxColumnImprimir.Image = GLOBAL_ResourceManager.GetObject("Imprimir16")
        Me.uxColumnEnviarCorreo.Image = GLOBAL_ResourceManager.GetObject("Correo16")
        Me.uxColumnVerVersiones.Image = GLOBAL_ResourceManager.GetObject("Lupa16")

        Me.uxColumnDescargar2.Image = GLOBAL_ResourceManager.GetObject("GuardarComo16")
        Me.uxColumnAbrir2.Image = GLOBAL_ResourceManager.GetObject("Abrir16")
        Me.uxColumnImprimir2.Image = GLOBAL_ResourceManager.GetObject("Imprimir16")
        Me.uxColumnEnviarCorreo2.Image = GLOBAL_ResourceManager.GetObject("Correo16")

        ' Called directly with no binding event arguments. Only the grid contents matter to it.
        PonerIconos(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Only the name is checked. The error marker is cleared when the name is present, so a
    ''' previous error does not linger. An exception counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim valido As Boolean = True

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                valido = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Return valido
        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Adds the current identity to the parameters of the main record's save.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    ''' <summary>
    ''' Persists the pending changes in myDataTableArchivos. Only insert and delete procedures are
    ''' configured, so rows added with the add button are inserted and rows removed with the delete
    ''' button are deleted. Both calls receive the grouping id and the current identity as extra
    ''' parameters.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

        Dim infoArchivos As New Comun.Datos.GestorEnlaces

        With infoArchivos
            .DataSource = myDataTableArchivos

            .ProcedimientoInsert = "up_ArchivosAgrupaciones_Archivos_Insert"
            .ProcedimientoDelete = "up_ArchivosAgrupaciones_Archivos_Delete"

            ' Maps the link id column to its parameter with the extra flag set to True. The file
            ' id column below is mapped without it.
            .Add("IdArchivoAgrupacionArchivo", _
                 "@IdArchivoAgrupacionArchivo", True)

            .Add("IdArchivo", _
                 "@IdArchivo")

            .ParametrosExtra.Add("@IdArchivoAgrupacion", Me.Id)
            .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            .Actualiza()
        End With

    End Sub

#Region "Archivos"

    ''' <summary>
    ''' Adds the file chosen in the finder as a new pending row. A zero or empty finder value skips
    ''' straight to clearing the finder. A duplicate stops before clearing, leaving the value and
    ''' its error marker visible. If the lookup returns no row, nothing is added and the finder
    ''' keeps its value.
    ''' </summary>
    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click

        Try
            'Validamos el archivo antes de añadirlo.
            If CInt(Comun.Datos.IsNullOrNothing(uxfndArchivo.Valor, 0)) <> 0 Then
                ' Rejects a file that is already in the grouping. The error is shown on the
                ' finder.
                If Not ValidarArchivo() Then Exit Sub

                'Añadimos el archivo.
                Dim dtArchivo As DataTable = _
                    Comun.Datos.Select("up_Archivos_Select_SinArchivo", _
                                       "@IdArchivo", uxfndArchivo.Valor)

                ' Reading the file's stored metadata fills the display columns of the new row
                ' without reloading the whole grid.
                If (Not dtArchivo Is Nothing) AndAlso _
                    dtArchivo.Rows.Count > 0 Then

                    Dim nuevaFila As DataRow = Me.myDataTableArchivos.NewRow
                    Dim filaConsulta As DataRow = dtArchivo.Rows(0)

                    ' A null link id marks the row as new. The link id is only created when
                    ' GuardarOtrosDatos inserts the row.
                    nuevaFila(uxColumnIdArchivoAgrupacionArchivo.DataPropertyName) = DBNull.Value
                    nuevaFila(uxColumnIdArchivo.DataPropertyName) = uxfndArchivo.Valor

                    ' Each value is copied by the grid column's DataPropertyName, so the lookup
                    ' query must return columns with exactly those names. Otherwise the indexer
                    ' throws and the exception is logged.
                    nuevaFila(uxColumnIdArchivoPadre.DataPropertyName) = _
                        filaConsulta(uxColumnIdArchivoPadre.DataPropertyName)
                    nuevaFila(uxColumnCarpeta.DataPropertyName) = _
                        filaConsulta(uxColumnCarpeta.DataPropertyName)
                    nuevaFila(uxColumnArchivoTipo.DataPropertyName) = _
                        filaConsulta(uxColumnArchivoTipo.DataPropertyName)
                    nuevaFila(uxColumnNombre.DataPropertyName) = _
                        filaConsulta(uxColumnNombre.DataPropertyName)
                    nuevaFila(uxColumnDocumento.DataPropertyName) = _
                        filaConsulta(uxColumnDocumento.DataPropertyName)
                    nuevaFila(uxColumnVersionTotal.DataPropertyName) = _
                        filaConsulta(uxColumnVersionTotal.DataPropertyName)
                    nuevaFila(uxColumnVersionPrincipal.DataPropertyName) = _
                        filaConsulta(uxColumnVersionPrincipal.DataPropertyName)
                    nuevaFila(uxColumnVersionSecundaria.DataPropertyName) = _
                        filaConsulta(uxColumnVersionSecundaria.DataPropertyName)
                    nuevaFila(uxColumnUsuarioMod.DataPropertyName) = _
                        filaConsulta(uxColumnUsuarioMod.DataPropertyName)
                    nuevaFila(uxColumnTipoUsuarioMod.DataPropertyName) = _
                        filaConsulta(uxColumnTipoUsuarioMod.DataPropertyName)
                    nuevaFila(uxColumnFechaCreacionArchivo.DataPropertyName) = _
                        filaConsulta(uxColumnFechaCreacionArchivo.DataPropertyName)
                    nuevaFila(uxColumnFechaModificacionArchivo.DataPropertyName) = _
                        filaConsulta(uxColumnFechaModificacionArchivo.DataPropertyName)
                    nuevaFila(uxColumnFechaModificacionRegistro.DataPropertyName) = _
                        filaConsulta(uxColumnFechaModificacionRegistro.DataPropertyName)
                    nuevaFila(uxColumnFechaCreacionRegistro.DataPropertyName) = _
                        filaConsulta(uxColumnFechaCreacionRegistro.DataPropertyName)
                    nuevaFila(uxColumnRutaDestino.DataPropertyName) = _
                        filaConsulta(uxColumnRutaDestino.DataPropertyName)
                    nuevaFila(uxColumnRutaDestinoOculta.DataPropertyName) = _
                        filaConsulta(uxColumnRutaDestinoOculta.DataPropertyName)
                    nuevaFila(uxColumnModoGuardado.DataPropertyName) = _
                        filaConsulta(uxColumnModoGuardado.DataPropertyName)
                    nuevaFila(uxColumnModoTrabajo.DataPropertyName) = _
                        filaConsulta(uxColumnModoTrabajo.DataPropertyName)
                    nuevaFila(uxColumnTamano.DataPropertyName) = _
                        filaConsulta(uxColumnTamano.DataPropertyName)
                    nuevaFila(uxColumnDireccionWeb.DataPropertyName) = _
                        filaConsulta(uxColumnDireccionWeb.DataPropertyName)
                    nuevaFila(uxColumnDireccionFtp.DataPropertyName) = _
                        filaConsulta(uxColumnDireccionFtp.DataPropertyName)
                    nuevaFila(uxColumnServidorFtp.DataPropertyName) = _
                        filaConsulta(uxColumnServidorFtp.DataPropertyName)
                    nuevaFila(uxColumnUsuarioFtp.DataPropertyName) = _
                        filaConsulta(uxColumnUsuarioFtp.DataPropertyName)
                    nuevaFila(uxColumnContrasenaFtp.DataPropertyName) = _
                        filaConsulta(uxColumnContrasenaFtp.DataPropertyName)

                    filaConsulta = Nothing

                    Me.myDataTableArchivos.Rows.Add(nuevaFila)
                Else
                    Exit Sub
                End If
            End If

            ' Clears the finder so that the same file is not added twice by accident.
            PonerValor(DBNull.Value, "", uxfndArchivo)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the current row for deletion through EliminarRegistro. The delete only reaches the
    ''' database when GuardarOtrosDatos runs.
    ''' </summary>
    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click

        Try
            Dim fila As DataRow = CogeRegistroActual(uxgrd)
            If fila Is Nothing Then
                MsgBox("Debe seleccionar un registro", MsgBoxStyle.Information, "Eliminar archivo")
                Exit Sub
            End If

            EliminarRegistro(uxgrd)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Before the finder opens its selector, configures which columns to display and to return, and
    ''' tells the selector not to load data on start.
    ''' </summary>
    Private Sub uxfndArchivo_ClickBoton(sender As Object, e As System.EventArgs) Handles uxfndArchivo.ClickBoton

        Try

            Dim f As New Archivos2Form

            f.NombreMostrarModoSeleccion = "CodigoNombre"
            f.NombreValorModoSeleccion = "IdArchivo"

            f.PropiedadesVisuales.CargarDatosAlIniciar = False

            uxfndArchivo.ControlEnlazado = f

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Detects duplicates by filtering the table's default view on the chosen id. For example, id
    ''' 15 gives the filter " IdArchivo = 15", and any row in the filtered copy means the file is
    ''' already listed. The filter is cleared on every exit path, because the default view is shared
    ''' and a leftover filter would hide rows. The duplicate path leaves through Exit Function
    ''' without setting a return value, so it returns False.
    ''' </summary>
    Private Function ValidarArchivo() As Boolean
        Try
            Dim valido As Boolean = True

            uxErrorProvider.SetError(uxfndArchivo, String.Empty)

            Me.myDataTableArchivos.DefaultView.RowFilter = _
                " IdArchivo = " & uxfndArchivo.Valor

            If Not Me.myDataTableArchivos.DefaultView.ToTable Is Nothing AndAlso _
                Me.myDataTableArchivos.DefaultView.ToTable.Rows.Count > 0 Then

                valido = False
                uxErrorProvider.SetError(uxfndArchivo, _
                                "Este archivo ya se ha añadido a la agrupación.")
                Me.myDataTableArchivos.DefaultView.RowFilter = vbNullString
                Exit Function
            End If

            Me.myDataTableArchivos.DefaultView.RowFilter = vbNullString

            Return valido
        Catch ex As Exception
            Me.myDataTableArchivos.DefaultView.RowFilter = vbNullString
            ValidarArchivo = False
            Log(ex, Me)
        End Try

    End Function

    ''' <summary>
    ''' Turns clicks on the action columns of the main grid into actions on the current row. Header
    ''' clicks and clicks when no row is current are ignored.
    ''' </summary>
    Private Sub uxgrd_CellClick(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                  Handles uxgrd.CellClick

        Try
            Dim row As DataRow = CogeRegistroActual(uxgrd)

            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Return
            If row Is Nothing Then Return

            Select Case e.ColumnIndex
                Case Me.uxColumnAbrir.Index
                    AbrirArchivo(sender, e)

                Case Me.uxColumnDescargar.Index
                    DescargarArchivo(sender, e)

                Case Me.uxColumnImprimir.Index
                    Imprimir(sender, e)

                Case Me.uxColumnEnviarCorreo.Index
                    ' Rows whose file id is still null are skipped for e-mail.
                    If Datos.IsNullOrNothing(row.Item("IdArchivo")) Then
                        'Siendo nuevo, no mandamos el correo.
                        Exit Sub
                    Else
                        EnviarCorreo(sender, e)
                    End If

                Case Me.uxColumnVerVersiones.Index
                    VerVersiones(sender, e)

                ' Rows that carry a "+" or "-" marker act as group headers. Clicking one shows or
                ' hides every row whose marker is blank and whose type cell equals the header's
                ' NombreArchivoTipo; a blank type cell is compared as "Sin asignar". The marker
                ' then flips, so "+" expands the group and becomes "-", and "-" collapses it and
                ' becomes "+".
                Case Me.uxColumnMostrarOcultar.Index
                    Dim filtro As String

                    filtro = Datos.IsNullOrNothing(row.Item("MostrarOcultar"), "")
                    If filtro = String.Empty Then Exit Sub

                    ' The current cell is cleared first, because a DataGridView throws when the
                    ' row holding the current cell is made invisible.
                    Me.uxgrd.CurrentCell = Nothing

                    For i As Integer = 0 To Me.uxgrd.Rows.Count - 1
                        If CStr(Datos.IsNullOrNothing(uxgrd.Rows(i).Cells(uxColumnMostrarOcultar.Name).Value, "")) = String.Empty AndAlso _
                        CStr(Datos.IsNullOrNothing(uxgrd.Rows(i).Cells(uxColumnArchivoTipo.Name).Value, "Sin asignar")) = CStr(row.Item("NombreArchivoTipo")) Then

                            If filtro = "+" Then
                                Me.uxgrd.Rows(i).Visible = True
                            Else
                                Me.uxgrd.Rows(i).Visible = False
                            End If
                        End If
                    Next

                    If filtro = "+" Then
                        row.Item("MostrarOcultar") = "-"
                    Else
                        row.Item("MostrarOcultar") = "+"
                    End If

                Case Me.uxColumnIcono.Index
                    MostrarEnVisualizador(sender, e)

            End Select

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Dispatches clicks in the versions grid. No bounds check is done here; each action looks up
    ''' the current row itself and returns when there is none.
    ''' </summary>
    Private Sub uxgrdDetalles_CellClick(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                            Handles uxgrdDetalles.CellClick

        Try
            Select Case e.ColumnIndex
                Case Me.uxColumnAbrir2.Index
                    AbrirArchivo(sender, e)

                Case Me.uxColumnDescargar2.Index
                    DescargarArchivo(sender, e)

                Case Me.uxColumnImprimir2.Index
                    Imprimir(sender, e)

                Case Me.uxColumnEnviarCorreo2.Index
                    EnviarCorreo(sender, e)

                Case Me.uxColumnIcono2.Index
                    MostrarEnVisualizador(sender, e)

            End Select

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a local path, then downloads the file there asynchronously; by
    ''' BajarArchivo's default, the file is opened afterwards. The grid is chosen by comparing the
    ''' sender's name, so only a DataGridView sender works.
    ''' </summary>
    Private Sub DescargarArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim row As DataRow

            If CType(sender, DataGridView).Name = uxgrd.Name Then
                row = CogeRegistroActual(uxgrd)
            Else
                row = CogeRegistroActual(uxgrdDetalles)
            End If

            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            If row("IdArchivo") Is DBNull.Value Then Exit Sub

            ' Rows whose ModoTrabajo equals 3 are refused with a message and are never downloaded.
            If CInt(row("ModoTrabajo")) = 3 Then
                MsgBox("Las carpetas de trabajo no se pueden descargar.", MsgBoxStyle.Information)
                Exit Sub
            End If

            If Datos.IsNullOrNothing(row("Documento"), "") = "" Then
                MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Descargar")
                Exit Sub
            End If

            ' Proposes the stored document name as the default file name.
            Me.uxSaveFileDialog.FileName = Datos.IsNullOrNothing(row("Documento"), String.Empty)

            If Me.uxSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BajarArchivo(row("IdArchivo"), Me.uxSaveFileDialog.FileName, True)
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the file synchronously into the temporary folder and opens it in a modal viewer in
    ''' print mode. The local name is the id followed by the document name, so id 42 with
    ''' "informe.pdf" becomes "42informe.pdf". The viewer is shown only if BajarArchivo reports
    ''' success.
    ''' </summary>
    Private Sub Imprimir(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim row As DataRow = CogeRegistroActual(If(CType(sender, DataGridView).Name = uxgrd.Name, uxgrd, uxgrdDetalles))
            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Imprimir")
                Exit Sub
            End If
            If row("IdArchivo") Is DBNull.Value Then Exit Sub
            If Datos.IsNullOrNothing(row("Documento"), "") = "" Then
                MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Imprimir")
                Exit Sub
            End If
            Dim ruta As String = IO.Path.Combine(Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara(), row("IdArchivo") & row("Documento"))
            If BajarArchivo(row("IdArchivo"), ruta, False, False) Then
                Dim visualizador As New VisualizadorForm With {.Ruta = ruta, .CargarProceso = False, .Imprimir = True}
                visualizador.ShowDialog()
                visualizador.Dispose()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The action depends on the row's work mode. In Normal mode, the file is downloaded to a local
    ''' copy that is watched for edits and uploaded back when it changes. In UNC and FTPCarpeta
    ''' modes, the file is opened in place by GestorArchivos2 and is not watched. Any other mode
    ''' does nothing.
    ''' </summary>
    Private Sub AbrirArchivo(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim rutaDestinoArchivo As String = ""

            Dim row As DataRow

            If CType(sender, DataGridView).Name = uxgrd.Name Then
                row = CogeRegistroActual(uxgrd)
            Else
                row = CogeRegistroActual(uxgrdDetalles)
            End If

            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            If row("IdArchivo") Is DBNull.Value Then Exit Sub

            Select Case CInt(row("ModoTrabajo"))
                Case TipoModoTrabajo.Normal
                    Dim dt As DataTable = Datos.Select("up_Archivos_Propietarios_Select_Simple", _
                                                       "@IdArchivo", row("IdArchivo"))

                    ' Counts the records that own this file. When more than one does, the user
                    ' must answer Yes, since an edit affects every owner; No and Cancel both stop
                    ' the action.
                    If dt.Rows.Count > 1 Then
                        If MsgBox("Vas a modificar un archivo que está asignado a " & dt.Rows.Count & " registros distintos." & vbNewLine & "¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> MsgBoxResult.Yes Then Exit Sub
                    End If

                    ' Local copy path: the temporary folder, a backslash, the id, then the
                    ' document name. For example, "C:\Tmp", id 42 and "plan.docx" give
                    ' "C:\Tmp\42plan.docx". MostrarEnVisualizador builds the same path, so the
                    ' preview reuses this copy.
                    rutaDestinoArchivo = sCarpetaTemporalArchivos & "\" & row("IdArchivo") & Datos.IsNullOrNothing(row("Documento"), "")

                    ' Prepared before the download so that GuardadoArchivo knows where to upload
                    ' from and what to update. RutaOrigenAlSubir is the very path the file is
                    ' downloaded to.
                    myArchivoSubir = New Archivo
                    With myArchivoSubir
                        .IdArchivo = row("IdArchivo")
                        .Documento = Datos.IsNullOrNothing(row("Documento"), String.Empty)
                        .ModoGuardado = CInt(row.Item(uxColumnModoGuardado.DataPropertyName))
                        .RutaDestino = Datos.IsNullOrNothing(row(uxColumnRutaDestino.DataPropertyName), String.Empty)
                        .CampoNombreArchivo = "Documento"
                        .CampoArchivo = "Archivo"
                        .CampoId = "IdArchivo"
                        .NombreTabla = "Archivos"
                        .RutaOrigenAlSubir = rutaDestinoArchivo
                        .ServidorFtp = Datos.IsNullOrNothing(row(uxColumnServidorFtp.DataPropertyName), String.Empty)
                        .UsuarioFtp = Datos.IsNullOrNothing(row(uxColumnUsuarioFtp.DataPropertyName), String.Empty)
                        .ContrasenaFtp = Datos.IsNullOrNothing(row(uxColumnContrasenaFtp.DataPropertyName), String.Empty)
                        .DireccionWeb = Datos.IsNullOrNothing(row(uxColumnDireccionWeb.DataPropertyName), String.Empty)
                    End With

                    ' Assigning to the WithEvents field means that when this download completes,
                    ' myGestorArchivos_TransferenciaFinalizada runs and starts watching the local
                    ' copy.
                    Me.myGestorArchivos = New GestorArchivos2

                    Me.myGestorArchivos.DescargarArchivo(row("IdArchivo"), _
                                               sCarpetaTemporalArchivos & "\" & row("IdArchivo") & Datos.IsNullOrNothing(row("Documento"), ""), _
                                               Nothing, True, False)

                Case TipoModoTrabajo.UNC, TipoModoTrabajo.FTPCarpeta

                    Dim archivoAbrir As New Archivo
                    With archivoAbrir
                        .IdArchivo = row("IdArchivo")
                        .Documento = Datos.IsNullOrNothing(row("Documento"), String.Empty)
                        .ModoTrabajo = CInt(row.Item(uxColumnModoTrabajo.DataPropertyName))
                        .ModoGuardado = CInt(row.Item(uxColumnModoGuardado.DataPropertyName))
                        .RutaDestino = Datos.IsNullOrNothing(row("RutaDestino"), String.Empty)
                    End With

                    Dim gestor As New GestorArchivos2

                    gestor.AbrirArchivo(archivoAbrir)

            End Select

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Collects the selected rows of the clicking grid and attaches each usable file to a new mail,
    ''' then shows the mail for the user to finish. Rows with a null id and rows in FTPCarpeta mode
    ''' are skipped silently.
    ''' </summary>
    Private Sub EnviarCorreo(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim listaFilasSeleccionadas As List(Of DataRow) = Nothing

        Dim mail As New Office.GestorOutlook

        Try

            If TypeOf sender Is DataGridView _
            AndAlso TryCast(sender, DataGridView).Name = Me.uxgrd.Name Then
                listaFilasSeleccionadas = CogeListaRegistrosSeleccionados(uxgrd)

            ElseIf TryCast(sender, DataGridView).Name = Me.uxgrdDetalles.Name Then

                listaFilasSeleccionadas = CogeListaRegistrosSeleccionados(uxgrdDetalles)
            End If

            ' Assumes the sender matched one of the two grids; otherwise the list stays Nothing
            ' and the exception is logged.
            If listaFilasSeleccionadas.Count = 0 Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Enviar correo.")
                Exit Sub
            End If

            If MsgBox("¿Desea enviar el archivo por correo?", _
                       MsgBoxStyle.YesNoCancel, "Enviar correo") = MsgBoxResult.Yes Then

                For Each row As DataRow In listaFilasSeleccionadas
                    If Not Datos.IsNullOrNothing(row("IdArchivo")) AndAlso _
                        CInt(row("ModoTrabajo")) <> TipoModoTrabajo.FTPCarpeta Then
                        ' Files stored in Servidor mode are attached straight from their stored
                        ' text path plus document name, without downloading.
                        If CInt(Datos.IsNullOrNothing(row("ModoGuardado"), 0)) = TipoModoGuardado.Servidor Then
                            mail.ArchivosAdjuntos.Add(CStr(row("RutaDestinoTexto")) & row("Documento"), _
                                                      row("Documento"))
                        Else
                            ' Each file gets its own subfolder named after its id, so two files
                            ' with the same document name do not overwrite each other. The
                            ' separator is added only when the folder path lacks a trailing
                            ' backslash. For example, "C:\Tmp" and id 42 give
                            ' "C:\Tmp\42\plan.docx".
                            If Not System.IO.Directory.Exists(sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & row("IdArchivo")) Then
                                System.IO.Directory.CreateDirectory(sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & row("IdArchivo"))
                            End If

                            ' Downloaded synchronously and without opening it, so the file exists
                            ' before it is attached. It is attached only when BajarArchivo reports
                            ' success.
                            If BajarArchivo(row("IdArchivo"), _
                                         sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & _
                                      row("IdArchivo") & "\" & row("Documento"), False, False) Then
                                mail.ArchivosAdjuntos.Add(sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & _
                                                          row("IdArchivo") & "\" & row("Documento"), row("Documento"))
                            End If
                        End If
                    End If
                Next

                mail.Asunto = String.Empty
                mail.Mensaje = String.Empty
                mail.MostrarMail()
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try
    End Sub

    ''' <summary>
    ''' Shows the clicked file in the reusable side preview. The local copy is downloaded only when
    ''' it is not already in the temporary folder, using the same id-plus-document path as
    ''' AbrirArchivo. The viewer is filled and shown only once that file exists.
    ''' </summary>
    Private Sub MostrarEnVisualizador(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim row As DataRow

            If CType(sender, DataGridView).Name = uxgrd.Name Then
                row = CogeRegistroActual(uxgrd)
            Else
                row = CogeRegistroActual(uxgrdDetalles)
            End If
            If row Is Nothing Then Exit Sub

            ' Created once with a fixed width of 450. Later calls reuse the same window.
            If Me.myVisualizadorGrandeForm Is Nothing Then
                Me.myVisualizadorGrandeForm = New Recursos.VisualizadorForm
                Me.myVisualizadorGrandeForm.Width = 450
            End If

            Me.myVisualizadorGrandeForm.SuspendLayout()

            If Me.myVisualizadorGrandeForm.Visible = False Then
                Me.myVisualizadorGrandeForm.Visible = True
            End If
            Dim ruta As String = sCarpetaTemporalArchivos & "\" & row.Item("IdArchivo") & _
                                     row.Item(Me.uxColumnDocumento.DataPropertyName)

            If Not System.IO.File.Exists(ruta) Then
                BajarArchivo(row.Item("IdArchivo"), ruta, False, False)
            End If

            If System.IO.File.Exists(ruta) Then

                With Me.myVisualizadorGrandeForm
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Name = "myVisualizadorForm"
                    .Text = "Visualizador: " & row.Item(Me.uxColumnNombre.DataPropertyName)

                    .ModoImagen = True

                    ' Places the window beside the parent form before showing it. StartPosition is
                    ' set to Manual so that this position is kept.
                    RecolocarVisualizadorForm()

                    .StartPosition = System.Windows.Forms.FormStartPosition.Manual

                    .CargarProceso = True
                    ' The cached copy is kept when the viewer closes, so later previews and edits
                    ' of the same file can reuse it.
                    .EliminarArchivoAlCerrar = False
                    .Ruta = ruta
                    .RecargarArchivo()

                    .ResumeLayout()

                    .Show()
                End With

            End If


        Catch ex As Exception
            Log(ex, Me)

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the floating versions grid for the current main row. A second click hides it. A
    ''' version family is keyed by IdArchivoPadre, or by the row's own IdArchivo when it has no
    ''' parent, and every file sharing that key is loaded.
    ''' </summary>
    Private Sub VerVersiones(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim row As DataRow = CogeRegistroActual(uxgrd)

            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            If row("IdArchivo") Is DBNull.Value Then Exit Sub

            ' Hiding keeps the loaded data. The next show reloads it for whatever row is current
            ' then.
            If uxgrdDetalles.Visible = True Then
                uxgrdDetalles.Visible = False
            Else
                Dim dt As DataTable

                If Datos.IsNullOrNothing(Datos.IsNullOrNothing(row.Item(uxColumnIdArchivoPadre.DataPropertyName), _
                                            row.Item(uxColumnIdArchivo.DataPropertyName)), _
                                        "") = "" Then
                    uxgrdDetalles.DataSource = Nothing
                Else
                    dt = Datos.Select("up_Archivos_Select_SinArchivo", _
                                            "@IdArchivoPadre", Datos.IsNullOrNothing(row.Item(uxColumnIdArchivoPadre.DataPropertyName), _
                                            row.Item(uxColumnIdArchivo.DataPropertyName)))

                    CargaGrid(dt, uxgrdDetalles)
                End If

                ' Columns come only from the designer. Automatic generation stays off so that the
                ' query's columns do not add extra ones.
                Me.uxgrdDetalles.AutoGenerateColumns = False

                Me.uxgrdDetalles.MinimumSize = Me.uxgrdDetalles.Size

                Me.uxgrdDetalles.Visible = True
                Me.uxgrdDetalles.BorderStyle = BorderStyle.FixedSingle
                ' Places the overlay just below the selected cell, shifted right by the width of
                ' the versions column. Its width runs from that point to the main grid's right
                ' edge, and its height is a quarter of the main grid's height. All of this assumes
                ' that a cell is selected in the main grid.
                Me.uxgrdDetalles.Location = New Point(Me.uxgrd.GetCellDisplayRectangle(Me.uxgrd.SelectedCells(0).ColumnIndex, Me.uxgrd.SelectedCells(0).RowIndex, True).Location.X + _
                    Me.uxgrd.Left + Me.uxColumnVerVersiones.Width, Me.uxgrd.GetCellDisplayRectangle(Me.uxgrd.SelectedCells(0).ColumnIndex, Me.uxgrd.SelectedCells(0).RowIndex, True).Location.Y + _
                    Me.uxgrd.Top + Me.uxgrd.RowTemplate.Height)

                Me.uxgrdDetalles.Width = Me.uxgrd.Width - (Me.uxgrd.GetCellDisplayRectangle(Me.uxgrd.SelectedCells(0).ColumnIndex, Me.uxgrd.SelectedCells(0).RowIndex, True).Location.X + _
                Me.uxgrd.Left + Me.uxColumnVerVersiones.Width)

                Me.uxgrdDetalles.Height = Me.uxgrd.Height / 4

                Me.uxgrdDetalles.Focus()

                ' Fixes the column order. Document and version come first, then the icon and the
                ' four actions, with name, audit data, code and folder after them.
                uxgrdDetalles.Columns(uxColumnDocumento2.Name).DisplayIndex = 0
                uxgrdDetalles.Columns(uxColumnVersion2.Name).DisplayIndex = 1

                uxgrdDetalles.Columns(uxColumnIcono2.Name).DisplayIndex = 2
                uxgrdDetalles.Columns(uxColumnAbrir2.Name).DisplayIndex = 3
                uxgrdDetalles.Columns(uxColumnDescargar2.Name).DisplayIndex = 4
                uxgrdDetalles.Columns(uxColumnImprimir2.Name).DisplayIndex = 5
                uxgrdDetalles.Columns(uxColumnEnviarCorreo2.Name).DisplayIndex = 6

                uxgrdDetalles.Columns(uxColumnNombre2.Name).DisplayIndex = 9

                uxgrdDetalles.Columns(uxColumnUsuarioModificacion2.Name).DisplayIndex = 10
                uxgrdDetalles.Columns(uxColumnTipoUsuarioModificacion2.Name).DisplayIndex = 11
                uxgrdDetalles.Columns(uxColumnFechaCreacion2.Name).DisplayIndex = 12
                uxgrdDetalles.Columns(uxColumnFechaModificacion2.Name).DisplayIndex = 13
                uxgrdDetalles.Columns(uxColumnFechaCreacionRegistro2.Name).DisplayIndex = 14
                uxgrdDetalles.Columns(uxColumnFechaModificacionRegistro2.Name).DisplayIndex = 15

                uxgrdDetalles.Columns(uxColumnCodigo2.Name).DisplayIndex = 16
                uxgrdDetalles.Columns(uxColumnCarpeta2.Name).DisplayIndex = 17

                ' Icons are set after binding, because they are written into the new grid rows.
                PonerIconosDetalles(sender, Nothing)

            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try
    End Sub

    ''' <summary>
    ''' Downloads through a fresh GestorArchivos2 with its own progress bar. Because this manager is
    ''' a local variable, its completion event is not handled here. Returns True once
    ''' DescargarArchivo returns without throwing; on an exception, the error is logged and the
    ''' default False is returned.
    ''' </summary>
    Private Function BajarArchivo(ByVal idArchivo As Integer, _
                                  ByVal direccionDestino As String, _
                                  ByVal asincrono As Boolean, _
                                  Optional ByVal abrirTrasDescargar As Boolean = True) As Boolean

        Try
            Dim gestor As New GestorArchivos2

            gestor.DescargarArchivo(idArchivo, direccionDestino, _
                                    New BarraProgresoTransferencia2, asincrono, abrirTrasDescargar)

            BajarArchivo = True

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Function

#End Region

#Region "Visualizador"

    ''' <summary>
    ''' Docks the preview to the right edge of the stored parent form, or of this form when none is
    ''' stored, and matches that form's top and height.
    ''' </summary>
    Private Sub RecolocarVisualizadorForm()
        'Movemos el formulario auxiliar a la derecha
        If Me.myVisualizadorGrandeForm Is Nothing Then Return

        With Me.myVisualizadorGrandeForm
            If Me.myFormularioPadre IsNot Nothing Then
                'Si tenemos almacenado de donde venimos, cogemos la última posición.
                .Left = Me.myFormularioPadre.Left + Me.myFormularioPadre.Width
                .Top = Me.myFormularioPadre.Top
                .Height = Me.myFormularioPadre.Height
            Else
                'El formulario de edición al que pertenece este control
                .Left = Me.Left + Me.Width
                .Top = Me.Top
                .Height = Me.Height
            End If
        End With
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding the window keeps the single instance alive, so
    ''' MostrarEnVisualizador can show it again.
    ''' </summary>
    Private Sub myVisualizadorGrandeForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles myVisualizadorGrandeForm.FormClosing
        Me.myVisualizadorGrandeForm.Visible = False
        e.Cancel = True
    End Sub

#End Region

    ''' <summary>
    ''' Fills the icon column only for grids with fewer than 200 rows. Larger grids hide the column
    ''' instead of setting an image on every row.
    ''' </summary>
    Private Sub PonerIconos(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs)
        Try

            If uxgrd.Rows.Count < 200 Then
                uxColumnIcono.Visible = True
                For Each dr As DataGridViewRow In uxgrd.Rows
                    PonerIconoFila(dr)
                Next
            Else
                uxColumnIcono.Visible = False
            End If

        Catch ex As Exception
            LogModulo(ex, Me, True, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same job as PonerIconos for the versions grid, with the same 200-row limit, and
    ''' also sets the tooltips of the action cells. A null work mode is read as 1. FTPCarpeta rows
    ''' get a folder icon; every other row gets an icon chosen from its document extension, with a
    ''' fallback icon for unknown extensions.
    ''' </summary>
    Private Sub PonerIconosDetalles(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs)
        Try

            If uxgrdDetalles.Rows.Count < 200 Then
                uxColumnIcono2.Visible = True
                For Each dr As DataGridViewRow In uxgrdDetalles.Rows
                    Select Case CInt(Datos.IsNullOrNothing(dr.Cells(uxColumnModoTrabajo2.Name).Value, 1))
                        Case TipoModoTrabajo.FTPCarpeta
                            dr.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("CarpetaAmarilla16", String.Empty)), Bitmap)
                            Exit Select
                        Case Else
                            Select Case ExtraerExtension(Datos.IsNullOrNothing(dr.Cells(uxColumnDocumento2.Name).Value, "")).ToLower
                                Case "pdf" : dr.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("PDF16", String.Empty)), Bitmap)
                                Case "doc", "rtf", "docx" : dr.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Word16", String.Empty)), Bitmap)
                                Case "xls", "xlsx", "xlt" : dr.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Excel16", String.Empty)), Bitmap)
                                Case "msg" : dr.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Outlook16", String.Empty)), Bitmap)
                                Case "jpg", "png", "jpeg" : dr.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Jpg16", String.Empty)), Bitmap)
                                Case Else : dr.Cells(uxColumnIcono2.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Ayuda16", String.Empty)), Bitmap)
                            End Select
                            Exit Select
                    End Select

                    dr.Cells(uxColumnIcono2.Name).ToolTipText = "Icono"
                    dr.Cells(uxColumnAbrir2.Name).ToolTipText = "Abrir"
                    dr.Cells(uxColumnDescargar2.Name).ToolTipText = "Descargar"
                    dr.Cells(uxColumnImprimir2.Name).ToolTipText = "Imprimir"
                    dr.Cells(uxColumnEnviarCorreo2.Name).ToolTipText = "Enviar correo"
                Next
            Else
                uxColumnIcono2.Visible = False
            End If
        Catch ex As Exception
            LogModulo(ex, Me, True, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the text after the last dot. For example, "a.b.pdf" has length 7 with its last dot
    ''' at 4, so Right(7 − 4 = 3) gives "pdf". A name without a dot gives "", and so does a name
    ''' ending in a dot. Callers lower-case the result before comparing it.
    ''' </summary>
    Private Function ExtraerExtension(ByVal Path As String) As String
        Try
            ExtraerExtension = ""
            If InStr(Path, ".") <> 0 Then
                Dim s As String
                s = Strings.Right(Path, Len(Path) - InStrRev(Path, "."))
                ExtraerExtension = s
            End If
        Catch ex As Exception
            Log(ex, Me, True, String.Empty)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Sets the icon cell of one main-grid row. FTPCarpeta rows get a folder image; other rows get
    ''' an image chosen by lower-cased extension, with the help image as fallback. A null work mode
    ''' is read as 1.
    ''' </summary>
    Private Sub PonerIconoFila(ByVal DataRow As DataGridViewRow)
        Try
            Me.SuspendLayout()

            Select Case CInt(Datos.IsNullOrNothing(DataRow.Cells(Me.uxColumnModoTrabajo.Name).Value, 1))
                Case TipoModoTrabajo.FTPCarpeta
                    DataRow.Cells(Me.uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("CarpetaAmarilla16", String.Empty)), Bitmap)
                Case Else
                    Select Case ExtraerExtension(Datos.IsNullOrNothing(DataRow.Cells(Me.uxColumnDocumento.Name).Value, "")).ToLower
                        Case "pdf" : DataRow.Cells(Me.uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("PDF16", String.Empty)), Bitmap)
                        Case "doc", "rtf", "docx" : DataRow.Cells(Me.uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Word16", String.Empty)), Bitmap)
                        Case "xls", "xlsx", "xlt" : DataRow.Cells(Me.uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Excel16", String.Empty)), Bitmap)
                        Case "msg" : DataRow.Cells(Me.uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Outlook16", String.Empty)), Bitmap)
                        Case "jpg", "png", "jpeg" : DataRow.Cells(Me.uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Jpg16", String.Empty)), Bitmap)
                        Case Else : DataRow.Cells(Me.uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Ayuda16", String.Empty)), Bitmap)
                    End Select
            End Select
            Me.ResumeLayout()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a file downloaded for editing has arrived locally. If the file cannot be found,
    ''' the user is told and nothing is watched.
    ''' </summary>
    Private Sub myGestorArchivos_TransferenciaFinalizada(sender As Object, e As Recursos.ModuloArchivos.FinTransferenciaEventArgs) Handles myGestorArchivos.TransferenciaFinalizada
        Try
            If Not My.Computer.FileSystem.FileExists(e.Ruta) Then
                MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", MsgBoxStyle.Information, "Abrir")
                Exit Sub
            End If

            ' Only one local copy is watched at a time. The previous watcher is unhooked before it
            ' is stopped, so it cannot call GuardadoArchivo again.
            If Me.TesteoArchivo IsNot Nothing Then
                RemoveHandler Me.TesteoArchivo.ArchivoCerrado, AddressOf GuardadoArchivo
                RemoveHandler Me.TesteoArchivo.FechaModificacionCambiada, AddressOf GuardadoArchivo
                Me.TesteoArchivo.FinalizarTesteo()
            End If

            ' The watcher gets the identity and save mode of the file, taken from the transfer
            ' result.
            Me.TesteoArchivo = New TesteadorArchivos(e.Ruta)
            Me.TesteoArchivo.IdArchivo = e.IdArchivo
            Me.TesteoArchivo.RutaDestino = e.Ruta
            Me.TesteoArchivo.NombreDocumento = e.NombreDocumento
            Me.TesteoArchivo.ModoGuardado = e.ModoGuardado

            ' Closing the file and a change in its modification date both go to the same handler,
            ' which decides whether an upload is needed.
            AddHandler Me.TesteoArchivo.ArchivoCerrado, _
                AddressOf GuardadoArchivo
            AddHandler Me.TesteoArchivo.FechaModificacionCambiada, _
                AddressOf GuardadoArchivo

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the local temporary copy once an upload has finished, but only when the file exists
    ''' and no other process is holding it open.
    ''' </summary>
    Private Sub myGestorArchivosSubida_TransferenciaFinalizada(sender As Object, e As Recursos.ModuloArchivos.FinTransferenciaEventArgs) Handles myGestorArchivosSubida.TransferenciaFinalizada
        Try
            If My.Computer.FileSystem.FileExists(e.Ruta) And Not Recursos.Comun.WindowsAPI.ArchivoEnUso(e.Ruta) Then
                My.Computer.FileSystem.DeleteFile(e.Ruta)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Decides what to do when the watched local copy is closed or its modification date changes. A
    ''' modified copy is uploaded according to the user's choice, but only once the file is no
    ''' longer in use; while it is still open, nothing happens and a later event tries again. An
    ''' unmodified copy is simply discarded when it is free.
    ''' </summary>
    Private Sub GuardadoArchivo(sender As Object, e As Recursos.ModuloArchivos.FinTransferenciaEventArgs)

        Try
            If Me.TesteoArchivo Is Nothing Then Exit Sub

            If Me.TesteoArchivo.ArchivoModificado = 1 Then
                'Subimos el archivo:
                If Not Recursos.Comun.WindowsAPI.ArchivoEnUso(Me.myArchivoSubir.RutaOrigenAlSubir) Then
                    ' The watcher is stopped and cleared before asking the user, so further file
                    ' events are ignored while the dialog is open.
                    If Not Me.TesteoArchivo Is Nothing Then
                        Me.TesteoArchivo.FinalizarTesteo()
                        Me.TesteoArchivo = Nothing
                    End If

                    'Subimos el archivo.
                    Dim accion As New Recursos.GestorTransferenciaPreguntaModiForm
                    ' This local variable shadows the WithEvents field of the same name, so the
                    ' uploads started below do not raise the handled TransferenciaFinalizada
                    ' event. If the user picks an option not handled below, nothing is uploaded,
                    ' and the watcher is already stopped.
                    Dim myGestorArchivos As GestorArchivos2
                    Dim gestorParametros As Comun.Datos.GestorParametros

                    accion.ShowDialog()

                    Select Case accion.OpcionSeleccionada
                        Case Recursos.GestorTransferenciaPreguntaModiForm.GestorResultadoModuloArchivos.SubirSobrescribir
                            myGestorArchivos = New GestorArchivos2()

                            myGestorArchivos.SubirArchivo(myArchivoSubir, Nothing, True)
                        ' New main version: the duplicate procedure is called with principal 1 and
                        ' secondary 0. It writes the new file id back into the InputOutput
                        ' parameter.
                        Case Recursos.GestorTransferenciaPreguntaModiForm.GestorResultadoModuloArchivos.SubirnuevaVersionCabecera

                            gestorParametros = New Recursos.Comun.Datos.GestorParametros

                            gestorParametros.Add("@IdArchivo", myArchivoSubir.IdArchivo, _
                                                    ParameterDirection.InputOutput)
                            gestorParametros.Add("@NuevaVersionPrincipal", 1)
                            gestorParametros.Add("@NuevaVersionSecundaria", 0)
                            gestorParametros.Add("@CopiamosArchivo", 1)
                            gestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            Recursos.Comun.Datos.Execute("up_Archivos_Insert_Duplicado", gestorParametros)

                            ' Moves the upload target to the new version by replacing the
                            ' backslash-delimited id segment of the destination path. For example,
                            ' with new id 57, "\\srv\docs\42\plan.docx" becomes
                            ' "\\srv\docs\57\plan.docx". The path is rewritten before IdArchivo
                            ' changes, because the replacement searches for the old id.
                            myArchivoSubir.RutaDestino = Replace(myArchivoSubir.RutaDestino, "\" & myArchivoSubir.IdArchivo & "\", "\" & gestorParametros("@IdArchivo").Value & "\")
                            myArchivoSubir.IdArchivo = Recursos.Comun.Datos.IsNullOrNothing(gestorParametros("@IdArchivo").Value, 0)

                            myGestorArchivos = New GestorArchivos2()
                            myGestorArchivos.SubirArchivo(myArchivoSubir, Nothing, True)

                        ' New side version: same steps as above, but with principal 0 and
                        ' secondary 1.
                        Case Recursos.GestorTransferenciaPreguntaModiForm.GestorResultadoModuloArchivos.SubirNuevaVersionLateral
                            myGestorArchivos = New GestorArchivos2()
                            gestorParametros = New Recursos.Comun.Datos.GestorParametros

                            gestorParametros.Add("@IdArchivo", myArchivoSubir.IdArchivo, _
                                                    ParameterDirection.InputOutput)
                            gestorParametros.Add("@NuevaVersionPrincipal", 0)
                            gestorParametros.Add("@NuevaVersionSecundaria", 1)
                            gestorParametros.Add("@CopiamosArchivo", 1)
                            gestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            Recursos.Comun.Datos.Execute("up_Archivos_Insert_Duplicado", gestorParametros)

                            myArchivoSubir.RutaDestino = Replace(myArchivoSubir.RutaDestino, "\" & myArchivoSubir.IdArchivo & "\", "\" & gestorParametros("@IdArchivo").Value & "\")
                            myArchivoSubir.IdArchivo = Recursos.Comun.Datos.IsNullOrNothing(gestorParametros("@IdArchivo").Value, 0)

                            myGestorArchivos = New GestorArchivos2()
                            myGestorArchivos.SubirArchivo(myArchivoSubir, Nothing, True)
                    End Select
                End If
            Else
                ' Unchanged copy: once it is free, the watcher is stopped and the temporary file
                ' is deleted through the upload-finished handler, which receives this event's
                ' path.
                If Not Recursos.Comun.WindowsAPI.ArchivoEnUso(e.Ruta) Then
                    If Not Me.TesteoArchivo Is Nothing Then Me.TesteoArchivo.FinalizarTesteo()
                    myGestorArchivosSubida_TransferenciaFinalizada(sender, e)
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, String.Empty)
        End Try
    End Sub

End Class
