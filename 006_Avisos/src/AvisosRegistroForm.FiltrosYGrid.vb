Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.WindowsAPI

Imports System.IO
Imports System.Text
Imports System.Data.SqlClient

Partial Public Class AvisosRegistroForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Declaraciones de controles"

    ' Variables con los iconos de color

#End Region

#Region "Propiedades públicas"

    ' Filtros para mostrar avisos a los que puede acceder el usuario
    ' como destinatario, autor o propietario del documento sobre 
    ' el que se genera el aviso

    ' Filtros para mostrar las ejecuciones de la tarea programada

#End Region

#Region "Declaraciones de procedimientos/funciones"

    ' Ficheros temporales de los avisos vistos: se borran al cerrar el formulario, pues el
    ' navegador los lee cuando quiere y el proceso lanzado no dice cuándo.
    Private myFicherosTemporales As New List(Of String)

    Private Sub VerAviso(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Dim myRow As DataRow = CogeRegistroActual(uxgrd)

            ' Without a current row there is no text to show, so the user is asked to pick one.
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            ' The .html extension makes the shell open the file in the user's default browser, and
            ' the timestamp gives each view its own file name.
            Dim myFileName As String = CogerCarpetaTemporalGalvara() & "\" & GenerarTimeStamp() & ".html"
            ' FormKC folds compatibility characters before saving. Writing with Encoding.Unicode
            ' adds a UTF-16 byte order mark that the browser uses to detect the encoding.
            Dim sContenido As String = myRow.Item(uxColumnTexto.DataPropertyName).ToString().Normalize(NormalizationForm.FormKC)
            File.WriteAllText(myFileName, sContenido, Encoding.Unicode)
            myFicherosTemporales.Add(myFileName)

            ' Abrir en el navegador por defecto que tenga el usuario
            Dim myProcess As New Process()
            myProcess.StartInfo.FileName = myFileName
            ' Exited is raised only when EnableRaisingEvents is set, and its handler releases the
            ' process. The temporary file is deleted when the form closes.
            myProcess.EnableRaisingEvents = True
            AddHandler myProcess.Exited, AddressOf myProcess_Exited
            If Not myProcess.Start() Then
                myProcess.Dispose()
            End If

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try


    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20

        ' Devolver el formulario de modificación
        Return myModiForm

    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

        Try

            ' Visibilidad de los avisos para la búsqueda
            If Not bDesdeCodigo Then
                ' The access types are sent as one comma-separated list, "11,13".
                parametros.Add("@CadenaIdsTipoAccesoAviso", CStr(11) & "," & CStr(13))
            End If

            ' Visibilidad de los detalles de registros de aviso para la búsqueda
            If Not bDesdeCodigo Then
                parametros.Add("@CadenaIdsTipoAccesoRegistroAviso", CStr(11) & "," & CStr(13))
            End If

            ' Comprobamos si se solicita filtrado por IdPropietario
            If iIdPropietario > 0 Then
                parametros.Add("@IdPropietario", iIdPropietario)
            End If

            ' Comprueba si se solicita filtrar por EsDestinatario
            If bEsDestinatario.HasValue Then
                ' The nullable flag is sent as TinyInt 1 or 0. With no value, recipients are not
                ' filtered.
                parametros.Add("@EsDestinatario", IIf(bEsDestinatario.Value, 1, 0), SqlDbType.TinyInt)
            End If

            ' Filtrado por las ejecuciones que se han seleccionado en la tarea programada
            If Not String.IsNullOrEmpty(sCadenaIdsEjecuciones) Then
                parametros.Add("@CadenaIdsEjecuciones", sCadenaIdsEjecuciones)
                CreaCadenaFiltro(cadenaFiltrado, "ejecuciones seleccionadas")
            End If

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

        Try

            ' Fin de la carga
            bCargando = False

            ' Mostrar información
            PintarGrid()

            ' Se cargan los errores del primer registro
            CargarErrores()

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    Private Sub myProcess_Exited(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' The process that exits may only have handed the file to a browser already
            ' running, so the file is kept until the form closes.
            Dim myProcess As Process = CType(sender, Process)
            myProcess.Dispose()

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

    Private Sub AvisosRegistroForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            ' Borrar los ficheros temporales de los avisos vistos. If one is still in use, Delete
            ' throws and the error is only logged.
            For Each sFichero As String In myFicherosTemporales
                System.IO.File.Delete(sFichero)
            Next

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region "Eventos específicos"

    ''' <summary>
    ''' Abrir formulario de avisos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxfltIdAviso_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltIdAviso.ClickBoton

        Dim myAviosForm As New AvisosForm()

        Try
            ' Se asigna el control asignado al filtro
            uxfltIdAviso.ControlEnlazado = myAviosForm
        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick

        Dim iIdRegistroAviso As Integer

        Try

            ' Only clicks on the errors column open the error list.
            If e.ColumnIndex = uxColumnErrores.Index Then

                Dim myDataRow As DataRow = CogeRegistroActual(uxgrd)
                ' With no current row the id stays 0, and the error query still runs with that
                ' value.
                If Not myDataRow Is Nothing Then
                    iIdRegistroAviso = CType(myDataRow.Item(uxColumnIdRegistroAviso.DataPropertyName), Integer)
                End If

                ' Poner cursor en estado de espera
                Cursor = Cursors.WaitCursor

                ' Coger información de registro y cargar grid
                CargaGrid(Datos.Select("up_av_RegistroAvisosErrores_Select", _
                                                "@IdRegistroAviso", iIdRegistroAviso), uxgrdRegistroAvisosErrores)

                With uxgrdRegistroAvisosErrores
                    .Visible = True
                    .BorderStyle = BorderStyle.FixedSingle

                    ' Posicionamiento del grid
                    .Location = New System.Drawing.Point(uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.X + uxgrd.Left, _
                                                uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.Y + uxgrd.Top + uxgrd.RowTemplate.Height)

                    ' Redibujar
                    .Focus()
                    .BringToFront()
                End With


                ' Restaurar cursor
                Cursor = Cursors.Default

            End If

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        Finally
            ' Restaurar cursor
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' La lista de errores flota sobre la rejilla sólo mientras tiene el foco.
    ''' </summary>
    Private Sub uxgrdRegistroAvisosErrores_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        uxgrdRegistroAvisosErrores.Visible = False
    End Sub

    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Try

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted

        ' Sorting changes the current row and the row order, so errors are reloaded and icons and
        ' colours are applied again.
        CargarErrores()
        PintarGrid()

    End Sub

#End Region

#Region "Funciones y procedimientos de control"

    Public Overrides Sub ActualizaGrid(ByRef id As Integer)

        ' The base refresh runs first so the icons and colours land on the refreshed rows.
        MyBase.ActualizaGrid(id)

        ' Se pinta el grid con los colores correspondientes
        PintarGrid()

    End Sub

    ''' <summary>
    ''' Busca los elementos que cumplen el filtro y muestra el panel de filtros
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' Toggling the filter panel may change the current row, so its errors are reloaded
            ' after it.
            AlternarFiltros(uxgbxFiltros, uxSplitContainer, Nothing)

            ' Se cargan los errores del primer registro
            CargarErrores()

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

    Private Sub CargarErrores()

        Try

            Dim myRow As DataRow = CogeRegistroActual(uxgrd)
            Dim iIdAvisoDestino As Integer
            ' With no current row the errors are queried with id 0.
            If Not myRow Is Nothing Then
                iIdAvisoDestino = CType(myRow.Item(uxColumnIdRegistroAviso.DataPropertyName), Integer)
            End If

            myDataTableErrores = Datos.Select("up_av_RegistroAvisosErrores_Select", _
                                                "@IdRegistroAviso", iIdAvisoDestino)

            CargaGrid(myDataTableErrores, uxgrdRegistroAvisosErrores)

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

    Private Sub PintarGrid()

        Try

            ' Layout is suspended while every row's cells are rewritten.
            Me.uxgrd.SuspendLayout()

            For Each myRow As DataGridViewRow In Me.uxgrd.Rows

                ' ESTADO ENVIO
                Select Case CType(myRow.Cells(uxColumnIdTipoEstadoEnvio.Name).Value, Integer)
                    Case 14
                        CType(myRow.Cells(uxColumnEstadoImagen.Name), DataGridViewImageCell).Value = myBitmapPuntoAmarillo
                    Case 15
                        CType(myRow.Cells(uxColumnEstadoImagen.Name), DataGridViewImageCell).Value = myBitmapPuntoNaranja
                    Case 16
                        CType(myRow.Cells(uxColumnEstadoImagen.Name), DataGridViewImageCell).Value = myBitmapPuntoVerde
                    Case 17
                        ' Si el registro visualizado es en modo edición, en una vista previa del correo,
                        ' en una vista previa de la programación del aviso, se visualiza un punto azul
                        If CType(IsNullOrNothing(myRow.Cells(uxColumnDescripcionUltimoError.Name).Value, String.Empty), String) = "Registro generado para previsualización." Then
                            CType(myRow.Cells(uxColumnEstadoImagen.Name), DataGridViewImageCell).Value = myBitmapPuntoAzul
                            ' This changes only the displayed cell text, not the stored state id.
                            myRow.Cells(uxColumnEstadoEnvio.Name).Value = "Vista previa"
                        Else
                            CType(myRow.Cells(uxColumnEstadoImagen.Name), DataGridViewImageCell).Value = myBitmapPuntoRojo
                        End If
                End Select

                ' ADJUNTOS
                Select Case CType(myRow.Cells(uxColumnTieneArchivosAdjuntos.Name).Value, Integer)
                    Case 0
                        CType(myRow.Cells(uxColumnTieneArchivosAdjuntosImagen.Name), DataGridViewImageCell).Value = uxlblAvisoSinAdjuntosImagen.Image
                    Case 1
                        CType(myRow.Cells(uxColumnTieneArchivosAdjuntosImagen.Name), DataGridViewImageCell).Value = uxlblAvisoConAdjuntosImagen.Image
                End Select

                ' TIPO ENVIO
                Select Case CType(IsNull(myRow.Cells(uxColumnIdTipoEnvio.Name).Value, 0), Integer)
                    Case 4
                        CType(myRow.Cells(uxColumnTipoEnvioImagen.Name), DataGridViewImageCell).Value = uxlblAvisoPorMailImagen.Image
                    Case 6
                        CType(myRow.Cells(uxColumnTipoEnvioImagen.Name), DataGridViewImageCell).Value = uxlblAvisoPorSmsImagen.Image
                End Select

                ' TRATAMIENTO DE ELEMENTOS NO VISIBLES

                ' Se comprueba el tipo de acceso sobre el aviso
                Select Case CType(IsNull(myRow.Cells(uxColumnIdTipoAccesoAviso.Name).Value, 0), Integer)
                    ' Rows with access type 12 take the colour and font style of
                    ' uxlblNoVisibleColor. Null or any other value gets the grid's default style.
                    Case 12
                        PintarFilaGrid(myRow, uxlblNoVisibleColor.ForeColor, TipoColor.Default, uxlblNoVisibleColor.Font.Style)
                    Case Else
                        PintarFilaGrid(myRow, uxgrd.DefaultCellStyle.ForeColor, TipoColor.Default, uxgrd.DefaultCellStyle.Font.Style)
                End Select
                ' Se comprueba el tipo de acceso sobre el detalle del aviso
                Select Case CType(IsNull(myRow.Cells(uxColumnIdTipoAccesoRegistroAviso.Name).Value, 0), Integer)
                    ' This check runs after the one on the aviso and keeps its not-visible styling.
                    Case 12
                        PintarFilaGrid(myRow, uxlblNoVisibleColor.ForeColor, TipoColor.Default, uxlblNoVisibleColor.Font.Style)
                    Case Else
                        If CType(IsNull(myRow.Cells(uxColumnIdTipoAccesoAviso.Name).Value, 0), Integer) <> 12 Then
                            PintarFilaGrid(myRow, uxgrd.DefaultCellStyle.ForeColor, TipoColor.Default, uxgrd.DefaultCellStyle.Font.Style)
                        End If
                End Select

            Next

            Me.uxgrd.ResumeLayout()

        Catch ex As Exception
            ' Tratamiento de errores
            Log(ex, Me)
        End Try

    End Sub

#End Region

End Class
