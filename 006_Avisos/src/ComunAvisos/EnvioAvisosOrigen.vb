' Sends the notices configured for a named send origin to each selected record of a
' caller-supplied data table. The caller sets the properties and calls Inicializar, which
' validates the input, loads the origin's notices and marks every source row for sending.
' ActualizarAviso and EliminarAviso can then adjust the notice table, and Enviar runs Procesar.
' Procesar pairs each notice marked "Sí" with each source row marked "Sí", and hands one parameter
' set per pair to EnvioAvisosPorEvento. It then starts the dispatch of the generated records and
' raises FinProcesado. Exceptions are logged through LogModulo rather than rethrown.
Namespace ComunAvisos
    Public Class EnvioAvisosOrigen

        ''' <summary>
        ''' Set only by Inicializar when both of its checks pass, and Procesar refuses to send while
        ''' it is False.
        ''' </summary>
        Dim bInicializado As Boolean
        ''' <summary>
        ''' Rebuilt by each Procesar run from the rows whose Enviar column holds "Sí", like
        ''' myListElementosOrigenEnviar below.
        ''' </summary>
        Dim myListAvisosEnviar As List(Of DataRow)
        Dim myListElementosOrigenEnviar As List(Of DataRow)
        ''' <summary>
        ''' Raised through OnFinProcesado only when Procesar reaches its end; it is not raised on
        ''' the early exits or after a logged exception.
        ''' </summary>
        Public Event FinProcesado(ByVal sender As Object, ByVal e As System.EventArgs)

#Region " Propiedades "

        Public Property NombreOrigenEnvio As String
        Public Property DataTableAvisos As DataTable
        Public Property DataTableElementosOrigen As DataTable
        Public Property IdsAvisos As String

        Public Property CampoValorId As String

        ''' <summary>
        ''' Both UI controls are optional, and every use of them in Procesar is guarded by a Nothing
        ''' check.
        ''' </summary>
        Public Property BarraProgreso As ProgressBar
        Public Property LabelInformacion As Label

        ''' <summary>
        ''' Chooses the action for each pair in Procesar: False sends for real, True with a test
        ''' recipient sends a test, and True without one only previews.
        ''' </summary>
        Public Property Prueba As Boolean
        Public Property DestinatarioPruebaEnvio As String

        ''' <summary>
        ''' Converted into an attachment list for every notice/record pair, using the three
        ''' column-name properties below.
        ''' </summary>
        Public Property ArchivosAdjuntosAdicionales As DataTable
        Public Property CampoBinarioTablaAdjuntos As String
        Public Property CampoRutaTablaAdjuntos As String
        Public Property CampoNombreTablaAdjuntos As String

#End Region

        ''' <summary>
        ''' Relies on DataTableAvisos having been loaded, normally by Inicializar; an empty notice
        ''' table makes this call return silently.
        ''' </summary>
        Public Sub Enviar()

            Try

                If DataTableAvisos.Rows.Count > 0 Then

                    Me.Procesar()

                End If

            Catch oEx As Exception

                Recursos.Comun.ControlErrores.LogModulo(oEx, Me)

            End Try

        End Sub

        ''' <summary>
        ''' Both checks always run, so the user may see two messages, and all problems are shown
        ''' before the flag decides whether sending is allowed.
        ''' </summary>
        Public Sub Inicializar()

            Dim bError As Boolean

            If Me.DataTableElementosOrigen Is Nothing OrElse Me.DataTableElementosOrigen.Rows.Count = 0 Then
                bError = True
                MsgBox("No se ha especificado la tabla de datos de los elementos de origen.", MsgBoxStyle.Exclamation, "Error")
            End If

            If String.IsNullOrEmpty(Me.NombreOrigenEnvio) Then
                bError = True
                MsgBox("No se ha especificado el origen de envío.", MsgBoxStyle.Exclamation, "Error")
            End If

            ' Loading still happens after a failed check, but bInicializado stays False, so
            ' Procesar will stop with its own message.
            Me.CargarAvisos()
            Me.InicializarElementosOrigen()

            If bError = False Then Me.bInicializado = True

        End Sub

#Region " Métodos privados "

        ''' <summary>
        ''' Replaces DataTableAvisos with the origin's notices and adds the columns the rest of the
        ''' class reads or writes when the procedure does not return them. It then sets the default
        ''' selection: a single notice is always marked "Sí"; otherwise only rows with
        ''' Predeterminado = 1 are marked.
        ''' </summary>
        Private Sub CargarAvisos()

            Try

                'Recupera los avisos del origen indicado.
                Dim oGestor As New Recursos.Comun.Datos.GestorParametros
                oGestor.Add("@NombreOrigenEnvio", Me.NombreOrigenEnvio)
                If String.IsNullOrEmpty(Me.IdsAvisos) = False Then
                    oGestor.Add("@CadenaIdsAvisos", Me.IdsAvisos)
                End If

                Me.DataTableAvisos = Recursos.Comun.Datos.Select("up_av_Avisos_Select_PorOrigenEnvio", oGestor)

                ' Procesar reads IdFondoPersonalizado through IsNull with a default of 0, so a
                ' column added here with empty values yields 0.
                If Me.DataTableAvisos.Columns.Contains("IdFondoPersonalizado") = False Then
                    Me.DataTableAvisos.Columns.Add("IdFondoPersonalizado", GetType(Integer))
                End If
                If Me.DataTableAvisos.Columns.Contains("IdRemitentePersonalizado") = False Then
                    Me.DataTableAvisos.Columns.Add("IdRemitentePersonalizado", GetType(Integer))
                End If
                If Me.DataTableAvisos.Columns.Contains("TieneArchivosAdjuntosAdicionales") = False Then
                    Me.DataTableAvisos.Columns.Add("TieneArchivosAdjuntosAdicionales", GetType(Integer))
                End If
                If Me.DataTableAvisos.Columns.Contains("Enviar") = False Then
                    Me.DataTableAvisos.Columns.Add("Enviar", GetType(String))
                End If

                ' Example: with three notices whose Predeterminado values are 1, 0 and 0, only the
                ' first gets "Sí"; with one notice it gets "Sí" whatever its Predeterminado is.
                If Me.DataTableAvisos.Rows.Count = 1 Then
                    Recursos.Comun.Datos.ActualizaValorRegistro(Me.DataTableAvisos, "Enviar", "Sí")
                Else
                    For Each oRow As DataRow In Me.DataTableAvisos.Rows
                        If CInt(oRow("Predeterminado")) = 1 Then
                            oRow("Enviar") = "Sí"
                        Else
                            oRow("Enviar") = "No"
                        End If
                    Next
                End If

            Catch oEx As Exception

                Recursos.Comun.ControlErrores.LogModulo(oEx, Me)

            End Try

        End Sub

        ''' <summary>
        ''' Prepares the caller's source table so that every row starts selected and carries the
        ''' global identity value; columns added here have the DataTable default type, String.
        ''' </summary>
        Private Sub InicializarElementosOrigen()

            Try

                'Estos 2 Ifs se incluyen para controlar llamadas a subformularios que comparten ElementosOrigen.
                If Me.DataTableElementosOrigen.Columns.Contains("Enviar") = False Then
                    Me.DataTableElementosOrigen.Columns.Add("Enviar")
                End If
                If Me.DataTableElementosOrigen.Columns.Contains("IdIdentidad") = False Then
                    Me.DataTableElementosOrigen.Columns.Add("IdIdentidad")
                End If

                ' Overwrites any earlier selection, so each call to Inicializar selects every
                ' source row again.
                Recursos.Comun.Datos.ActualizaValorRegistro(Me.DataTableElementosOrigen, "Enviar", "Sí")
                Recursos.Comun.Datos.ActualizaValorRegistro(Me.DataTableElementosOrigen, "IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

            Catch oEx As Exception

                Recursos.Comun.ControlErrores.LogModulo(oEx, Me)

            End Try

        End Sub

#End Region

#Region " Gestión de avisos del Dt "

        ''' <summary>
        ''' Fetches one notice of this origin by id and merges it into DataTableAvisos. It updates
        ''' the matching row in place, or adds a new row. Only columns present in both tables are
        ''' copied, so extra procedure columns are ignored.
        ''' </summary>
        Public Sub ActualizarAviso(ByVal idAviso As Integer)

            Try

                Dim oDataRow As DataRow
                Dim oGestor As New Recursos.Comun.Datos.GestorParametros
                oGestor.Add("@NombreOrigenEnvio", Me.NombreOrigenEnvio)
                oGestor.Add("@CadenaIdsAvisos", CStr(idAviso))

                oDataRow = Recursos.Comun.Datos.SelectRegistro("up_av_Avisos_Select_PorOrigenEnvio", oGestor)

                If Not oDataRow Is Nothing Then

                    Dim bExisteEnColeccion As Boolean
                    Dim oRowDt As DataRow = Nothing

                    'Se comprueba si ya existe en "DataTableAvisos" (puede ocurrir si ha sido incluído en la colección mediante el subformulario de "Movimientos.frmAvisosEnviosManual").
                    For Each oRowExistente As DataRow In Me.DataTableAvisos.Rows
                        If CInt(oRowExistente("IdAviso")) = CInt(oDataRow("IdAviso")) Then 'Existe en la colección.
                            oRowDt = oRowExistente
                            bExisteEnColeccion = True
                            Exit For
                        End If
                    Next
                    ' A newly added notice starts as non-default and unselected, so it is not sent
                    ' until marked "Sí". Values copied below replace these defaults whenever the
                    ' procedure returns the same columns.
                    If bExisteEnColeccion = False Then
                        oRowDt = Me.DataTableAvisos.NewRow
                        oRowDt("Predeterminado") = 0
                        oRowDt("Enviar") = "No"
                    End If

                    'Actualiza los valores del datarow.
                    For Each oColumn As DataColumn In oDataRow.Table.Columns
                        If oRowDt.Table.Columns.Contains(oColumn.ColumnName) Then
                            oRowDt(oColumn.ColumnName) = oDataRow(oColumn.ColumnName)
                        End If
                    Next

                    ' An existing row was already modified in place, so only a new row needs
                    ' adding.
                    If bExisteEnColeccion = False Then Me.DataTableAvisos.Rows.Add(oRowDt)

                End If

            Catch oEx As Exception

                Recursos.Comun.ControlErrores.LogModulo(oEx, Me)

            End Try

        End Sub

        ''' <summary>
        ''' Removes every row whose IdAviso equals the given id. AcceptChanges then commits the
        ''' pending changes, so any rows marked as deleted leave the Rows collection and the later
        ''' loops never see them.
        ''' </summary>
        Public Sub EliminarAviso(ByVal idAviso As Integer)

            Try

                Recursos.Comun.Datos.EliminaRegistrosDataTable(Me.DataTableAvisos, "IdAviso", CStr(idAviso), Recursos.Comun.Datos.RegExp.TipoComparacion.Igual)
                Me.DataTableAvisos.AcceptChanges()

            Catch oEx As Exception

                Recursos.Comun.ControlErrores.LogModulo(oEx, Me)

            End Try

        End Sub

#End Region

        ''' <summary>
        ''' Requires Inicializar to have succeeded. It sends one notice per pair of selected notice
        ''' and selected source row, then starts the dispatch of the generated records unless the
        ''' run was only a preview.
        ''' </summary>
        Private Sub Procesar()

            Try

                If Me.bInicializado = False Then
                    MsgBox("Se debe llamar al método Inicializar() antes de realizar los envíos.", MsgBoxStyle.Exclamation, "Error")
                    Exit Sub
                End If

                'Recupera una colección de datarow con los avisos marcados para su envío.
                Me.myListAvisosEnviar = Recursos.Comun.Datos.CompruebaValorRegistros(Me.DataTableAvisos, "Enviar", "Sí")
                If Me.myListAvisosEnviar Is Nothing OrElse Me.myListAvisosEnviar.Count = 0 Then
                    MsgBox("No hay ningún aviso seleccionado para enviar.", MsgBoxStyle.Information, "Información")
                    Exit Sub
                End If

                'Recupera una colección de datarow con los elementos de origen marcados para su envío.
                Me.myListElementosOrigenEnviar = Recursos.Comun.Datos.CompruebaValorRegistros(Me.DataTableElementosOrigen, "Enviar", "Sí")
                If Me.myListElementosOrigenEnviar Is Nothing OrElse Me.myListElementosOrigenEnviar.Count = 0 Then
                    MsgBox("No hay ningún registro seleccionado para enviarle avisos.", MsgBoxStyle.Information, "Información")
                    Exit Sub
                End If

                ' Example: 2 selected notices and 5 selected records give 10 sends, which becomes
                ' the progress bar maximum and the label's denominator.
                Dim iNumeroTotalAvisos As Integer = Me.myListAvisosEnviar.Count * Me.myListElementosOrigenEnviar.Count

                If Me.BarraProgreso IsNot Nothing Then Me.BarraProgreso.Maximum = iNumeroTotalAvisos

                Dim iIndiceAviso As Integer
                Dim dt As DataTable

                Dim cadenaIdsRegistrosGenerados As String = String.Empty

                For Each oRowAviso As DataRow In Me.myListAvisosEnviar

                    ' The notice's parameter mapping is read once and reused for every source row.
                    dt = Recursos.Comun.Datos.Select("up_av_Parametros_Select", "@IdAviso", CInt(oRowAviso("IdAviso")))

                    For Each oRow As DataRow In Me.myListElementosOrigenEnviar

                        If Me.LabelInformacion IsNot Nothing Then
                            ' The counter only serves the label text, so it advances only when a
                            ' label exists.
                            iIndiceAviso += 1
                            Me.LabelInformacion.Text = "Aviso " & iIndiceAviso & " de " & iNumeroTotalAvisos
                        End If

                        Dim gestorParametros As New Recursos.Comun.Datos.GestorParametros

                        'Lista de parámetros que se pueden añadir al procedimiento.
                        Dim oDataRowParametroProcedimiento As DataRow
                        ' A mapping row with NombreParametro p and NombreCampo c adds parameter p
                        ' holding column c of the current source row. A column missing from the
                        ' source table throws, and the exception is logged and ends the whole run.
                        For Each oDataRowParametroProcedimiento In dt.Rows
                            gestorParametros.Add(CStr(oDataRowParametroProcedimiento("NombreParametro")), oRow(CStr(oDataRowParametroProcedimiento("NombreCampo"))))
                        Next

                        ' Forces an immediate repaint, because the loop keeps the thread busy and
                        ' the controls would otherwise not update until it ends.
                        If Me.LabelInformacion IsNot Nothing Then
                            Me.LabelInformacion.Invalidate()
                            Me.LabelInformacion.Refresh()
                        End If
                        If Me.BarraProgreso IsNot Nothing Then
                            Me.BarraProgreso.Invalidate()
                            Me.BarraProgreso.Refresh()
                        End If

                        Dim oEnvio As New EnvioAvisosPorEvento
                        oEnvio.CadenaIdsAvisos = CStr(oRowAviso("IdAviso"))
                        oEnvio.ParametrosProcedimientoSql = gestorParametros
                        oEnvio.ArchivosAdjuntos = ArchivoAdjunto.CrearListaArchivosAdjuntos(Me.ArchivosAdjuntosAdicionales, Me.CampoBinarioTablaAdjuntos, Me.CampoRutaTablaAdjuntos, Me.CampoNombreTablaAdjuntos)
                        oEnvio.DestinatarioPruebaEnvio = Me.DestinatarioPruebaEnvio
                        oEnvio.Prueba = Me.Prueba
                        oEnvio.IdFondoPersonalizado = CInt(Recursos.Comun.Datos.IsNull(oRowAviso("IdFondoPersonalizado"), 0))
                        ' Confirmation, summary and per-send dispatch are disabled because this
                        ' loop makes many sends and starts the dispatch once after all of them.
                        oEnvio.PedirConfirmacion = False
                        oEnvio.MostrarMensajeResumen = False
                        oEnvio.IntentarIniciarEnvioRegistros = False

                        ' Example: with Prueba True and DestinatarioPruebaEnvio empty, the notice
                        ' is previewed and nothing is sent.
                        If Me.Prueba = False Then
                            oEnvio.Procesar()
                        ElseIf String.IsNullOrEmpty(Me.DestinatarioPruebaEnvio) = False Then
                            oEnvio.PruebaEnvio()
                        Else
                            oEnvio.Previsualizar()
                        End If

                        cadenaIdsRegistrosGenerados &= "," & oEnvio.CadenaIdsRegistroAvisoGenerados

                        If Me.BarraProgreso IsNot Nothing Then Me.BarraProgreso.Value += 1

                    Next

                Next

                ' Skipped only for the preview case, where Prueba is True and no test recipient is
                ' set. If the general configuration names a job, dispatch goes through that job;
                ' otherwise records are dispatched directly. No configuration row means no
                ' dispatch, but the message is still shown.
                If Not (Me.Prueba And String.IsNullOrEmpty(Me.DestinatarioPruebaEnvio)) Then
                    Dim oDatarow As DataRow = Recursos.Comun.Datos.SelectRegistro("up_av_ConfiguracionGeneralAvisos_Select")
                    If oDatarow IsNot Nothing Then
                        If String.IsNullOrEmpty(Recursos.Comun.Datos.CogeTextoSinNulos(oDatarow("NombreJobEnvioRegistroAvisos"))) = False Then
                            DatosAvisos.IniciarJobEnvioRegistroAvisos()
                        Else
                            DatosAvisos.IniciarEnvioRegistroAvisos()
                        End If
                    End If

                    ' The hint about the notice log is added only for real sends.
                    MsgBox("Se han enviado los avisos." & CStr(IIf(Me.Prueba = True, String.Empty, " Puede verse el detalle en el registro de avisos.")), MsgBoxStyle.Information, "Información")
                End If

                ' Resets the UI controls so a following run starts from zero.
                If Me.LabelInformacion IsNot Nothing Then Me.LabelInformacion.Text = String.Empty
                If Me.BarraProgreso IsNot Nothing Then Me.BarraProgreso.Value = 0

                Me.OnFinProcesado()

            Catch oEx As Exception

                Recursos.Comun.ControlErrores.LogModulo(oEx, Me)

            End Try

        End Sub

        ''' <summary>
        ''' Public, so code outside the class can also raise FinProcesado.
        ''' </summary>
        Public Sub OnFinProcesado()

            RaiseEvent FinProcesado(Me, New System.EventArgs)

        End Sub

    End Class
End Namespace
