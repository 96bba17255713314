' Gathers what is needed to produce reports for one print origin. Callers set the origin rows, the
' origin id and the options through the properties, then call Inicializar, which reads the client
' id from configuration, loads the report list with an "Imprimir" selection column, marks every
' origin row as chosen and reads the test-feature flag. Each public action (view, print, PDF,
' email, save) checks the selection and then passes the same eight Boolean flags to Procesar in
' its own pattern. Other members keep custom reports in step between a report service object and
' the local database, fill a Word manager from query results, and file generated documents or sent
' emails in the files module.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores


Partial Public Class ImpresionInformes

    ''' <summary>
    ''' Marker written to the "Imprimir" column of both tables to mean a row is chosen.
    ''' CargarInformes writes "No" for the other rows, and the selection lookups and the row filter
    ''' compare against this exact text.
    ''' </summary>
    Private Const sTextoSeleccionados As String = "Sí"
    ''' <summary>
    ''' Text handed to BuscarNombreImpresora in GenerarPDF to find an installed PDF printer by its
    ''' name.
    ''' </summary>
    Private Const sTextoImpresoraPDF As String = "PDF"

    Private sNombre As String
    Private sRuta As String
    Private bIncluirAdjuntosModuloArchivos As Boolean
    Private bMeterEmailModuloArchivos As Boolean
    Private bEnviarSinVisualizar As Boolean
    Private bAgruparInformes As Boolean
    ''' <summary>
    ''' The only Boolean field given a start value: grouping by email is on unless a caller turns it
    ''' off.
    ''' </summary>
    Private bAgruparEmail As Boolean = True
    Private bAgruparEmailsEnBlanco As Boolean
    Private bUsarInformeBeta As Boolean
    Private bOmitirDescarga As Boolean
    ''' <summary>
    ''' Starts as an empty string, while the other string fields start as Nothing.
    ''' </summary>
    Private sCampoIdentificador As String = String.Empty
    Private bConcatenarCampoValorId As Boolean
    ''' <summary>
    ''' Name of the column read from a grid row in myGenerarCorreosForm_CorreoEnviado to get the
    ''' owner id of a sent email.
    ''' </summary>
    Private sCampoValorId As String
    Private sCampoValorEmail As String
    Private iIdTipoPropietario As Integer
    Private iIdPropietario As Integer
    Private iIdArchivoTipo As Integer
    Private iIdOrigenImpresion As Integer
    ''' <summary>
    ''' Report list. CargarInformes replaces it with a fresh query result during Inicializar, and
    ''' every public action reads its "Imprimir" column.
    ''' </summary>
    Private myDataTableInformes As DataTable
    ''' <summary>
    ''' Rows the reports are produced for. It must be set before Inicializar, which adds the
    ''' "Imprimir" column when it is missing and marks every row as chosen.
    ''' </summary>
    Private myDataTableElementosOrigen As DataTable
    Private myDataSet As DataSet
    ''' <summary>
    ''' Word manager whose substitution, table and image collections ModificarWord fills; it must
    ''' already hold an instance when that method runs.
    ''' </summary>
    Private myGestorWord As Comun.Office.GestorWord
    Private myListInformesSeleccionados As List(Of DataRow)
    Private myListElementosOrigenSeleccionados As List(Of DataRow)
    Private sIdsInformes As String
    Private iIdSociedad As Integer
    ''' <summary>
    ''' Set to True only by Inicializar, and only when neither required input was missing.
    ''' ComprobarActualizaciones and the methods that add reports show a message and stop while it
    ''' is False.
    ''' </summary>
    Private bInicializado As Boolean
    ''' <summary>
    ''' Client id read from the configuration row in Inicializar and passed to the report service
    ''' calls; the public property can only read it.
    ''' </summary>
    Private iIdClienteAplicacion As Integer
    Private bFuncionalidadPrueba As Boolean
    Private iIdConfiguracionEnvios As Integer
    ''' <summary>
    ''' Declared WithEvents so that its CorreoEnviado event reaches
    ''' myGenerarCorreosForm_CorreoEnviado after each email is sent.
    ''' </summary>
    Private WithEvents myGenerarCorreosForm As GenerarCorreosForm
    ''' <summary>
    ''' Grid indexed by the row number that the CorreoEnviado event passes in.
    ''' </summary>
    Private myDataGridView As DataGridView
    Private myFormularioBusqueda As Comun.ControlUX.GalvaraFormBusqueda
    Private iIdTipoPropietarioRegistroAvisos As Integer
    ''' <summary>
    ''' Thread started by AdjuntarInformesAArchivosAsincrono; the field still holds the reference
    ''' after Start.
    ''' </summary>
    Private myThreadAdjuntarInformes As Threading.Thread

    Public Property IncluirAdjuntosModuloArchivos() As Boolean
        Get
            Return bIncluirAdjuntosModuloArchivos
        End Get
        Set(ByVal Value As Boolean)
            bIncluirAdjuntosModuloArchivos = Value
        End Set
    End Property

    Public Property MeterEmailModuloArchivos() As Boolean
        Get
            Return bMeterEmailModuloArchivos
        End Get
        Set(ByVal Value As Boolean)
            bMeterEmailModuloArchivos = Value
        End Set
    End Property

    Public Property EnviarSinVisualizar() As Boolean
        Get
            Return bEnviarSinVisualizar
        End Get
        Set(ByVal Value As Boolean)
            bEnviarSinVisualizar = Value
        End Set
    End Property

    Public Property AgruparInformes() As Boolean
        Get
            Return bAgruparInformes
        End Get
        Set(ByVal Value As Boolean)
            bAgruparInformes = Value
        End Set
    End Property

    Public Property AgruparEmail() As Boolean
        Get
            Return bAgruparEmail
        End Get
        Set(ByVal Value As Boolean)
            bAgruparEmail = Value
        End Set
    End Property

    Public Property AgruparEmailsEnBlanco() As Boolean
        Get
            Return bAgruparEmailsEnBlanco
        End Get
        Set(ByVal Value As Boolean)
            bAgruparEmailsEnBlanco = Value
        End Set
    End Property

    Public Property UsarInformeBeta() As Boolean
        Get
            Return bUsarInformeBeta
        End Get
        Set(ByVal Value As Boolean)
            bUsarInformeBeta = Value
        End Set
    End Property

    Public Property OmitirDescarga() As Boolean
        Get
            Return bOmitirDescarga
        End Get
        Set(ByVal Value As Boolean)
            bOmitirDescarga = Value
        End Set
    End Property

    Public Property CampoIdentificador() As String
        Get
            Return sCampoIdentificador
        End Get
        Set(ByVal Value As String)
            sCampoIdentificador = Value
        End Set
    End Property

    Public Property ConcatenarCampoValorId() As Boolean
        Get
            Return bConcatenarCampoValorId
        End Get
        Set(ByVal Value As Boolean)
            bConcatenarCampoValorId = Value
        End Set
    End Property

    Public Property CampoValorId() As String
        Get
            Return sCampoValorId
        End Get
        Set(ByVal Value As String)
            sCampoValorId = Value
        End Set
    End Property

    Public Property CampoValorEmail() As String
        Get
            Return sCampoValorEmail
        End Get
        Set(ByVal Value As String)
            sCampoValorEmail = Value
        End Set
    End Property

    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            iIdTipoPropietario = Value
        End Set
    End Property

    Public Property IdArchivoTipo() As Integer
        Get
            Return iIdArchivoTipo
        End Get
        Set(ByVal Value As Integer)
            iIdArchivoTipo = Value
        End Set
    End Property

    Public Property IdOrigenImpresion() As Integer
        Get
            Return iIdOrigenImpresion
        End Get
        Set(ByVal Value As Integer)
            iIdOrigenImpresion = Value
        End Set
    End Property

    ''' <summary>
    ''' Inicializar calls CargarInformes, so a table set here before Inicializar is replaced by the
    ''' loaded list. A table set afterwards changes what the actions read.
    ''' </summary>
    Public Property DataTableInformes() As DataTable
        Get
            Return myDataTableInformes
        End Get
        Set(ByVal Value As DataTable)
            myDataTableInformes = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be assigned before Inicializar. A Nothing table makes Inicializar show an error and
    ''' leave the object uninitialised.
    ''' </summary>
    Public Property DataTableElementosOrigen() As DataTable
        Get
            Return myDataTableElementosOrigen
        End Get
        Set(ByVal Value As DataTable)
            myDataTableElementosOrigen = Value
        End Set
    End Property

    Public Property DataSet() As DataSet
        Get
            Return myDataSet
        End Get
        Set(ByVal Value As DataSet)
            myDataSet = Value
        End Set
    End Property

    Public Property IdsInformes() As String
        Get
            Return sIdsInformes
        End Get
        Set(ByVal Value As String)
            sIdsInformes = Value
        End Set
    End Property

    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal Value As Integer)
            iIdSociedad = Value
        End Set
    End Property

    ''' <summary>
    ''' Writable, so a caller can change the flag that ComprobarActualizaciones,
    ''' AñadirInformePersonalizado, AñadirInformePersonalizadoSimple and AñadirTipoDato check before
    ''' doing any work.
    ''' </summary>
    Public Property EstaInicializado() As Boolean
        Get
            Return bInicializado
        End Get
        Set(ByVal Value As Boolean)
            bInicializado = Value
        End Set
    End Property

    Public ReadOnly Property IdClienteAplicacion() As Integer
        Get
            Return iIdClienteAplicacion
        End Get
    End Property

    ''' <summary>
    ''' Inicializar overwrites this from the "InformesFuncionalidadPrueba" configuration row when
    ''' that row exists. A value set earlier survives only when the row is missing.
    ''' </summary>
    Public Property FuncionalidadPrueba() As Boolean
        Get
            Return bFuncionalidadPrueba
        End Get
        Set(ByVal Value As Boolean)
            bFuncionalidadPrueba = Value
        End Set
    End Property

    Public Property IdConfiguracionEnvios() As Integer
        Get
            Return iIdConfiguracionEnvios
        End Get
        Set(ByVal Value As Integer)
            iIdConfiguracionEnvios = Value
        End Set
    End Property

    Public Property DataGridView() As DataGridView
        Get
            Return myDataGridView
        End Get
        Set(ByVal Value As DataGridView)
            myDataGridView = Value
        End Set
    End Property

    Public Property FormularioBusqueda() As Comun.ControlUX.GalvaraFormBusqueda
        Get
            Return myFormularioBusqueda
        End Get
        Set(ByVal Value As Comun.ControlUX.GalvaraFormBusqueda)
            myFormularioBusqueda = Value
        End Set
    End Property

    Public Property IdTipoPropietarioRegistroAvisos() As Integer
        Get
            Return iIdTipoPropietarioRegistroAvisos
        End Get
        Set(ByVal Value As Integer)
            iIdTipoPropietarioRegistroAvisos = Value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal Value As Integer)
            iIdPropietario = Value
        End Set
    End Property

    Public Property BarraProgresoForm As Recursos.BarraProgresoForm

    ''' <summary>
    ''' Read by CargarInformes. When True it loads from up_in_Informes_Select_ConInformesPropios
    ''' instead of up_in_Informes_Select_SinBinarios and inserts a header row before each group of
    ''' rows that share a "Tipo". It must be set before Inicializar to have any effect.
    ''' </summary>
    Public Property CombinarConInformesPropios As Boolean

    ''' <summary>
    ''' The public actions below differ only in their checks and in which Procesar flag they set.
    ''' Here only the fifth of the eight flags is True, and nothing happens when the report list is
    ''' empty. A Nothing list throws on Rows.Count, and the Catch logs the error.
    ''' </summary>
    Public Sub GuardarEnDisco()

        Try

            If myDataTableInformes.Rows.Count > 0 Then

                Procesar(False, False, False, False, True, False, False, False)

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Sets only the sixth flag, the same pattern AdjuntarInformesAArchivos uses. The two methods
    ''' differ only in the checks they make before the call.
    ''' </summary>
    Public Sub GuardarEnBBDD()

        Try

            If myDataTableInformes.Rows.Count > 0 Then

                Procesar(False, False, False, False, False, True, False, False)

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' All eight flags are False. This is the plain viewing case, taken whenever the report list
    ''' has any row.
    ''' </summary>
    Public Sub Visualizar()

        Try

            If myDataTableInformes.Rows.Count > 0 Then

                Procesar(False, False, False, False, False, False, False, False)

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Only the first flag is True; otherwise this matches Visualizar.
    ''' </summary>
    Public Sub VisualizarEnBlanco()

        Try

            If myDataTableInformes.Rows.Count > 0 Then

                Procesar(True, False, False, False, False, False, False, False)

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Only the second flag is True.
    ''' </summary>
    Public Sub Imprimir()

        Try

            If myDataTableInformes.Rows.Count > 0 Then

                Procesar(False, True, False, False, False, False, False, False)

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Looks for the printer before checking the report list, so the message appears even when the
    ''' list is empty.
    ''' </summary>
    Public Sub GenerarPDF()

        Try

            Dim sNombreImpresora As String = Recursos.Comun.WindowsAPI.BuscarNombreImpresora(sTextoImpresoraPDF)

            If String.IsNullOrEmpty(sNombreImpresora) Then
                MsgBox("No tiene una impresora de PDF instalada.", MsgBoxStyle.Exclamation, "Generar PDF")
                Exit Sub
            End If

            If myDataTableInformes.Rows.Count > 0 Then

                ' Third flag True. This is reached only when a PDF printer name was found and
                ' reports exist.
                Procesar(False, False, True, False, False, False, False, False)

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Needs at least one report and at least one origin row marked with the selection text. A
    ''' missing report selection exits silently, while a missing origin selection shows a message.
    ''' Only the seventh flag is passed as True.
    ''' </summary>
    Public Sub EnviarEmailAvisos()

        Try

            ' These lists are locals that shadow the fields of the same name, so the fields stay
            ' unchanged. Each new list is replaced at once by the lookup result, which may be
            ' Nothing; that case is handled by the check below.
            Dim myListInformesSeleccionados As New List(Of DataRow)
            myListInformesSeleccionados = Datos.CompruebaValorRegistros(myDataTableInformes, "Imprimir", sTextoSeleccionados)
            If myListInformesSeleccionados Is Nothing OrElse myListInformesSeleccionados.Count = 0 Then
                Exit Sub
            End If

            Dim myListElementosOrigenSeleccionados As New List(Of DataRow)
            myListElementosOrigenSeleccionados = Datos.CompruebaValorRegistros(myDataTableElementosOrigen, "Imprimir", sTextoSeleccionados)
            If myListElementosOrigenSeleccionados Is Nothing OrElse myListElementosOrigenSeleccionados.Count = 0 Then
                MsgBox("Seleccione un origen de impresión para enviar por email.", MsgBoxStyle.Information, "Email")
                Exit Sub
            End If

            Procesar(False, False, False, False, False, False, True, False)

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Same two selection checks as EnviarEmailAvisos, but the fourth flag is passed as True
    ''' instead.
    ''' </summary>
    Public Sub EnviarEmailOutlook()

        Try

            Dim myListInformesSeleccionados As New List(Of DataRow)
            myListInformesSeleccionados = Datos.CompruebaValorRegistros(myDataTableInformes, "Imprimir", sTextoSeleccionados)
            If myListInformesSeleccionados Is Nothing OrElse myListInformesSeleccionados.Count = 0 Then
                Exit Sub
            End If

            Dim myListElementosOrigenSeleccionados As New List(Of DataRow)
            myListElementosOrigenSeleccionados = Datos.CompruebaValorRegistros(myDataTableElementosOrigen, "Imprimir", sTextoSeleccionados)
            If myListElementosOrigenSeleccionados Is Nothing OrElse myListElementosOrigenSeleccionados.Count = 0 Then
                MsgBox("Seleccione un origen de impresión para enviar por email.", MsgBoxStyle.Information, "Email")
                Exit Sub
            End If

            Procesar(False, False, False, True, False, False, False, False)

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Same checks again. It passes the fourth and the eighth flags as True, so it differs from
    ''' EnviarEmailOutlook only in the last flag.
    ''' </summary>
    Public Sub EnviarEmailDevExpress()

        Try

            Dim myListInformesSeleccionados As New List(Of DataRow)
            myListInformesSeleccionados = Datos.CompruebaValorRegistros(myDataTableInformes, "Imprimir", sTextoSeleccionados)
            If myListInformesSeleccionados Is Nothing OrElse myListInformesSeleccionados.Count = 0 Then
                Exit Sub
            End If

            Dim myListElementosOrigenSeleccionados As New List(Of DataRow)
            myListElementosOrigenSeleccionados = Datos.CompruebaValorRegistros(myDataTableElementosOrigen, "Imprimir", sTextoSeleccionados)
            If myListElementosOrigenSeleccionados Is Nothing OrElse myListElementosOrigenSeleccionados.Count = 0 Then
                MsgBox("Seleccione un origen de impresión para enviar por email.", MsgBoxStyle.Information, "Email")
                Exit Sub
            End If

            Procesar(False, False, False, True, False, False, False, True)

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Needs a chosen report, but for the origin it only needs the table to have rows, chosen or
    ''' not. It then uses the same flags as GuardarEnBBDD.
    ''' </summary>
    Public Sub AdjuntarInformesAArchivos()

        Try

            Dim myListInformesSeleccionados As New List(Of DataRow)
            myListInformesSeleccionados = Datos.CompruebaValorRegistros(myDataTableInformes, "Imprimir", sTextoSeleccionados)
            If myListInformesSeleccionados Is Nothing OrElse myListInformesSeleccionados.Count = 0 Then
                Exit Sub
            End If

            If myDataTableElementosOrigen.Rows.Count > 0 Then

                Procesar(False, False, False, False, False, True, False, False)

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Runs AdjuntarInformesAArchivos on a separate thread. The thread is created first but started
    ''' only after the row filter is applied on the calling thread, so the filter is in place when
    ''' the work begins.
    ''' </summary>
    Public Sub AdjuntarInformesAArchivosAsincrono()

        Try

            myThreadAdjuntarInformes = New Threading.Thread(AddressOf AdjuntarInformesAArchivos)

            ' With sTextoSeleccionados as "Sí" the filter reads " Imprimir = 'Sí'", so the default
            ' view of the report table shows only the chosen reports.
            myDataTableInformes.DefaultView.RowFilter = " Imprimir = '" + sTextoSeleccionados + "'"

            myThreadAdjuntarInformes.Name = "Adjuntar"
            ' A background thread does not keep the process alive, so closing the application can
            ' end the work midway. Exceptions inside the thread are caught and logged by
            ' AdjuntarInformesAArchivos itself.
            myThreadAdjuntarInformes.IsBackground = True
            myThreadAdjuntarInformes.Start()

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Must run before the actions and the report-maintenance methods. The two required inputs are
    ''' checked first, but a missing one only shows a message and sets bError. Loading still goes
    ''' on; only bInicializado is withheld at the end.
    ''' </summary>
    Public Sub Inicializar()

        Dim bError As Boolean
        If myDataTableElementosOrigen Is Nothing Then
            bError = True
            MsgBox("No se ha especificado la tabla de datos de los elementos de origen.", MsgBoxStyle.Exclamation, "Error")
        End If
        If iIdOrigenImpresion = 0 Then
            bError = True
            MsgBox("No se ha especificado el origen de impresión.", MsgBoxStyle.Exclamation, "Error")
        End If

        Dim dataTableConfiguracion As DataTable

        ' Reads the configuration row named "IdClienteAplicacionDistribucion". An empty or missing
        ' result is the one case that stops before any list is loaded.
        dataTableConfiguracion = Datos.Select("up_Configuracion_Select", "@Nombre", "IdClienteAplicacionDistribucion")

        If dataTableConfiguracion Is Nothing OrElse dataTableConfiguracion.Rows.Count = 0 Then
            MsgBox("No se han cargado correctamente los datos del formulario.", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End If

        ' Takes "Valor" from the first row. CType throws on a null or non-numeric value, and
        ' Inicializar has no Try, so that exception reaches the caller.
        iIdClienteAplicacion = CType(dataTableConfiguracion.Rows(0).Item("Valor"), Integer)

        ' CargarInformes and InicializarElementosOrigen catch and log their own errors, so a
        ' failure in either does not stop the later steps. ComprobarFuncionalidadPrueba runs last.
        CargarInformes()

        InicializarElementosOrigen()

        ComprobarFuncionalidadPrueba()

        ' Nothing here sets the flag back to False. After one successful call, a later call with
        ' missing inputs still leaves it True.
        If Not bError Then
            bInicializado = True
        End If

    End Sub

    ''' <summary>
    ''' Builds the parameter list, loads the reports for the print origin, and adds the "Imprimir"
    ''' selection column only when the result lacks it. A failure at any point is logged, and the
    ''' table keeps whatever was done before the failure.
    ''' </summary>
    Private Sub CargarInformes()

        Try

            Dim myGestorParametros As New Datos.GestorParametros
            myGestorParametros.Add("@IdOrigenImpresion", iIdOrigenImpresion)

            If iIdSociedad > 0 Then
                myGestorParametros.Add("@IdSociedad", iIdSociedad)
            End If

            If sIdsInformes <> String.Empty Then
                myGestorParametros.Add("@IdsInformes", sIdsInformes)
            End If

            ' Any user whose lower-cased name is not "control" adds @Publicado = 1. For "control"
            ' the parameter is left out.
            If Declaraciones.GLOBAL_UsuarioNombre.ToLower <> "control" Then
                myGestorParametros.Add("@Publicado", 1)
            End If

            ' Both procedures receive the same parameters; only the procedure name changes.
            If CombinarConInformesPropios Then
                myDataTableInformes = Datos.Select("up_in_Informes_Select_ConInformesPropios", myGestorParametros)
            Else
                myDataTableInformes = Datos.Select("up_in_Informes_Select_SinBinarios", myGestorParametros)
            End If

            Dim myDataRow As DataRow
            Dim myNewDataRow As DataRow

            ' When the procedure already returns an "Imprimir" column, its values are kept as they
            ' come and no header rows are inserted.
            If Not myDataTableInformes.Columns.Contains("Imprimir") Then

                myDataTableInformes.Columns.Add("Imprimir")
                ' A single report is always chosen. With several reports, only those whose
                ' "Predeterminado" is 1 are chosen. CInt throws on a null "Predeterminado", which
                ' ends the loop through the Catch.
                If myDataTableInformes.Rows.Count = 1 Then
                    Datos.ActualizaValorRegistro(myDataTableInformes, "Imprimir", sTextoSeleccionados)
                Else
                    For Each myDataRow In myDataTableInformes.Rows
                        If CInt(myDataRow("Predeterminado")) = 1 Then
                            myDataRow("Imprimir") = sTextoSeleccionados
                        Else
                            myDataRow("Imprimir") = "No"
                        End If
                    Next
                    ' Header rows are inserted only when there are two or more rows, because a
                    ' single row takes the branch above.
                    If CombinarConInformesPropios Then
                        If myDataTableInformes.Rows.Count > 0 Then
                            ' Walks from the last row to the first, remembering the current
                            ' "Tipo". When the type changes, a header row carrying the type just
                            ' passed is inserted after the current row. Going backwards means an
                            ' insert at i + 1 never moves the rows still to be visited. Example:
                            ' types A, A, B, B become A, A, [B], B, B when i is 1, and the final
                            ' step below adds [A] at index 0, giving [A], A, A, [B], B, B.
                            Dim sTipo As String = myDataTableInformes.Rows(myDataTableInformes.Rows.Count - 1)("Tipo").ToString()
                            For i As Integer = myDataTableInformes.Rows.Count - 1 To 0 Step -1
                                ' A null "Tipo" counts as an empty string here, so rows without a
                                ' type form their own group.
                                If sTipo <> Datos.IsNullOrNothing(myDataTableInformes.Rows(i).Item("Tipo"), "").ToString Then
                                    ' Header rows get a description, an empty name and zero flags.
                                    ' They get no "Imprimir" value, because the selection loop
                                    ' above has already run, and their "Tipo" is left unset.
                                    myNewDataRow = myDataTableInformes.NewRow()
                                    myNewDataRow("Descripcion") = sTipo
                                    myNewDataRow("Nombre") = String.Empty
                                    myNewDataRow("Predeterminado") = 0
                                    myNewDataRow("Personalizado") = 0
                                    sTipo = Datos.IsNullOrNothing(myDataTableInformes.Rows(i).Item("Tipo"), "").ToString
                                    myDataTableInformes.Rows.InsertAt(myNewDataRow, i + 1)
                                End If
                            Next
                            ' Adds the header for the first group. It is skipped when the first
                            ' row's type is empty, so untyped rows at the top get no header.
                            If sTipo <> String.Empty Then
                                myNewDataRow = myDataTableInformes.NewRow()
                                myNewDataRow("Descripcion") = sTipo
                                myNewDataRow("Nombre") = String.Empty
                                myNewDataRow("Predeterminado") = 0
                                myNewDataRow("Personalizado") = 0
                                myDataTableInformes.Rows.InsertAt(myNewDataRow, 0)
                            End If
                        End If
                    End If
                End If

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Adds the "Imprimir" column when it is missing and writes the selection text to every origin
    ''' row, so all origin elements start out chosen. A Nothing table throws here, and the error is
    ''' logged.
    ''' </summary>
    Private Sub InicializarElementosOrigen()

        Try

            If Not myDataTableElementosOrigen.Columns.Contains("Imprimir") Then
                myDataTableElementosOrigen.Columns.Add("Imprimir")
            End If
            ' Seleccionamos todas las filas
            Datos.ActualizaValorRegistro(myDataTableElementosOrigen, "Imprimir", sTextoSeleccionados)

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Sets the flag from the first "Valor" of the configuration row: 1 gives True and any other
    ''' number gives False. When the row is missing, the flag keeps its value. There is no Try here,
    ''' so a non-numeric value reaches the caller of Inicializar.
    ''' </summary>
    Private Sub ComprobarFuncionalidadPrueba()

        Dim dataTable As DataTable = Datos.Select("up_Configuracion_Select", "@Nombre", "InformesFuncionalidadPrueba")

        If dataTable IsNot Nothing AndAlso dataTable.Rows.Count <> 0 Then
            If CType(dataTable.Rows(0).Item("Valor"), Integer) = 1 Then
                bFuncionalidadPrueba = True
            Else
                bFuncionalidadPrueba = False
            End If
        End If

    End Sub

    'Una vez terminado el envió de email (uno por uno):
    Private Sub myGenerarCorreosForm_CorreoEnviado(ByVal fila As Integer, ByVal ruta As String, ByVal listaArchivos As System.Collections.ArrayList) Handles myGenerarCorreosForm.CorreoEnviado

        ' Runs once per sent email, and only when filing emails is switched on; an empty path
        ' skips the work. The local iIdPropietario shadows the field of the same name, which stays
        ' unchanged.
        If bMeterEmailModuloArchivos Then
            Try
                If ruta <> String.Empty Then
                    Dim myGestorArchivos As New ModuloArchivos.GestorArchivos2
                    Dim myArchivo As New ModuloArchivos.Archivo
                    Dim iIdPropietario As Int32
                    Dim fileInfo As IO.FileInfo
                    ' The grid row at index fila is turned into a data row by CogeRegistro, and
                    ' the column named in sCampoValorId must hold an integer. A null value there
                    ' throws and ends in the notice below.
                    iIdPropietario = CType(ControlUX.CogeRegistro(myDataGridView.Rows.Item(fila))(sCampoValorId), Int32)
                    fileInfo = New IO.FileInfo(ruta)
                    ' An IdArchivo of 0 marks a new record. The file is stored in the database as
                    ' version 1.0 under the configured file type and owner type, and its file name
                    ' is used both as the name and as the document.
                    myArchivo.IdArchivo = 0
                    myArchivo.IdArchivoTipo = iIdArchivoTipo
                    myArchivo.ModoGuardado = ModuloArchivos.TipoModoGuardado.BaseDatos
                    myArchivo.RutaOrigenAlSubir = ruta
                    myArchivo.Nombre = fileInfo.Name
                    myArchivo.Documento = fileInfo.Name
                    myArchivo.IdPropietario = iIdPropietario
                    myArchivo.IdTipoPropietario = iIdTipoPropietario
                    ' Length is a Long. A file larger than 2,147,483,647 bytes, for example 3 GB,
                    ' makes CType throw, and the Catch turns that into the notice below.
                    myArchivo.Tamano = CType(fileInfo.Length, Integer)
                    myArchivo.VersionPrincipal = 1
                    myArchivo.VersionSecundaria = 0
                    myArchivo.FechaCreacionArchivo = fileInfo.CreationTime
                    myArchivo.FechaModificacionArchivo = fileInfo.LastWriteTime
                    myGestorArchivos.CrearArchivo(myArchivo, Nothing, False)
                End If
            Catch ex As Exception
                ' Any failure, including a bad row index or column name, ends here with an
                ' information message and is not logged.
                MsgBox("No se pudo asignar al módulo de archivos el email enviado.", MsgBoxStyle.Information, "Atención")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Files a generated document for one owner, or for the list of owner ids in idsPropietarios,
    ''' in assignment mode. It has no Try, so a failed query or a failed CrearArchivo reaches the
    ''' caller.
    ''' </summary>
    Private Sub AsignarEnModuloArchivos(ByVal idPropietario As Integer, ByVal idsPropietarios As String, ByVal ruta As String)

        Dim myArchivo As ModuloArchivos.Archivo
        Dim myInfoArchivo As New IO.FileInfo(ruta)
        Dim myGestorArchivos2 As ModuloArchivos.GestorArchivos2

        Dim myPropiedadesDatosModi As New ModuloArchivos.PropiedadesDatosModi
        With myPropiedadesDatosModi
            ' The extension is removed from the name. For "informe.pdf" the result is
            ' "informe".
            .NombreArchivo = IO.Path.GetFileNameWithoutExtension(myInfoArchivo.Name)
            .IdTipoPropietario = iIdTipoPropietario
            .IdPropietario = idPropietario
            .CadenaIdsPropietario = idsPropietarios
        End With
        myGestorArchivos2 = New ModuloArchivos.GestorArchivos2
        myArchivo = New ModuloArchivos.Archivo
        ' The record targets the "Archivos" table, with "Documento" as the name field and
        ' "IdArchivo" as the key. It starts at version 1.0.
        myArchivo.RutaOrigenAlSubir = ruta
        myArchivo.NombreTabla = "Archivos"
        myArchivo.CampoNombreArchivo = "Documento"
        myArchivo.CampoId = "IdArchivo"
        myArchivo.VersionPrincipal = 1
        myArchivo.VersionSecundaria = 0
        myArchivo.ModoTrabajo = ModuloArchivos.TipoModoTrabajo.Asignacion
        myArchivo.IdPropietario = idPropietario
        myArchivo.IdTipoPropietario = IdTipoPropietario
        myArchivo.CadenaIdsPropietarios = idsPropietarios
        ' When iIdArchivoTipo is 0, the file type is left as the Archivo object sets it.
        If iIdArchivoTipo <> 0 Then
            myArchivo.IdArchivoTipo = iIdArchivoTipo
        End If

        ' The first row of the owner-type configuration decides the storage mode, destination
        ' path, FTP details and web address, with nulls turned into empty strings. Without such a
        ' row, the global defaults are used instead.
        Dim myDatatable As DataTable = Datos.Select("up_ArchivosTiposPropietariosConfiguracion_Select", "@IdTipoPropietario", IdTipoPropietario)

        If myDatatable.Rows.Count > 0 Then
            With myDatatable.Rows(0)
                myArchivo.ModoGuardado = CType(.Item("TipoAlmacenamientoActual"), ModuloArchivos.TipoModoGuardado)
                myArchivo.RutaDestino = Datos.IsNullOrNothing(.Item("RutaDestino"), "")
                myArchivo.ServidorFtp = Datos.IsNullOrNothing(.Item("ServidorFtp"), "")
                myArchivo.UsuarioFtp = Datos.IsNullOrNothing(.Item("UsuarioFtp"), "")
                myArchivo.ContrasenaFtp = Datos.IsNullOrNothing(.Item("ContrasenaFtp"), "")
                myArchivo.DireccionWeb = Datos.IsNullOrNothing(.Item("DireccionWeb"), "")
            End With
        Else
            myArchivo.ModoGuardado = CType(Declaraciones.GLOBAL_ArchivosTipoAlmacenamientoActual, ModuloArchivos.TipoModoGuardado)
            myArchivo.RutaDestino = Declaraciones.GLOBAL_ArchivosDireccionDestino
            myArchivo.ServidorFtp = Declaraciones.GLOBAL_ArchivosServidorFtp
            myArchivo.UsuarioFtp = Declaraciones.GLOBAL_ArchivosUsuarioFtp
            myArchivo.ContrasenaFtp = Declaraciones.GLOBAL_ArchivosContrasenaFtp
            myArchivo.DireccionWeb = Declaraciones.GLOBAL_ArchivosDireccionWeb
        End If
        ' This call passes True as the third argument, while the email handler passes False.
        myGestorArchivos2.CrearArchivo(myArchivo, Nothing, True)

    End Sub

    ''' <summary>
    ''' Runs the stored query for idConsulta and turns its four result sets into text substitutions,
    ''' table fills and images on myGestorWord. The procedure must return the tables in the order
    ''' query, substitutions, Word tables, images, because they are named by position. Fewer than
    ''' four tables throws, and the error is logged.
    ''' </summary>
    Private Sub ModificarWord(ByVal idConsulta As Integer, ByVal cadenaFiltro As String, ByVal ruta As String)

        Dim myGestorParametros As New Datos.GestorParametros
        Dim myDataSetConsulta As New DataSet

        Try

            myGestorParametros.Add("@IdConsulta", idConsulta)

            If Not String.IsNullOrEmpty(cadenaFiltro) Then
                myGestorParametros.Add("@CadenaWhere", cadenaFiltro)
            End If

            ' @CadenaWhere is added only for a non-empty filter, so Nothing and "" both leave the
            ' parameter out.
            myDataSetConsulta = Datos.SelectDataSet("up_in_Consultas_EjecucionConsulta", myGestorParametros)

            myDataSetConsulta.Tables.Item(0).TableName = "Consulta"
            myDataSetConsulta.Tables.Item(1).TableName = "Sustituciones"
            myDataSetConsulta.Tables.Item(2).TableName = "TablasWord"
            myDataSetConsulta.Tables.Item(3).TableName = "Imagenes"

            With myDataSetConsulta
                Dim myDataColumn As DataColumn
                Dim myDataRow As DataRow
                ' For each result column, the first substitution whose "CampoValor" equals the
                ' column name adds that column's value from the first result row, with null as
                ' empty, paired with the "TextoBuscado" to replace. Exit For means a second
                ' substitution on the same column is never used. A substitution that names no
                ' existing column is skipped.
                For Each myDataColumn In .Tables("Consulta").Columns
                    For Each myDataRow In .Tables("Sustituciones").Rows
                        If myDataColumn.ColumnName = CType(myDataRow("CampoValor"), String) Then
                            ' Only row 0 feeds the substitutions. With no result rows this throws,
                            ' and the rest of the method is skipped.
                            myGestorWord.TextosSustituir.Add(CType(Datos.IsNullOrNothing(.Tables("Consulta").Rows(0).Item(CType(myDataRow("CampoValor"), String)), String.Empty), String), CType(myDataRow("TextoBuscado"), String))
                            Exit For
                        End If
                    Next
                Next

                ' A "Personalizado" of 0 fills the Word table from the result fields, starting at
                ' "RegistroInicio". Any other value loads an index-to-field map and fills by
                ' column index, appending rows at the end only when "AñadirFilasAlFinal" is 1.
                For Each myDataRow In .Tables("TablasWord").Rows
                    If CType(myDataRow("Personalizado"), Integer) = 0 Then
                        myGestorWord.Tablas.Add(CType(myDataRow("IdTablaWord"), String), CType(myDataRow("Indice"), Integer), .Tables("Consulta"), CType(myDataRow("RegistroInicio"), Integer), False)
                        myGestorWord.Tablas(CType(myDataRow("IdTablaWord"), String)).ModoLlenado = Comun.Office.TablaWord.ModoLlenadoColumnas.CamposTabla
                    Else
                        ' One extra query runs per custom table. Each row it returns adds an
                        ' "IndiceColumna" to "CampoValor" pair to RelacionIndiceColumna.
                        Dim myDataTable As DataTable = Datos.Select("up_in_TablasWordPersonalizado_Select", "@IdTablaWord", myDataRow("IdTablaWord"))
                        myGestorWord.Tablas.Add(CType(myDataRow("IdTablaWord"), String), CType(myDataRow("Indice"), Integer), Comun.Office.TablaWord.ModoLlenadoColumnas.IndicesColumnas, .Tables("Consulta"))
                        myGestorWord.Tablas(CType(myDataRow("IdTablaWord"), String)).RegistroInicio = CType(myDataRow("RegistroInicio"), Integer)
                        If CType(myDataRow("AñadirFilasAlFinal"), Integer) = 1 Then
                            myGestorWord.Tablas(CType(myDataRow("IdTablaWord"), String)).AñadirFilasAlFinal = True
                        Else
                            myGestorWord.Tablas(CType(myDataRow("IdTablaWord"), String)).AñadirFilasAlFinal = False
                        End If
                        Dim myDataRowColumnas As DataRow
                        For Each myDataRowColumnas In myDataTable.Rows
                            myGestorWord.Tablas(CType(myDataRow("IdTablaWord"), String)).RelacionIndiceColumna.Add(CType(myDataRowColumnas("IndiceColumna"), Integer), CType(myDataRowColumnas("CampoValor"), String))
                        Next
                    End If
                Next

                Dim myFilaInicioTabla As Integer
                Dim myColumnaTabla As Integer
                Dim myDataRowImagenes As DataRow
                Dim myDataRowConsulta As DataRow
                Dim myDataColumnConsulta As DataColumn
                Dim myDataTypeArray As Type
                ' Type used to spot binary columns in the result; it is compared by identity with
                ' each column's DataType.
                myDataTypeArray = Type.GetType("System.Byte[]")

                For Each myDataRowImagenes In .Tables("Imagenes").Rows

                    ' A null start column or start row defaults to 1.
                    myColumnaTabla = CType(Datos.IsNullOrNothing(myDataRowImagenes.Item("ColumnaTabla"), 1), Integer)
                    myFilaInicioTabla = CType(Datos.IsNullOrNothing(myDataRowImagenes.Item("FilaTabla"), 1), Integer)

                    ' Each result row adds images for one definition. With "OrigenBaseDatos" of 1,
                    ' every byte-array column of the row adds an image. Otherwise the row's field
                    ' named by "CampoValor" is passed as text and no bytes are sent. An
                    ' "IdTipoUbicacion" other than header, body or footer adds nothing, but the
                    ' position still moves.
                    For Each myDataRowConsulta In .Tables("Consulta").Rows
                        If CType(myDataRowImagenes.Item("OrigenBaseDatos"), Integer) = 1 Then
                            For Each myDataColumnConsulta In .Tables("Consulta").Columns
                                If myDataColumnConsulta.DataType Is myDataTypeArray Then
                                    Select Case CType(myDataRowImagenes("IdTipoUbicacion"), Integer)
                                        Case Comun.Office.ImagenWord.UbicacionImagen.Cabecera
                                            myGestorWord.Imagenes.Add(CType(myDataRowImagenes.Item("IndiceTabla"), Integer), myColumnaTabla, myFilaInicioTabla, String.Empty, CType(myDataRowImagenes("Nombre"), String), CType(Datos.IsNullOrNothing(myDataRowConsulta.Item(myDataColumnConsulta.ColumnName), Nothing), Byte()), Comun.Office.ImagenWord.UbicacionImagen.Cabecera, Comun.Office.ImagenWord.ModoRedimensionarImagen.Original, CType(1, Comun.Office.ImagenWord.ModoOrigenImagen), CType(myDataRowImagenes("Ancho"), Double), CType(myDataRowImagenes("Alto"), Double), CType(myDataRowImagenes("PorcentajeAlto"), Double), CType(myDataRowImagenes("PorcentajeAncho"), Double))
                                        Case Comun.Office.ImagenWord.UbicacionImagen.Cuerpo
                                            myGestorWord.Imagenes.Add(CType(myDataRowImagenes.Item("IndiceTabla"), Integer), myColumnaTabla, myFilaInicioTabla, String.Empty, CType(myDataRowImagenes("Nombre"), String), CType(Datos.IsNullOrNothing(myDataRowConsulta.Item(myDataColumnConsulta.ColumnName), Nothing), Byte()), Comun.Office.ImagenWord.UbicacionImagen.Cuerpo, Comun.Office.ImagenWord.ModoRedimensionarImagen.Original, CType(1, Comun.Office.ImagenWord.ModoOrigenImagen), CType(myDataRowImagenes("Ancho"), Double), CType(myDataRowImagenes("Alto"), Double), CType(myDataRowImagenes("PorcentajeAlto"), Double), CType(myDataRowImagenes("PorcentajeAncho"), Double))
                                        Case Comun.Office.ImagenWord.UbicacionImagen.Pie
                                            myGestorWord.Imagenes.Add(CType(myDataRowImagenes.Item("IndiceTabla"), Integer), myColumnaTabla, myFilaInicioTabla, String.Empty, CType(myDataRowImagenes("Nombre"), String), CType(Datos.IsNullOrNothing(myDataRowConsulta.Item(myDataColumnConsulta.ColumnName), Nothing), Byte()), Comun.Office.ImagenWord.UbicacionImagen.Pie, Comun.Office.ImagenWord.ModoRedimensionarImagen.Original, CType(1, Comun.Office.ImagenWord.ModoOrigenImagen), CType(myDataRowImagenes("Ancho"), Double), CType(myDataRowImagenes("Alto"), Double), CType(myDataRowImagenes("PorcentajeAlto"), Double), CType(myDataRowImagenes("PorcentajeAncho"), Double))
                                    End Select
                                End If
                            Next
                        Else
                            Select Case CType(myDataRowImagenes("IdTipoUbicacion"), Integer)
                                Case Comun.Office.ImagenWord.UbicacionImagen.Cabecera
                                    myGestorWord.Imagenes.Add(CType(myDataRowImagenes.Item("IndiceTabla"), Integer), myColumnaTabla, myFilaInicioTabla, CType(myDataRowConsulta.Item(CType(myDataRowImagenes("CampoValor"), String)), String), CType(myDataRowImagenes("Nombre"), String), Nothing, Comun.Office.ImagenWord.UbicacionImagen.Cabecera, Comun.Office.ImagenWord.ModoRedimensionarImagen.Original, CType(1, Comun.Office.ImagenWord.ModoOrigenImagen), CType(myDataRowImagenes("Ancho"), Double), CType(myDataRowImagenes("Alto"), Double), CType(myDataRowImagenes("PorcentajeAlto"), Double), CType(myDataRowImagenes("PorcentajeAncho"), Double))
                                Case Comun.Office.ImagenWord.UbicacionImagen.Cuerpo
                                    myGestorWord.Imagenes.Add(CType(myDataRowImagenes.Item("IndiceTabla"), Integer), myColumnaTabla, myFilaInicioTabla, CType(myDataRowConsulta.Item(CType(myDataRowImagenes("CampoValor"), String)), String), CType(myDataRowImagenes("Nombre"), String), Nothing, Comun.Office.ImagenWord.UbicacionImagen.Cuerpo, Comun.Office.ImagenWord.ModoRedimensionarImagen.Original, CType(1, Comun.Office.ImagenWord.ModoOrigenImagen), CType(myDataRowImagenes("Ancho"), Double), CType(myDataRowImagenes("Alto"), Double), CType(myDataRowImagenes("PorcentajeAlto"), Double), CType(myDataRowImagenes("PorcentajeAncho"), Double))
                                Case Comun.Office.ImagenWord.UbicacionImagen.Pie
                                    myGestorWord.Imagenes.Add(CType(myDataRowImagenes.Item("IndiceTabla"), Integer), myColumnaTabla, myFilaInicioTabla, CType(myDataRowConsulta.Item(CType(myDataRowImagenes("CampoValor"), String)), String), CType(myDataRowImagenes("Nombre"), String), Nothing, Comun.Office.ImagenWord.UbicacionImagen.Pie, Comun.Office.ImagenWord.ModoRedimensionarImagen.Original, CType(1, Comun.Office.ImagenWord.ModoOrigenImagen), CType(myDataRowImagenes("Ancho"), Double), CType(myDataRowImagenes("Alto"), Double), CType(myDataRowImagenes("PorcentajeAlto"), Double), CType(myDataRowImagenes("PorcentajeAncho"), Double))
                            End Select
                        End If
                        ' After each result row, the position moves one row down when
                        ' "AgregarVerticalmente" is 1 and one column right otherwise. Example:
                        ' with FilaTabla 2, vertical mode and three result rows, images go to rows
                        ' 2, 3 and 4 of the same column. Two binary columns in one row share a
                        ' position, because the move happens once per row.
                        If CType(myDataRowImagenes("AgregarVerticalmente"), Integer) = 1 Then
                            myFilaInicioTabla = myFilaInicioTabla + 1
                        Else
                            myColumnaTabla = myColumnaTabla + 1
                        End If
                    Next
                Next

            End With

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Shorthand that opens the viewer with no report parameters and no data set, and asks it to
    ''' delete the file when it closes.
    ''' </summary>
    Private Sub MostrarEnVisualizador(ByVal ruta As String, ByVal filtro As String)
        MostrarEnVisualizador(ruta, filtro, Nothing, Nothing, True)
    End Sub

    ''' <summary>
    ''' Shows the viewer without waiting, as a child of the main window. An empty printer name
    ''' leaves the viewer's own printer setting untouched. Errors are logged.
    ''' </summary>
    Private Sub MostrarEnVisualizador(ByVal ruta As String, ByVal filtro As String, ByVal parametrosReport As Dictionary(Of String, String), ByVal dataSet As DataSet, ByVal eliminarArchivo As Boolean, Optional ByVal Impresora As String = "")

        Dim myVisualizador As New VisualizadorForm

        Try

            With myVisualizador
                .Ruta = ruta
                .Filtro = filtro
                .ParametrosReport = parametrosReport
                .DataSet = dataSet
                If Impresora <> "" Then
                    .Impresora = Impresora
                End If
                .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .EliminarArchivoAlCerrar = eliminarArchivo
                .Show()
            End With

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Runs the same stored query as ModificarWord but uses only the "Xml" field of the first row
    ''' of the first table. The True argument appends that text to ruta, so an existing file grows
    ''' rather than being replaced.
    ''' </summary>
    Private Sub ModificarXml(ByVal idConsulta As Integer, ByVal cadenaFiltro As String, ByVal ruta As String)

        Dim myGestorParametros As New Datos.GestorParametros
        Dim myDataSetConsulta As New DataSet

        Try

            myGestorParametros.Add("@IdConsulta", idConsulta)

            If Not String.IsNullOrEmpty(cadenaFiltro) Then
                myGestorParametros.Add("@CadenaWhere", cadenaFiltro)
            End If

            myDataSetConsulta = Datos.SelectDataSet("up_in_Consultas_EjecucionConsulta", myGestorParametros)

            myDataSetConsulta.Tables.Item(0).TableName = "Consulta"

            My.Computer.FileSystem.WriteAllText(ruta, CStr(myDataSetConsulta.Tables("Consulta").Rows(0).Item("Xml")), True)

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Creates the "Informes" folder under the folder returned by the WindowsAPI temporary-folder
    ''' helper. My.Computer.FileSystem.CreateDirectory leaves an existing folder as it is.
    ''' </summary>
    Private Sub ComprobarExistenciaCarpetaInformes()

        If Not My.Computer.FileSystem.FileExists(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() + "\Informes") Then
            My.Computer.FileSystem.CreateDirectory(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() + "\Informes")
        End If

    End Sub

    ''' <summary>
    ''' Asks the report service whether updates exist for the loaded reports. It returns False when
    ''' Inicializar has not succeeded or when anything throws, because leaving the Function through
    ''' Exit Function or through the Catch without a Return yields the Boolean default.
    ''' </summary>
    Public Function ComprobarActualizaciones() As Boolean

        Dim myGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv
        Dim bGalvaraInformesSrv As Boolean

        Try

            If Not bInicializado Then
                MsgBox("Debe llamar a Inicializar() antes que esta función.", MsgBoxStyle.Exclamation, "Error")
                Exit Function
            End If

            Dim sCadenaIdsInforme As String = String.Empty

            ' Starts from the rows CompruebaValorRegistros matches on "Personalizado" and 0. When
            ' an "InformePropio" column exists, rows where it is non-zero or null are dropped,
            ' since null is read as 1. The loop runs backwards so that RemoveAt never skips a row.
            Dim listaDataRows As List(Of DataRow) = Datos.CompruebaValorRegistros(myDataTableInformes, "Personalizado", 0)
            'Seleccionamos los informes que la empresa no ha creado
            If listaDataRows.Count > 0 AndAlso listaDataRows(0).Table.Columns.Contains("InformePropio") Then
                For i As Integer = listaDataRows.Count - 1 To 0 Step -1
                    If CType(Datos.IsNullOrNothing(listaDataRows(i).Item("InformePropio"), 1), Integer) Then
                        listaDataRows.RemoveAt(i)
                    End If
                Next
            End If

            Dim myDataRow As DataRow
            ' Builds "Id-Version" pairs joined by commas, skipping rows without an id; the
            ' trailing comma is trimmed below. Example: reports 12 at version 3 and 15 at version
            ' 1 give "12-3,15-1". The count sent to the service is the whole list, including rows
            ' skipped for a null id.
            For Each myDataRow In listaDataRows
                If Not Datos.IsNullOrNothing(myDataRow.Item("IdInforme")) Then
                    sCadenaIdsInforme = sCadenaIdsInforme + CType(myDataRow.Item("IdInforme"), String) + "-"
                    sCadenaIdsInforme = sCadenaIdsInforme + CType(myDataRow.Item("Version"), String) + ","
                End If
            Next

            If sCadenaIdsInforme.Length > 0 Then
                sCadenaIdsInforme = sCadenaIdsInforme.Substring(0, sCadenaIdsInforme.Length - 1)
            End If

            ' The "control" user goes to ComprobarActualizacionesInformes and everyone else to
            ' ComprobarActualizacionesInformesPublicados, the same split as the @Publicado choice
            ' in CargarInformes.
            If Declaraciones.GLOBAL_UsuarioNombre.ToLower = "control" Then
                bGalvaraInformesSrv = myGalvaraInformesSrv.ComprobarActualizacionesInformes(iIdOrigenImpresion, iIdClienteAplicacion, sCadenaIdsInforme, listaDataRows.Count, iIdSociedad)
            Else
                bGalvaraInformesSrv = myGalvaraInformesSrv.ComprobarActualizacionesInformesPublicados(iIdOrigenImpresion, iIdClienteAplicacion, sCadenaIdsInforme, listaDataRows.Count, iIdSociedad)
            End If

            Return bGalvaraInformesSrv

        Catch ex As Exception
            ' The extra False argument goes to LogModulo; after logging, the function returns
            ' False.
            LogModulo(ex, Me, False)
        End Try

    End Function

    ''' <summary>
    ''' Downloads one attachment described by a files-module row into "Adjuntos" under the temporary
    ''' folder, creating that folder first. The source path depends on the storage mode: network
    ''' disk joins "RutaDestino" and "Documento", web joins "DireccionWeb" and "Documento", mode 4
    ''' uses the document alone, and any other mode leaves the source empty.
    ''' </summary>
    Private Function DescargarArchivoAdjunto(ByVal dataRowArchivo As DataRow) As Boolean

        Try

            Dim sDestino As String
            Dim sOrigen As String = String.Empty

            ' Rows in the document-template working mode return False without downloading, and so
            ' do rows with no document name.
            If CType(dataRowArchivo.Item("ModoTrabajo"), ModuloArchivos.TipoModoTrabajo) = ModuloArchivos.TipoModoTrabajo.PlantillaEnvioDocumentos Then
                Return False
            End If

            If CStr(Datos.IsNullOrNothing(dataRowArchivo.Item("Documento"), String.Empty)) = String.Empty Then
                Return False
            End If

            ' Example: a document named "oferta.pdf" is written to the "Adjuntos" folder as
            ' "oferta.pdf". The copy path below overwrites an existing file of that name.
            sDestino = Comun.WindowsAPI.CogerCarpetaTemporalGalvara() + "\Adjuntos\" + CType(dataRowArchivo.Item("Documento"), String)
            If Not IO.Directory.Exists(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() + "\Adjuntos\") Then
                IO.Directory.CreateDirectory(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() + "\Adjuntos\")
            End If

            Select Case DirectCast(dataRowArchivo.Item("ModoGuardado"), ModuloArchivos.TipoModoGuardado)
                Case ModuloArchivos.TipoModoGuardado.DiscoRed
                    sOrigen = CType(dataRowArchivo.Item("RutaDestino"), String) + CType(dataRowArchivo.Item("Documento"), String)
                Case ModuloArchivos.TipoModoGuardado.WebSite
                    sOrigen = CType(dataRowArchivo.Item("DireccionWeb"), String) + CType(dataRowArchivo.Item("Documento"), String)
                Case CType(4, ModuloArchivos.TipoModoGuardado)
                    sOrigen = CType(dataRowArchivo.Item("Documento"), String)
            End Select

            ' Null "Documento", FTP server, user and password values become empty strings before
            ' the call. The id and the mode must be present and convertible.
            Return BajarArchivoAdjunto(CType(dataRowArchivo.Item("IdArchivo"), Integer), sDestino, sOrigen, DirectCast(dataRowArchivo.Item("ModoGuardado"), ModuloArchivos.TipoModoGuardado), Datos.IsNullOrNothing(dataRowArchivo.Item("Documento"), String.Empty), Datos.IsNullOrNothing(dataRowArchivo.Item("ServidorFtp"), String.Empty), Datos.IsNullOrNothing(dataRowArchivo.Item("UsuarioFtp"), String.Empty), Datos.IsNullOrNothing(dataRowArchivo.Item("ContrasenaFtp"), String.Empty))

        Catch ex As Exception

            LogModulo(ex, Me)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Reads the file record, with its binary, by idArchivo. With no record the Try ends without a
    ''' Return, so the function yields False; the same happens after a logged exception.
    ''' </summary>
    Private Function BajarArchivoAdjunto(ByVal idArchivo As Integer, ByVal direccionDestino As String, ByVal direccionOrigen As String, ByVal modoGuardado As ModuloArchivos.TipoModoGuardado, ByVal nombreArchivo As String, ByVal servidorFtp As String, ByVal usuarioFtp As String, ByVal contrasenaFtp As String) As Boolean

        Try

            Dim myDataTable As DataTable

            myDataTable = Datos.Select("up_Archivos_Select_ConVarbinary", "@IdArchivo", idArchivo)

            If myDataTable.Rows.Count > 0 Then
                ' A stored binary is written out directly. Otherwise a file kept on FTP (in its
                ' own folder of the server) or on the web is fetched from there, and any other
                ' is copied from the RutaDestino and Documento of the database row. Only this
                ' branch checks whether the destination file is open.
                If myDataTable.Rows(0).Item("Archivo") Is DBNull.Value Then
                    ' When the destination already exists and is in use, the user is told and
                    ' nothing is overwritten.
                    If My.Computer.FileSystem.FileExists(direccionDestino) AndAlso Comun.WindowsAPI.ArchivoEnUso(direccionDestino) Then
                        MsgBox("El archivo está abierto.", MsgBoxStyle.Information, "Abrir")
                        Return False
                    End If
                    If modoGuardado = ModuloArchivos.TipoModoGuardado.FTP OrElse modoGuardado = ModuloArchivos.TipoModoGuardado.WebSite Then
                        Dim myGestorArchivos As New Recursos.GestorArchivos With {.Subir = False, .Destino = direccionDestino, .Tipo = modoGuardado, .NombreArchivo = nombreArchivo, .NombreArchivoValor = nombreArchivo, .Origen = direccionOrigen, .PaginaWeb = direccionOrigen,
                                                                                 .ServidorFtp = servidorFtp.TrimEnd("/"c) + "/" + CStr(idArchivo) + "/", .UsuarioFtp = usuarioFtp, .ContrasenaFtp = contrasenaFtp}
                        myGestorArchivos.InicializarCopia()
                    ElseIf My.Computer.FileSystem.FileExists(CType(myDataTable.Rows(0).Item("RutaDestino"), String) + CType(myDataTable.Rows(0).Item("Documento"), String)) Then
                        IO.File.Copy(CType(myDataTable.Rows(0).Item("RutaDestino"), String) + CType(myDataTable.Rows(0).Item("Documento"), String), direccionDestino, True)
                    Else
                        MsgBox("No se encontró el archivo en la ruta: " + vbCrLf + CType(myDataTable.Rows(0).Item("RutaDestino"), String) + CType(myDataTable.Rows(0).Item("Documento"), String), MsgBoxStyle.Information, "Abrir")
                        Return False
                    End If
                Else
                    Datos.ConvertirBinarioEnArchivo(direccionDestino, CType(myDataTable.Rows(0).Item("Archivo"), Byte()))
                End If
                Return True

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' Registers a custom report in two places. The report service inserts it first and answers
    ''' with three ids joined by commas: the report, the report-origin link and the
    ''' report-origin-data-type link. A reply of "0,0,0" makes the method return an empty string.
    ''' Otherwise the local inserts reuse those ids, so both sides share them.
    ''' </summary>
    Public Function AñadirInformePersonalizado(ByVal archivo As String, ByVal descripcion As String, ByVal idTipoDato As Integer, ByVal permitePaginado As Boolean) As String

        Dim myGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv
        Dim sIdInforme As String

        If Not bInicializado Then
            MsgBox("Debe llamar a Inicializar() antes que esta función.", MsgBoxStyle.Exclamation, "Error")
            Return String.Empty
        End If

        Dim myFileInfo As New IO.FileInfo(archivo)
        ' This service call runs before the Try, so its exceptions reach the caller instead of
        ' being logged.
        sIdInforme = myGalvaraInformesSrv.InsertarInformePersonalizado(myFileInfo.Name, descripcion, Declaraciones.GLOBAL_IdAplicacionDistribucion, iIdClienteAplicacion, iIdOrigenImpresion, idTipoDato)

        Try

            If sIdInforme <> "0,0,0" Then

                ' Example: a reply of "25,40,61" gives report 25, origin link 40 and type link 61.
                ' A reply with fewer than three parts throws inside the Try, and the error is
                ' logged.
                Dim sValores() As String = sIdInforme.Split(","c)

                Dim iIdInforme As Integer = CType(sValores(0), Integer)
                Dim iIdInformeOrigenImpresion As Integer = CType(sValores(1), Integer)
                Dim iIdInformeOrigenImpresionTipoDato As Integer = CType(sValores(2), Integer)

                Dim myGestorParametros As New Datos.GestorParametros
                Dim myArrayBytes As Byte()

                myArrayBytes = Datos.ConvertirArchivoEnBinario(archivo)
                myGestorParametros.Add("@IdInforme", iIdInforme)
                myGestorParametros.Add("@Informe", myArrayBytes)
                myGestorParametros.Add("@Nombre", myFileInfo.Name)
                myGestorParametros.Add("@Descripcion", descripcion)
                myGestorParametros.Add("@IdAplicacion", Declaraciones.GLOBAL_IdAplicacionDistribucion)
                myGestorParametros.Add("@IdClienteAplicacion", iIdClienteAplicacion)
                ' A new report starts at version 1, marked as published and custom, and dated
                ' today.
                myGestorParametros.Add("@FechaActualizacion", Date.Today())
                myGestorParametros.Add("@Version", 1)
                myGestorParametros.Add("@Publicado", 1)
                myGestorParametros.Add("@Personalizado", 1)
                ' Only a ".rpx" file gets a configuration-form entry; any other extension stores
                ' an empty one.
                If myFileInfo.Extension = ".rpx" Then
                    myGestorParametros.Add("@FormularioConfiguracion", "RecursosGalvara.dll/DiseñadorActiveReportForm;")
                Else
                    myGestorParametros.Add("@FormularioConfiguracion", String.Empty)
                End If
                ' IIf returns an Object holding 1 or 0 for the paging flag.
                myGestorParametros.Add("@PermitePaginacion", IIf(permitePaginado, 1, 0))

                ' The three inserts run one after another. If a later one fails, the earlier ones
                ' remain, and the Catch returns an empty string.
                Datos.Execute("up_in_Informes_Insert", myGestorParametros)

                myGestorParametros = New Datos.GestorParametros
                myGestorParametros.Add("@IdInformeOrigenImpresion", iIdInformeOrigenImpresion)
                myGestorParametros.Add("@IdInforme", iIdInforme)
                myGestorParametros.Add("@IdOrigenImpresion", IdOrigenImpresion)

                Datos.Execute("up_in_Informes_OrigenesImpresion_Insert", myGestorParametros)

                ' The type link is created only for a non-zero idTipoDato. With 0, the third id
                ' from the service is not used.
                If idTipoDato <> 0 Then
                    myGestorParametros = New Datos.GestorParametros
                    myGestorParametros.Add("@IdInformeOrigenImpresionTipoDato", iIdInformeOrigenImpresionTipoDato)
                    myGestorParametros.Add("@IdInformeOrigenImpresion", iIdInformeOrigenImpresion)
                    myGestorParametros.Add("@IdTipoDato", idTipoDato)

                    Datos.Execute("up_in_Informes_OrigenesImpresion_TiposDato_Insert", myGestorParametros)
                End If

                ' Returns the service's reply unchanged, so the caller receives all three ids.
                Return sIdInforme

            Else

                Return String.Empty

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

            Return String.Empty

        End Try

    End Function

    ''' <summary>
    ''' Same two-step registration, but without a data type. The service reply is split the same
    ''' way, and only its first two ids are used.
    ''' </summary>
    Public Function AñadirInformePersonalizadoSimple(ByVal archivo As String, ByVal descripcion As String, ByVal permitePaginado As Boolean) As String

        Dim myGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv
        Dim sIdInforme As String

        If Not bInicializado Then
            MsgBox("Debe llamar a Inicializar() antes que esta función.", MsgBoxStyle.Exclamation, "Error")
            Return String.Empty
        End If

        Dim myFileInfo As New IO.FileInfo(archivo)
        ' As in the fuller version, this call sits outside the Try, so service errors go to the
        ' caller.
        sIdInforme = myGalvaraInformesSrv.InsertarInformePersonalizadoSimple(myFileInfo.Name, descripcion, Declaraciones.GLOBAL_IdAplicacionDistribucion, iIdClienteAplicacion, iIdOrigenImpresion)

        Try

            If sIdInforme <> "0,0,0" Then

                Dim sValores() As String = sIdInforme.Split(","c)

                Dim iIdInforme As Integer = CType(sValores(0), Integer)
                Dim iIdInformeOrigenImpresion As Integer = CType(sValores(1), Integer)

                Dim myGestorParametros As New Datos.GestorParametros
                Dim myArrayBytes As Byte()

                myArrayBytes = Datos.ConvertirArchivoEnBinario(archivo)
                myGestorParametros.Add("@IdInforme", iIdInforme)
                myGestorParametros.Add("@Informe", myArrayBytes)
                myGestorParametros.Add("@Nombre", myFileInfo.Name)
                myGestorParametros.Add("@Descripcion", descripcion)
                myGestorParametros.Add("@IdAplicacion", Declaraciones.GLOBAL_IdAplicacionDistribucion)
                myGestorParametros.Add("@IdClienteAplicacion", iIdClienteAplicacion)
                myGestorParametros.Add("@FechaActualizacion", Date.Today())
                myGestorParametros.Add("@Version", 1)
                myGestorParametros.Add("@Publicado", 1)
                myGestorParametros.Add("@Personalizado", 1)
                If myFileInfo.Extension = ".rpx" Then
                    myGestorParametros.Add("@FormularioConfiguracion", "RecursosGalvara.dll/DiseñadorActiveReportForm;")
                Else
                    myGestorParametros.Add("@FormularioConfiguracion", String.Empty)
                End If
                myGestorParametros.Add("@PermitePaginacion", IIf(permitePaginado, 1, 0))
                Datos.Execute("up_in_Informes_Insert", myGestorParametros)

                myGestorParametros = New Datos.GestorParametros
                myGestorParametros.Add("@IdInformeOrigenImpresion", iIdInformeOrigenImpresion)
                myGestorParametros.Add("@IdInforme", iIdInforme)
                myGestorParametros.Add("@IdOrigenImpresion", IdOrigenImpresion)
                Datos.Execute("up_in_Informes_OrigenesImpresion_Insert", myGestorParametros)

                Return sIdInforme

            Else

                Return String.Empty

            End If

        Catch ex As Exception

            LogModulo(ex, Me)

            Return String.Empty

        End Try

    End Function

    ''' <summary>
    ''' Asks the service for the new link id first, then inserts the local row with that same id, so
    ''' both sides use one number.
    ''' </summary>
    Public Function AñadirTipoDato(ByVal idInformeOrigenImpresion As Integer, ByVal idTipoDato As Integer) As Boolean

        Dim myGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv

        Try

            If Not bInicializado Then
                MsgBox("Debe llamar a Inicializar() antes que esta función.", MsgBoxStyle.Exclamation, "Error")
                Return False
            End If

            Dim iIdInformeOrigenImpresionTipoDato As Integer

            iIdInformeOrigenImpresionTipoDato = myGalvaraInformesSrv.InsertarTipoDato(idInformeOrigenImpresion, idTipoDato)

            Dim myGestorParametros As New Datos.GestorParametros
            myGestorParametros.Add("@IdInformeOrigenImpresionTipoDato", iIdInformeOrigenImpresionTipoDato)
            myGestorParametros.Add("@IdInformeOrigenImpresion", idInformeOrigenImpresion)
            myGestorParametros.Add("@IdTipoDato", idTipoDato)

            Datos.Execute("up_in_Informes_OrigenesImpresion_TiposDato_Insert", myGestorParametros)

            Return True

        Catch ex As Exception

            LogModulo(ex, Me)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Updates only the local report row: the file bytes, the file name, today's date and the
    ''' paging flag change, and every other column is copied from the current row. The report
    ''' service is not called, unlike the overload that also takes a description.
    ''' </summary>
    Public Function ModificarInformePersonalizado(ByVal idInforme As Integer, ByVal archivo As String, ByVal permitePaginado As Boolean) As Boolean

        Try

            Dim myFileInfo As New IO.FileInfo(archivo)
            Dim myArrayBytes As Byte()
            Dim myDataRowInforme As DataRow

            myArrayBytes = Datos.ConvertirArchivoEnBinario(archivo)
            ' The file is read before the record. A file that cannot be read fails before any
            ' query, and the method returns False after logging.
            myDataRowInforme = Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", idInforme)

            Dim myGestorParametros As New Datos.GestorParametros
            myGestorParametros.Add("@IdAplicacion", myDataRowInforme("IdAplicacion"))
            myGestorParametros.Add("@IdInforme", idInforme)
            myGestorParametros.Add("@Informe", myArrayBytes)
            myGestorParametros.Add("@Nombre", myFileInfo.Name)
            myGestorParametros.Add("@Descripcion", myDataRowInforme("Descripcion"))
            myGestorParametros.Add("@FechaActualizacion", Date.Today())
            myGestorParametros.Add("@Version", myDataRowInforme("Version"))
            myGestorParametros.Add("@IdClienteAplicacion", myDataRowInforme("IdClienteAplicacion"))
            myGestorParametros.Add("@Publicado", myDataRowInforme("Publicado"))
            myGestorParametros.Add("@PermitePaginacion", IIf(permitePaginado, 1, 0))
            myGestorParametros.Add("@Comprimido", myDataRowInforme("Comprimido"))
            myGestorParametros.Add("@FuncionExterna", myDataRowInforme("FuncionExterna"))
            myGestorParametros.Add("@Clase", myDataRowInforme("Clase"))
            myGestorParametros.Add("@Funcion", myDataRowInforme("Funcion"))
            myGestorParametros.Add("@EjecucionPosteriorGeneracion", myDataRowInforme("EjecucionPosteriorGeneracion"))
            myGestorParametros.Add("@GeneracionDatosEnvioCorreo", myDataRowInforme("GeneracionDatosEnvioCorreo"))
            myGestorParametros.Add("@Personalizado", myDataRowInforme("Personalizado"))
            myGestorParametros.Add("@ReferenciasFuncionExterna", myDataRowInforme("ReferenciasFuncionExterna"))
            myGestorParametros.Add("@CodigoFuncionExterna", myDataRowInforme("CodigoFuncionExterna"))
            myGestorParametros.Add("@FormularioConfiguracion", myDataRowInforme("FormularioConfiguracion"))

            Datos.Execute("up_in_Informes_Update", myGestorParametros)

            Return True

        Catch ex As Exception

            LogModulo(ex, Me)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Changes the report in the service first, with the new file name and description. The local
    ''' row is rewritten with the new bytes, name and description only when the service reports
    ''' success; a False answer leaves the local row as it was.
    ''' </summary>
    Public Function ModificarInformePersonalizado(ByVal idInforme As Integer, ByVal archivo As String, ByVal descripcion As String, ByVal permitePaginado As Boolean) As Boolean

        Dim myGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv

        Try

            Dim myFileInfo As New IO.FileInfo(archivo)
            Dim myArrayBytes As Byte()
            Dim myDataRowInforme As DataRow

            ' The file is read before the service call, so a file that cannot be read stops the
            ' method before the service changes anything.
            myArrayBytes = Datos.ConvertirArchivoEnBinario(archivo)
            If myGalvaraInformesSrv.ModificarInformePersonalizado(idInforme, myFileInfo.Name, descripcion) Then
                myDataRowInforme = Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", idInforme)

                Dim myGestorParametros As New Datos.GestorParametros
                myGestorParametros.Add("@IdAplicacion", myDataRowInforme("IdAplicacion"))
                myGestorParametros.Add("@IdInforme", idInforme)
                myGestorParametros.Add("@Informe", myArrayBytes)
                myGestorParametros.Add("@Nombre", myFileInfo.Name)
                myGestorParametros.Add("@Descripcion", descripcion)
                myGestorParametros.Add("@FechaActualizacion", Date.Today())
                myGestorParametros.Add("@Version", myDataRowInforme("Version"))
                myGestorParametros.Add("@IdClienteAplicacion", myDataRowInforme("IdClienteAplicacion"))
                myGestorParametros.Add("@Publicado", myDataRowInforme("Publicado"))
                myGestorParametros.Add("@PermitePaginacion", IIf(permitePaginado, 1, 0))
                myGestorParametros.Add("@Comprimido", myDataRowInforme("Comprimido"))
                myGestorParametros.Add("@FuncionExterna", myDataRowInforme("FuncionExterna"))
                myGestorParametros.Add("@Clase", myDataRowInforme("Clase"))
                myGestorParametros.Add("@Funcion", myDataRowInforme("Funcion"))
                myGestorParametros.Add("@EjecucionPosteriorGeneracion", myDataRowInforme("EjecucionPosteriorGeneracion"))
                myGestorParametros.Add("@GeneracionDatosEnvioCorreo", myDataRowInforme("GeneracionDatosEnvioCorreo"))
                myGestorParametros.Add("@Personalizado", myDataRowInforme("Personalizado"))
                myGestorParametros.Add("@ReferenciasFuncionExterna", myDataRowInforme("ReferenciasFuncionExterna"))
                myGestorParametros.Add("@CodigoFuncionExterna", myDataRowInforme("CodigoFuncionExterna"))
                myGestorParametros.Add("@FormularioConfiguracion", myDataRowInforme("FormularioConfiguracion"))

                Datos.Execute("up_in_Informes_Update", myGestorParametros)
            Else
                Return False
            End If

            Return True

        Catch ex As Exception

            LogModulo(ex, Me)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Changes only the description. The service gets the stored name, with null as empty text. The
    ''' local update writes back the stored binary and name together with the new description,
    ''' today's date and the paging flag.
    ''' </summary>
    Public Function ModificarInformePersonalizadoDescripcion(ByVal idInforme As Integer, ByVal descripcion As String, ByVal permitePaginado As Boolean) As Boolean

        Dim myGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv

        Try

            Dim myDataRowInforme As DataRow
            myDataRowInforme = Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", idInforme)

            If myGalvaraInformesSrv.ModificarInformePersonalizado(idInforme, Datos.CogeTextoSinNulos(myDataRowInforme("Nombre")), descripcion) Then

                Dim myGestorParametros As New Datos.GestorParametros
                myGestorParametros.Add("@IdAplicacion", myDataRowInforme("IdAplicacion"))
                myGestorParametros.Add("@IdInforme", idInforme)
                myGestorParametros.Add("@Informe", myDataRowInforme("Informe"))
                myGestorParametros.Add("@Nombre", myDataRowInforme("Nombre"))
                myGestorParametros.Add("@Descripcion", descripcion)
                myGestorParametros.Add("@FechaActualizacion", Date.Today())
                myGestorParametros.Add("@Version", myDataRowInforme("Version"))
                myGestorParametros.Add("@IdClienteAplicacion", myDataRowInforme("IdClienteAplicacion"))
                myGestorParametros.Add("@Publicado", myDataRowInforme("Publicado"))
                myGestorParametros.Add("@PermitePaginacion", IIf(permitePaginado, 1, 0))
                myGestorParametros.Add("@Comprimido", myDataRowInforme("Comprimido"))
                myGestorParametros.Add("@FuncionExterna", myDataRowInforme("FuncionExterna"))
                myGestorParametros.Add("@Clase", myDataRowInforme("Clase"))
                myGestorParametros.Add("@Funcion", myDataRowInforme("Funcion"))
                myGestorParametros.Add("@EjecucionPosteriorGeneracion", myDataRowInforme("EjecucionPosteriorGeneracion"))
                myGestorParametros.Add("@GeneracionDatosEnvioCorreo", myDataRowInforme("GeneracionDatosEnvioCorreo"))
                myGestorParametros.Add("@Personalizado", myDataRowInforme("Personalizado"))
                myGestorParametros.Add("@ReferenciasFuncionExterna", myDataRowInforme("ReferenciasFuncionExterna"))
                myGestorParametros.Add("@CodigoFuncionExterna", myDataRowInforme("CodigoFuncionExterna"))
                myGestorParametros.Add("@FormularioConfiguracion", myDataRowInforme("FormularioConfiguracion"))

                Datos.Execute("up_in_Informes_Update", myGestorParametros)

            Else
                Return False
            End If
            Return True

        Catch ex As Exception

            LogModulo(ex, Me)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Copies the script-related fields of one report to another in a single update. There is no
    ''' Try: an origin id with no row makes Rows(0) throw to the caller, and a completed update
    ''' always returns True.
    ''' </summary>
    Public Function CopiarScriptsInformes(ByVal idInformeOrigen As Integer, ByVal idInformeDestino As Integer) As Boolean

        Dim myDataTable As DataTable = Datos.Select("up_in_Informes_Select_SinBinarios", "@IdInforme", idInformeOrigen)

        Dim myGestorParametros As New Datos.GestorParametros
        With myDataTable.Rows(0)
            myGestorParametros.Add("@IdInforme", idInformeDestino)
            myGestorParametros.Add("@FuncionExterna", .Item("FuncionExterna"))
            myGestorParametros.Add("@Ensamblado", .Item("Ensamblado"))
            myGestorParametros.Add("@Clase", .Item("Clase"))
            myGestorParametros.Add("@Funcion", .Item("Funcion"))
            myGestorParametros.Add("@EjecucionPosteriorGeneracion", .Item("EjecucionPosteriorGeneracion"))
            myGestorParametros.Add("@GeneracionDatosEnvioCorreo", .Item("GeneracionDatosEnvioCorreo"))
            myGestorParametros.Add("@ReferenciasFuncionExterna", .Item("ReferenciasFuncionExterna"))
            myGestorParametros.Add("@CodigoFuncionExterna", .Item("CodigoFuncionExterna"))
        End With

        Datos.Execute("up_in_Informes_Update_Scripts", myGestorParametros)

        Return True

    End Function

    ''' <summary>
    ''' Deletes in the service first. The local row is removed only when that delete succeeds; a
    ''' refused delete leaves both sides as they were and returns False.
    ''' </summary>
    Public Function EliminarInformePersonalizado(ByVal idInforme As Integer) As Boolean

        Dim myGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv

        Try

            If myGalvaraInformesSrv.EliminarInforme(idInforme) Then
                Datos.Execute("up_in_Informes_Delete", "IdInforme", idInforme)
                Return True
            End If

            Return False

        Catch ex As Exception

            LogModulo(ex, Me)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Holds one generated file together with the report row, the origin row, the record id, the
    ''' email address, the path and the name that belong to it. It only stores these values.
    ''' </summary>
    Public Class ArchivoGeneradoParaOutlook

        Private myDataRowInforme As DataRow
        Private myDataRowElementoOrigen As DataRow
        Private iIdRegistro As Integer
        Private sEmail As String
        Private sRuta As String
        Private sNombre As String

        Public Property DataRowInforme() As DataRow
            Get
                Return myDataRowInforme
            End Get
            Set(ByVal Value As DataRow)
                myDataRowInforme = Value
            End Set
        End Property

        Public Property DataRowElementoOrigen() As DataRow
            Get
                Return myDataRowElementoOrigen
            End Get
            Set(ByVal Value As DataRow)
                myDataRowElementoOrigen = Value
            End Set
        End Property

        Public Property IdRegistro() As Integer
            Get
                Return iIdRegistro
            End Get
            Set(ByVal Value As Integer)
                iIdRegistro = Value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return sEmail
            End Get
            Set(ByVal Value As String)
                sEmail = Value
            End Set
        End Property

        Public Property Ruta() As String
            Get
                Return sRuta
            End Get
            Set(ByVal Value As String)
                sRuta = Value
            End Set
        End Property

        Public Property Nombre() As String
            Get
                Return sNombre
            End Get
            Set(ByVal Value As String)
                sNombre = Value
            End Set
        End Property

        ''' <summary>
        ''' Leaves DataRowElementoOrigen as Nothing; the other constructor sets it.
        ''' </summary>
        Public Sub New(ByVal dataRowInforme As DataRow, ByVal idRegistro As Integer, ByVal email As String, ByVal ruta As String, ByVal nombre As String)

            myDataRowInforme = dataRowInforme
            iIdRegistro = idRegistro
            sEmail = email
            sRuta = ruta
            sNombre = nombre

        End Sub

        ''' <summary>
        ''' Same as the shorter constructor, plus the origin row.
        ''' </summary>
        Public Sub New(ByVal dataRowInforme As DataRow, ByVal dataRowElementoOrigen As DataRow, ByVal idRegistro As Integer, ByVal email As String, ByVal ruta As String, ByVal nombre As String)

            myDataRowInforme = dataRowInforme
            myDataRowElementoOrigen = dataRowElementoOrigen
            iIdRegistro = idRegistro
            sEmail = email
            sRuta = ruta
            sNombre = nombre

        End Sub

    End Class

    ''' <summary>
    ''' Delegate type for a Sub that takes no parameters.
    ''' </summary>
    Private Delegate Sub IncrementarBarraProgreso_Delegate()

    ''' <summary>
    ''' Delegate type for a Sub that takes a title and a total count.
    ''' </summary>
    Private Delegate Sub Inicializacion_BarraProgreso_Delegate(ByVal sTitulo As String, ByVal iNumeroTotal As Integer)

End Class
