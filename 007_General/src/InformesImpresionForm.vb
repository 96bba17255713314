Imports System.Reflection
Imports System.Windows.Forms
Imports System.IO
Imports System.Diagnostics
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.WindowsAPI
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Impresiones
Imports Recursos.Comun.Office
Imports Recursos.Declaraciones

Public Class InformesImpresionForm

    ''' <summary>
    ''' Signature that MostrarBotonActualizaciones wraps itself in when it is called from the worker
    ''' thread started in Load, so that Invoke can run it again on the thread that owns the
    ''' controls.
    ''' </summary>
    Public Delegate Sub MostrarBotonActualizacionesCallBack(ByVal bActualizar As Boolean)
    ''' <summary>
    ''' Reports offered for the current print origin. CargaInformes fills it and adds an "Imprimir"
    ''' column holding "Sí" or "No". VisualizarInforme walks its rows and handles only those marked
    ''' "Sí". ComprobarActualizaciones reads each row's IdInforme and Version on a background
    ''' thread.
    ''' </summary>
    Private myDataTableInformes As DataTable
    ''' <summary>
    ''' Records the reports are generated for, supplied by the caller through DataTableOrigenes.
    ''' CargaOrigenes adds an "Imprimir" column and marks every row "Sí". VisualizarInforme uses
    ''' only the rows still marked "Sí", and all marked reports share that same set of rows.
    ''' </summary>
    Private myDataTableOrigenes As DataTable
    ''' <summary>
    ''' Name of the column in the origin rows that holds each record's numeric id. Its value becomes
    ''' the owner id for AsignarEnModuloArchivos and can be appended to output file names in
    ''' parentheses. It is hidden in the origins grid unless a template grid was supplied.
    ''' </summary>
    Private sCampoValorId As String
    ''' <summary>
    ''' Name of the origin column whose value is appended to each per-record file name as " -
    ''' value". The external-function, doc/docx and xml paths all require it to be non-empty. An
    ''' xml, doc or docx report without it is skipped with a message, while an external-function
    ''' report without it only shows a message.
    ''' </summary>
    Private sCampoIdentificador As String = String.Empty
    ''' <summary>
    ''' Read from the configuration row while the form loads. It is passed to the update form and to
    ''' both update-check service calls.
    ''' </summary>
    Private iIdClienteAplicacion As Integer
    Private iIdOrigenImpresion As Integer
    Private iIdSociedad As Integer
    ''' <summary>
    ''' When True and sCampoValorId is set, the record id is appended after the identifier in
    ''' generated file names, for example "Factura - Norte (42).docx".
    ''' </summary>
    Private bConcatenarCampoValorId As Boolean
    ''' <summary>
    ''' Owner type for files saved to the archive module. Zero disables the save-to-database button
    ''' in Load. The value is sent to up_Archivos_Select and copied into ArchivosModiForm.
    ''' </summary>
    Private iIdTipoPropietario As Integer
    Private sIdsInformes As String
    ''' <summary>
    ''' Column names to hide in the origins grid after binding. Each name is used as a column index
    ''' on uxgrdOrigenes, so each must exist there.
    ''' </summary>
    Private myListaColumnasOcultar As List(Of String)
    ''' <summary>
    ''' Optional template grid. When set, CargaOrigenes copies its columns and their display
    ''' settings into uxgrdOrigenes, and visibility of the id column then follows the template
    ''' instead of being forced off.
    ''' </summary>
    Private myDataGridView As DataGridView
    ''' <summary>
    ''' Declared WithEvents so that closing the update form raises FormClosed, which reloads the
    ''' report list and checks for updates again.
    ''' </summary>
    Private WithEvents myInformesActualizacionForm As InformesActualizacionForm
    ''' <summary>
    ''' Optional DataSet for rpt reports. When set, rpt output receives this DataSet in place of a
    ''' selection formula, and a report with no type-of-data rows is no longer skipped.
    ''' </summary>
    Private myDataSet As DataSet
    ''' <summary>
    ''' Created anew for each doc/docx report in VisualizarInforme. ModificarWord adds text
    ''' replacements, tables and images to it, and GuardarWord applies them to the file named by
    ''' RutaWord.
    ''' </summary>
    Private myGestorWord As GestorWord

#Region " Constructores y finalizadores "

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region

#Region " Propiedades "

    ''' <summary>
    ''' Must hold at least one row before the form loads. Load only warns when it is empty, but
    ''' CargaOrigenes then binds and extends this table.
    ''' </summary>
    Public Property DataTableOrigenes() As DataTable
        Get
            Return myDataTableOrigenes
        End Get
        Set(ByVal Value As DataTable)
            myDataTableOrigenes = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Load. If it is empty, Load warns, and CargaOrigenes hides the column by
    ''' this name when no template grid is given.
    ''' </summary>
    Public Property CampoValorId() As String
        Get
            Return sCampoValorId
        End Get
        Set(ByVal Value As String)
            sCampoValorId = Value
        End Set
    End Property

    ''' <summary>
    ''' Identifies which reports and type-of-data rows apply. Load closes the form when it is still
    ''' zero.
    ''' </summary>
    Public Property IdOrigenImpresion() As Integer
        Get
            Return iIdOrigenImpresion
        End Get
        Set(ByVal Value As Integer)
            iIdOrigenImpresion = Value
        End Set
    End Property

    ''' <summary>
    ''' Template grid read once by CargaOrigenes during Load. Setting it later has no effect on the
    ''' columns already built.
    ''' </summary>
    Public Property DataGridView() As DataGridView
        Get
            Return myDataGridView
        End Get
        Set(ByVal Value As DataGridView)
            myDataGridView = Value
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

    ''' <summary>
    ''' Read only by CargaOrigenes, after binding, to hide the named columns.
    ''' </summary>
    Public Property ListaColumnasOcultar() As List(Of String)
        Get
            Return myListaColumnasOcultar
        End Get
        Set(ByVal Value As List(Of String))
            myListaColumnasOcultar = Value
        End Set
    End Property

    ''' <summary>
    ''' Read by VisualizarInforme for rpt reports only. See myDataSet for how it changes the output.
    ''' </summary>
    Public Property DataSet() As DataSet
        Get
            Return myDataSet
        End Get
        Set(ByVal Value As DataSet)
            myDataSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero disables the database save button. Any other value is used as the owner type when
    ''' saving generated files to the archive module.
    ''' </summary>
    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            iIdTipoPropietario = Value
        End Set
    End Property

    ''' <summary>
    ''' Consulted only when CargaInformes runs, that is during Load and again after the update form
    ''' closes.
    ''' </summary>
    Public Property IdsInformes() As String
        Get
            Return sIdsInformes
        End Get
        Set(ByVal Value As String)
            sIdsInformes = Value
        End Set
    End Property

#End Region

#Region " Private "

#Region " Sub main "

    ''' <summary>
    ''' Runs in a fixed order. It validates the caller's settings, wires the buttons, reads the
    ''' client id from configuration, applies user-based visibility, loads origins then reports,
    ''' starts the background update check and finally sizes the window. The update thread is
    ''' started only after CargaInformes so that it iterates an already loaded report table.
    ''' </summary>
    Private Sub InformesImpresion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            CargaIconos(Me)

            ' Missing settings only raise warnings here. Execution continues, so later steps can
            ' still fail on them and are caught by the outer handler.
            If String.IsNullOrEmpty(sCampoValorId) Then
                MsgBox("No se ha introducido el nombre de la columna que contiene el ID para ocultar.", _
                       MsgBoxStyle.Exclamation, "Error")
            End If
            If myDataTableOrigenes Is Nothing OrElse myDataTableOrigenes.Rows.Count = 0 Then
                MsgBox("No se ha especificado el DataTable de los registros de origen.", _
                       MsgBoxStyle.Exclamation, "Error")
            End If
            ' A zero origin id makes the report query meaningless, so the form asks to close.
            If iIdOrigenImpresion = 0 Then
                MsgBox("No se ha especificado el IdOrigenImpresion.", _
                       MsgBoxStyle.Exclamation, "Error")
                Me.Close()
            End If

            ' Buttons are wired in code here, while uxbtnGuardarEnBBDD uses a Handles clause. Each
            ' AddHandler runs once per Load, so each click reaches its handler once.
            AddHandler uxbtnSalir.Click, AddressOf Salir
            AddHandler uxbtnImprimir.Click, AddressOf Imprimir
            AddHandler uxbtnGuardarEnDisco.Click, AddressOf Guardar
            AddHandler uxbtnVisualizar.Click, AddressOf Visualizar
            AddHandler uxbtnVisualizarEnBlanco.Click, AddressOf VisualizarEnBlanco
            AddHandler uxbtnActualizar.Click, AddressOf Actualizar
            AddHandler uxbtnSiInformes.Click, AddressOf MarcarSiInformes
            AddHandler uxbtnTodosSiInformes.Click, AddressOf MarcarTodosSiInformes
            AddHandler uxbtnNoInformes.Click, AddressOf MarcarNoInformes
            AddHandler uxbtnTodosNoInformes.Click, AddressOf MarcarTodosNoInformes
            AddHandler uxbtnSiOrigenes.Click, AddressOf MarcarSiOrigenes
            AddHandler uxbtnTodosSiOrigenes.Click, AddressOf MarcarTodosSiOrigenes
            AddHandler uxbtnNoOrigenes.Click, AddressOf MarcarNoOrigenes
            AddHandler uxbtnTodosNoOrigenes.Click, AddressOf MarcarTodosNoOrigenes
            AddHandler uxbtnIndividual.Click, AddressOf MarcarIndividual
            AddHandler uxbtnPaginado.Click, AddressOf MarcarPaginado
            AddHandler uxbtnPredeterminado.Click, AddressOf Predeterminado
            AddHandler uxbtnPredeterminadoNo.Click, AddressOf PredeterminadoNo
            AddHandler uxbtnPDF.Click, AddressOf PDF
            AddHandler uxbtnOutlook.Click, AddressOf EmailOutlook

            ' Reads the application client id from the configuration procedure by name. When no
            ' row comes back, the method returns before the grids are loaded, leaving both grids
            ' empty. CInt on "Valor" throws if the stored text is not numeric, and the outer Catch
            ' logs it.
            Dim dtConf As DataTable = Datos.Select("up_Configuracion_Select", "@Nombre", "IdClienteAplicacionDistribucion")
            If dtConf Is Nothing OrElse dtConf.Rows.Count = 0 Then
                MsgBox("No se han cargado correctamente los datos del formulario.", MsgBoxStyle.Exclamation, "Error")
                Return
            Else
                iIdClienteAplicacion = CInt(dtConf.Rows(0)("Valor"))
            End If

            ' Without an owner type there is nothing to attach generated files to in the archive
            ' module, so the database save action is turned off.
            If IdTipoPropietario = 0 Then
                uxbtnGuardarEnBBDD.Enabled = False
            End If

            ' The comparison ignores case, so "Control" counts as the special user. Only that user
            ' can see the beta, skip-download and keep-format checkboxes. For everyone else they
            ' are hidden, so users cannot change them.
            If GLOBAL_UsuarioNombre.ToLower <> "control" Then
                uxchkInformeBeta.Visible = False
                uxchkOmitirDescarga.Visible = False
                uxchkMantenerFormato.Visible = False
            End If

            ' Cargamos los orígenes de datos
            CargaOrigenes()

            ' Cargamos los informes
            CargaInformes()

            ' Comprobamos si hay actualizaciones de informes en la BB.DD. Si existen se sacarán por pantalla
            Dim myThread As New System.Threading.Thread(AddressOf Me.ComprobarActualizaciones)
            ' The update check calls a remote service. It runs on a separate thread so the form
            ' can show without waiting, and its result is marshalled back through
            ' MostrarBotonActualizaciones.
            myThread.Start()

            ' Shrinks the window on small screens after all other setup has been done.
            ControlarResolucion()

        Catch ex As Exception
            ' Any failure during load is logged against this form. The form itself stays open in
            ' whatever state it reached.
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " Botones "

    Private Sub Salir(ByVal sender As Object, ByVal e As EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Marks only the rows selected in the reports grid. An empty or missing selection shows a
    ''' message and changes nothing.
    ''' </summary>
    Private Sub MarcarSiInformes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim list As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If list Is Nothing OrElse list.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            ' Poner a "Sí" el valor del campo
            ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Imprimir", "Sí")

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Sets "Imprimir" to "Sí" on every report row, selected or not, through the shared Datos
    ''' helper.
    ''' </summary>
    Private Sub MarcarTodosSiInformes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Datos.ActualizaValorRegistro(myDataTableInformes, "Imprimir", "Sí")
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Same as MarcarSiInformes but clears the mark. Rows left with "No" are skipped by
    ''' VisualizarInforme.
    ''' </summary>
    Private Sub MarcarNoInformes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim list As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If list Is Nothing OrElse list.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            ' Poner a "No" el valor del campo.
            ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Imprimir", "No")

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the print mark on all report rows at once.
    ''' </summary>
    Private Sub MarcarTodosNoInformes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Datos.ActualizaValorRegistro(myDataTableInformes, "Imprimir", "No")
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the selected origin records. VisualizarInforme only generates output for origins
    ''' marked "Sí".
    ''' </summary>
    Private Sub MarcarSiOrigenes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim list As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdOrigenes)
            If list Is Nothing OrElse list.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            ' Poner a "Sí" el valor del campo
            ActualizaValorRegistrosSeleccionados(uxgrdOrigenes, "Imprimir", "Sí")

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Marks every origin record, restoring the state CargaOrigenes leaves after loading.
    ''' </summary>
    Private Sub MarcarTodosSiOrigenes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Datos.ActualizaValorRegistro(myDataTableOrigenes, "Imprimir", "Sí")
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Unmarks the selected origin records so that they are excluded from the next run.
    ''' </summary>
    Private Sub MarcarNoOrigenes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim list As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdOrigenes)
            If list Is Nothing OrElse list.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            ' Poner a "No" el valor del campo.
            ActualizaValorRegistrosSeleccionados(uxgrdOrigenes, "Imprimir", "No")

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Unmarks all origins. Any action started afterwards stops with "No hay ningún registro para
    ''' imprimir."
    ''' </summary>
    Private Sub MarcarTodosNoOrigenes(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Datos.ActualizaValorRegistro(myDataTableOrigenes, "Imprimir", "No")
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Switches the selected reports to one output per record. Only a Nothing result is rejected,
    ''' so an empty selection simply loops zero times. Rows whose PermitePaginacion is not 1 keep
    ''' their current TipoImpresion without any message.
    ''' </summary>
    Private Sub MarcarIndividual(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim dataRows As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If dataRows Is Nothing Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            For Each fila As DataRow In dataRows
                If CInt(fila("PermitePaginacion")) = 1 Then
                    fila("TipoImpresion") = "Individual"
                End If
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Switches the selected reports to a single combined output. As with MarcarIndividual, rows
    ''' that do not allow paging are silently left as they are.
    ''' </summary>
    Private Sub MarcarPaginado(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim dataRows As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdInformes)
            If dataRows Is Nothing Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            For Each fila As DataRow In dataRows
                If CInt(fila("PermitePaginacion")) = 1 Then
                    fila("TipoImpresion") = "Paginado"
                End If
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' The seven VisualizarInforme flags are, in order, enBlanco, bImprimir, exportarAPDF,
    ''' bEmailOutlook, bGuardar, guardarEnBaseDatos and bEmailAvisos. Here only the fifth is True,
    ''' so files are written without printing or previewing. An empty report table means nothing
    ''' runs.
    ''' </summary>
    Private Sub Guardar(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If myDataTableInformes.Rows.Count > 0 Then
                VisualizarInforme(False, False, False, False, True, False, False)                                        ' Sólo guardar
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Sets only guardarEnBaseDatos. Each generated file is then handed to AsignarEnModuloArchivos.
    ''' The rpt type refuses this action.
    ''' </summary>
    Private Sub uxbtnGuardarEnBBDD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnGuardarEnBBDD.Click

        Try
            If myDataTableInformes.Rows.Count > 0 Then
                VisualizarInforme(False, False, False, False, False, True, False)                                        ' Guardar en BBDD
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' All flags False selects the preview path for each report type.
    ''' </summary>
    Private Sub Visualizar(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If myDataTableInformes.Rows.Count > 0 Then
                VisualizarInforme(False, False, False, False, False, False, False)                                       ' Ventana preview
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' enBlanco only changes the rpt branch, where the selection "0 = 1" matches no records and the
    ''' layout prints empty. Other report types behave as in Visualizar.
    ''' </summary>
    Private Sub VisualizarEnBlanco(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If myDataTableInformes.Rows.Count > 0 Then
                VisualizarInforme(True, False, False, False, False, False, False)                                       ' Ventana preview en blanco
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Sets bImprimir, so VisualizarInforme first asks for the printer, copies and collation, and
    ''' stops if the dialog is cancelled.
    ''' </summary>
    Private Sub Imprimir(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If myDataTableInformes.Rows.Count > 0 Then
                VisualizarInforme(False, True, False, False, False, False, False)                                       ' Imprimir
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' The PDF printer must exist before any work starts, because every PDF path prints through the
    ''' printer name BuscarNombreImpresora returns. An empty result means it is not installed.
    ''' </summary>
    Private Sub PDF(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' Comprobamos si tiene instalada la impresora de PDF
            Dim sImpresora As String = BuscarNombreImpresora("ADOBE PDF")
            If String.IsNullOrEmpty(sImpresora) Then
                MsgBox("No tiene la impresora de Adobe PDF instalada.", MsgBoxStyle.Exclamation, "PDF")
                Return
            End If

            If myDataTableInformes.Rows.Count > 0 Then
                VisualizarInforme(False, False, True, False, False, False, False)                                     ' Exportar a PDF
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the update form modally with the same client, origin and company. When it closes, the
    ''' WithEvents FormClosed handler reloads the report list.
    ''' </summary>
    Private Sub Actualizar(ByVal sender As Object, ByVal e As EventArgs)

        Try
            myInformesActualizacionForm = New InformesActualizacionForm
            myInformesActualizacionForm.IdClienteAplicacion = iIdClienteAplicacion
            myInformesActualizacionForm.IdOrigenImpresion = iIdOrigenImpresion
            myInformesActualizacionForm.IdSociedad = iIdSociedad
            myInformesActualizacionForm.ShowDialog()

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Writes Predeterminado = 1 to the database for each selected report, one procedure call per
    ''' row. It then mirrors the change in the grid's text and numeric columns. The descending sort
    ''' on the text column puts "Sí" above "No", because "S" sorts after "N", so default reports
    ''' move to the top.
    ''' </summary>
    Private Sub Predeterminado(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim dt As DataTable = CogeDataTableRegistrosSeleccionados(uxgrdInformes)
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            Dim gp As GestorParametros
            For Each dr As DataRow In dt.Rows
                gp = New GestorParametros()
                gp.Add("@Predeterminado", 1)
                gp.Add("@IdInforme", dr("IdInforme"))
                Datos.Execute("up_in_Informes_Update_Predeterminado", gp)
            Next

            ActualizaValorRegistrosSeleccionados(uxgrdInformes, "PredeterminadoTexto", "Sí")
            ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Predeterminado", "1")

            uxgrdInformes.Sort(uxColumnPredeterminadoTexto, System.ComponentModel.ListSortDirection.Descending)

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of Predeterminado that stores 0 and "No". The same descending sort then moves these
    ''' rows below the defaults.
    ''' </summary>
    Private Sub PredeterminadoNo(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim dt As DataTable = CogeDataTableRegistrosSeleccionados(uxgrdInformes)
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Return
            End If

            Dim gp As GestorParametros
            For Each dr As DataRow In dt.Rows
                gp = New GestorParametros()
                gp.Add("@Predeterminado", 0)
                gp.Add("@IdInforme", dr("IdInforme"))
                Datos.Execute("up_in_Informes_Update_Predeterminado", gp)
            Next

            ActualizaValorRegistrosSeleccionados(uxgrdInformes, "PredeterminadoTexto", "No")
            ActualizaValorRegistrosSeleccionados(uxgrdInformes, "Predeterminado", "0")

            uxgrdInformes.Sort(uxColumnPredeterminadoTexto, System.ComponentModel.ListSortDirection.Descending)

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Needs at least one report marked and exactly one origin marked. It passes both bEmailOutlook
    ''' and bEmailAvisos as True. In VisualizarInforme the bEmailOutlook test comes first in each
    ''' ElseIf chain, so files are attached to the mail.
    ''' </summary>
    Private Sub EmailAvisos(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim dataRowsInformes As List(Of DataRow) = Datos.CompruebaValorRegistros(myDataTableInformes, "Imprimir", "Sí")
            If dataRowsInformes Is Nothing OrElse dataRowsInformes.Count = 0 Then
                Return
            End If

            Dim dataRowsOrigenes As List(Of DataRow) = Datos.CompruebaValorRegistros(myDataTableOrigenes, "Imprimir", "Sí")
            ' Rejects both zero and two or more marked origins, so the call goes ahead only when
            ' exactly one record is marked.
            If dataRowsOrigenes Is Nothing OrElse dataRowsOrigenes.Count = 0 OrElse dataRowsOrigenes.Count >= 2 Then
                MsgBox("Seleccione un único origen de impresión para enviar por email.", MsgBoxStyle.Information, "Email")
                Return
            End If

            VisualizarInforme(False, False, False, True, False, False, True)

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Returns without a message when no report is marked, and shows a message unless exactly one
    ''' origin is marked. Files are gathered as attachments, and the mail is shown once after all
    ''' reports are processed.
    ''' </summary>
    Private Sub EmailOutlook(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim dataRowsInformes As List(Of DataRow) = Datos.CompruebaValorRegistros(myDataTableInformes, "Imprimir", "Sí")
            If dataRowsInformes Is Nothing OrElse dataRowsInformes.Count = 0 Then
                Return
            End If

            Dim dataRowsOrigenes As List(Of DataRow) = Datos.CompruebaValorRegistros(myDataTableOrigenes, "Imprimir", "Sí")
            If dataRowsOrigenes Is Nothing OrElse dataRowsOrigenes.Count = 0 OrElse dataRowsOrigenes.Count >= 2 Then
                MsgBox("Seleccione un único origen de impresión para enviar por email.", MsgBoxStyle.Information, "Email")
                Return
            End If

            VisualizarInforme(False, False, False, True, False, False, False)

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Fits the window to short screens. A primary screen 720 pixels high gives a height of 575,
    ''' and one 768 pixels high gives 623. In both cases the width is capped at 990. Screens 769
    ''' pixels or taller leave the size unchanged.
    ''' </summary>
    Public Sub ControlarResolucion()

        If Screen.PrimaryScreen.Bounds.Height < 721 Then
            Me.Height = 575
            If Me.Width > 990 Then
                Me.Width = 990
            End If
        ElseIf Screen.PrimaryScreen.Bounds.Height < 769 Then
            Me.Height = 623
            If Me.Width > 990 Then
                Me.Width = 990
            End If
        End If

    End Sub

#End Region

#Region " Grid "

    ''' <summary>
    ''' A double-click acts according to the clicked column. The print-type cell toggles between
    ''' "Individual" and "Paginado", but only when paging is allowed. The default cell calls
    ''' Predeterminado or PredeterminadoNo, which act on all selected rows, not just the clicked
    ''' one. The print cell toggles "Sí"/"No". Any value other than "Individual" or "Sí" is treated
    ''' as the opposite state.
    ''' </summary>
    Private Sub uxgrdInformes_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdInformes.CellDoubleClick

        Try
            If uxgrdInformes.Rows.Count > 0 Then
                Dim dr As DataRow
                dr = CogeRegistroActual(uxgrdInformes)
                If e.ColumnIndex = uxColumnTipoImpresion.Index Then
                    ' Tipo impresión
                    If CInt(dr("PermitePaginacion")) = 1 Then
                        If CStr(dr("TipoImpresion")) = "Individual" Then
                            dr("TipoImpresion") = "Paginado"
                        Else
                            dr("TipoImpresion") = "Individual"
                        End If
                    End If
                ElseIf e.ColumnIndex = uxColumnPredeterminadoTexto.Index Then
                    ' Predeterminado
                    If CInt(dr("Predeterminado")) = 0 Then
                        Predeterminado(sender, e)
                    Else
                        PredeterminadoNo(sender, e)
                    End If
                ElseIf e.ColumnIndex = uxColumnImprimir.Index Then
                    ' Imprimir
                    If CStr(dr("Imprimir")) = "Sí" Then
                        dr("Imprimir") = "No"
                    Else
                        dr("Imprimir") = "Sí"
                    End If
                End If
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' A double-click anywhere on an origin row toggles its print mark. Anything other than "Sí"
    ''' becomes "Sí".
    ''' </summary>
    Private Sub uxgrdOrigenes_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdOrigenes.CellDoubleClick

        Try
            If uxgrdOrigenes.Rows.Count > 0 Then
                Dim dr As DataRow
                dr = CogeRegistroActual(uxgrdOrigenes)
                If CStr(dr("Imprimir")) = "Sí" Then
                    dr("Imprimir") = "No"
                Else
                    dr("Imprimir") = "Sí"
                End If
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region " Informes "

    ''' <summary>
    ''' Central worker behind every action button. It collects the marked origins, optionally asks
    ''' for printer settings, then for each marked report downloads its stored binary to a temporary
    ''' folder and branches. Reports with FuncionExterna = 1 go to a loaded assembly; otherwise the
    ''' file extension selects doc/docx, xml or rpt handling. The flags pick one outcome per file in
    ''' a fixed priority: print, PDF, mail attachment, notices, database save, then preview or save.
    ''' Mail attachments accumulate across all reports and are shown at the end.
    ''' </summary>
    Private Sub VisualizarInforme(ByVal enBlanco As Boolean, ByVal bImprimir As Boolean, ByVal exportarAPDF As Boolean, _
                                  ByVal bEmailOutlook As Boolean, ByVal bGuardar As Boolean, ByVal guardarEnBaseDatos As Boolean, _
                                  ByVal bEmailAvisos As Boolean)

        ' Passed as eliminarArchivo to Visualizador for xml output. It becomes False once the user
        ' picks a save location, so the viewer keeps the saved file.
        Dim fmostrar As Boolean = True
        Dim optionMostrarWord As Boolean
        Dim dialogoImpresora As PrintDialog
        ' Defaults of one copy, collated, used whenever the print dialog is not shown.
        Dim nCopiasImprimir As Integer = 1
        Dim fintercalar As Boolean = True
        Dim dataTableConsultas As DataTable
        Dim dt As DataTable
        Dim dataTableAux As DataTable
        Dim fileInfoInforme As FileInfo
        Dim gestorDoc As GestorDocumentos
        Dim ensamblado As System.Reflection.Assembly
        Dim objecto As Object
        Dim dataRowsOrigenes As List(Of DataRow)
        Dim dialogoGuardarFichero As OpenFileDialog
        Dim diccionarioParam As Dictionary(Of String, String)
        Dim tipo As Type
        Dim valores() As Object
        Dim sParametros As String
        Dim myProcess As Process
        Dim myProcess2 As Process
        ' Despite its name, this holds the printer name chosen in the print dialog, and it is
        ' passed on as the target printer.
        Dim sFiltroPrincipal As String = String.Empty
        ' One mail builder for the whole run. Attachments from every report and record are added
        ' to it, and it is displayed once after the loop when bEmailOutlook is set.
        Dim gestorCorreo As New GestorOutlook
        Dim keyCampoValor As String
        Dim sId As String
        Dim sCadena As String
        Dim rutaPDF As String

        Try
            ' The marked origins are computed once. Every report in this run uses the same
            ' records, and with no marked origin nothing happens.
            dataRowsOrigenes = Datos.CompruebaValorRegistros(myDataTableOrigenes, "Imprimir", "Sí")
            If dataRowsOrigenes Is Nothing OrElse dataRowsOrigenes.Count = 0 Then
                MsgBox("No hay ningún registro para imprimir.", MsgBoxStyle.Information, "Información")
                Return
            End If

            ' The print dialog comes before the wait cursor is set, so cancelling returns without
            ' touching the cursor or layout.
            If bImprimir Then
                dialogoImpresora = New PrintDialog
                dialogoImpresora.UseEXDialog = True
                dialogoImpresora.PrinterSettings.Collate = True
                dialogoImpresora.AllowPrintToFile = False

                If dialogoImpresora.ShowDialog = DialogResult.OK Then
                    nCopiasImprimir = dialogoImpresora.PrinterSettings.Copies
                    fintercalar = dialogoImpresora.PrinterSettings.Collate
                    sFiltroPrincipal = dialogoImpresora.PrinterSettings.PrinterName
                Else
                    Return
                End If
            End If

            Me.Cursor = Cursors.WaitCursor
            Me.SuspendLayout()

            ' Each report row gets a fresh parameter dictionary. Rows not marked "Sí" are skipped
            ' entirely.
            For Each dataRowInforme As DataRow In myDataTableInformes.Rows
                diccionarioParam = New Dictionary(Of String, String)

                If CStr(dataRowInforme("Imprimir")) = "Sí" Then
                    optionMostrarWord = False

                    ' The grid's table was loaded without binaries, so the report row is fetched
                    ' again here to obtain the Informe and InformeBeta byte columns.
                    dt = Datos.Select("up_in_Informes_Select", "@IdInforme", dataRowInforme("IdInforme"))
                    If dt.Rows.Count > 0 Then
                        Dim dataRowAux As DataRow = dt.Rows(0)

                        ' Obtenemos el nombre completo del informe (nombre + extensión)
                        sCadena = CStr(dataRowInforme("Nombre"))

                        ' Si el directorio temporal de informes no existe lo creamos
                        If Not My.Computer.FileSystem.FileExists(Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes") Then
                            My.Computer.FileSystem.CreateDirectory(Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes")
                        End If

                        ' Ruta + nombre informe temporal
                        sParametros = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\Informes" & "\" & sCadena

                        ' The beta checkbox, visible only to the control user, selects which
                        ' stored binary is used. A report with no stored binary in that column is
                        ' skipped with a message.
                        If Not uxchkInformeBeta.Checked Then                                                            ' Informe normal (no beta)

                            If dataRowAux("Informe") Is DBNull.Value Then
                                MsgBox("No existe el informe " & sCadena & ".", MsgBoxStyle.Information, "Visualizar")
                                Continue For
                            End If

                            ' With skip-download checked, no bytes are written, and whatever file
                            ' already sits at sParametros is used.
                            If Not uxchkOmitirDescarga.Checked Then                                                     ' Descargar informe

                                ' A compressed report is written as an executable next to the
                                ' template and run to completion, then deleted. For
                                ' "Factura.docx", InStrRev finds the dot at position 8,
                                ' Substring(0, 8) gives "Factura.", and the executable becomes
                                ' "Factura.exe". Later steps read sParametros, so the report used
                                ' is whatever that program leaves there.
                                If CInt(dataRowInforme("Comprimido")) = 1 Then                                          ' Informe comprimido
                                    ' Cogemos la ruta donde se va a descargar el informe
                                    rutaPDF = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & _
                                              "\Informes\" & sCadena.Substring(0, InStrRev(sCadena, ".")) & "exe"

                                    ' Creamos "exe" en el directorio que se ha especificado previamente
                                    ConvertirBinarioEnArchivo(rutaPDF, CType(dataRowAux("Informe"), Byte()))

                                    ' Creamos el "Process" con el informe y llamamos al método "Start" 
                                    myProcess = New Process
                                    myProcess.StartInfo.FileName = rutaPDF
                                    myProcess.Start()

                                    ' Nos quedamos a la espera de que el proceso termine
                                    myProcess.WaitForExit()
                                    If Not myProcess.HasExited Then
                                        myProcess.Kill()
                                    End If
                                    myProcess.Dispose()

                                    My.Computer.FileSystem.DeleteFile(rutaPDF)
                                Else
                                    ' Creamos el informe en el directorio que se ha especificado previamente
                                    ConvertirBinarioEnArchivo(sParametros, CType(dataRowAux("Informe"), Byte()))
                                End If
                            End If
                        Else                                                                                            ' Informe beta

                            ' Beta counterpart of the block above. It uses the InformeBeta bytes
                            ' but otherwise follows the same download and extraction steps.
                            If dataRowAux("InformeBeta") Is DBNull.Value Then
                                MsgBox("No existe el informe beta " & sCadena & ".", MsgBoxStyle.Information, "Visualizar")
                                Continue For
                            End If

                            If Not uxchkOmitirDescarga.Checked Then
                                If CInt(dataRowInforme("Comprimido")) = 1 Then                                          ' Informe comprimido
                                    ' Cogemos la ruta donde se va a descargar el informe
                                    rutaPDF = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & _
                                              "\Informes\" & sCadena.Substring(0, InStrRev(sCadena, ".")) & "exe"

                                    ' Creamos "exe" en el directorio que se ha especificado previamente
                                    ConvertirBinarioEnArchivo(rutaPDF, CType(dataRowAux("InformeBeta"), Byte()))

                                    ' Creamos el "Process" con el informe y llamamos al método "Start" 
                                    myProcess2 = New Process
                                    myProcess2.StartInfo.FileName = rutaPDF
                                    myProcess2.Start()

                                    ' Nos quedamos a la espera de que el proceso termine
                                    myProcess2.WaitForExit()
                                    If Not myProcess2.HasExited Then
                                        myProcess2.Kill()
                                    End If
                                    myProcess2.Dispose()

                                    My.Computer.FileSystem.DeleteFile(rutaPDF)
                                Else
                                    ' Creamos el informe
                                    ConvertirBinarioEnArchivo(sParametros, CType(dataRowAux("InformeBeta"), Byte()))
                                End If
                            End If
                        End If
                        ' The fetched row is no longer needed once its binary has been written.
                        dataRowAux = Nothing

                        ' Supplies the directory, file name and extension from which every
                        ' per-record output path below is built.
                        fileInfoInforme = New FileInfo(sParametros)

                        ' Informe con función externa (ensamblado)
                        If CInt(dataRowInforme("FuncionExterna")) = 1 Then
                            If String.IsNullOrEmpty(sCampoIdentificador) Then
                                MsgBox("No se ha especificado el campo identificador del informe.", MsgBoxStyle.Information, _
                                       "Información")
                            Else
                                If My.Computer.FileSystem.FileExists(GLOBAL_Ruta & "\" & _
                                                                     CStr(dataRowInforme("Ensamblado"))) Then           ' Ensamblado
                                    ' Carga el ensamblado
                                    ensamblado = System.Reflection.Assembly.LoadFrom(GLOBAL_Ruta & "\" & _
                                                                                     CStr(dataRowInforme("Ensamblado")))
                                    ' Obtiene todos los tipos del ensamblado
                                    For Each tipoIterar As Type In ensamblado.GetTypes()
                                        ' Consulta si el tipo cargado es una clase y si el nombre de la clase 
                                        ' es igual al solicitado en el método
                                        If tipoIterar.IsClass AndAlso _
                                            tipoIterar.FullName.EndsWith("." + CStr(dataRowInforme("Clase"))) Then
                                            objecto = Activator.CreateInstance(tipoIterar)
                                            tipo = tipoIterar
                                            For Each dataRowOrigen As DataRow In dataRowsOrigenes                       ' Por cada registro
                                                ' Builds the per-record file-name suffix. With
                                                ' identifier value "Norte" and id 42 under
                                                ' concatenation, the suffix is " - Norte (42)" and
                                                ' the copy becomes "Factura - Norte (42).docx"
                                                ' beside the template.
                                                Dim sCaracteresAdicionales As String = String.Empty
                                                Dim sExtension As String = String.Empty
                                                If Not String.IsNullOrEmpty(sCampoIdentificador) Then
                                                    sCaracteresAdicionales = " - " & CStr(dataRowOrigen(sCampoIdentificador))
                                                End If
                                                If bConcatenarCampoValorId AndAlso Not _
                                                String.IsNullOrEmpty(sCampoValorId) Then
                                                    sCaracteresAdicionales = sCaracteresAdicionales & " (" & _
                                                                             CStr(dataRowOrigen(sCampoValorId)) & ")"
                                                End If
                                                sExtension = fileInfoInforme.DirectoryName & "\" & _
                                                    fileInfoInforme.Name.Replace(fileInfoInforme.Extension, String.Empty) & _
                                                    sCaracteresAdicionales & fileInfoInforme.Extension

                                                ' If the target copy cannot be opened because
                                                ' another program holds it, this record is skipped
                                                ' with a message and the next record is processed.
                                                If ArchivoEnUso(sExtension) Then
                                                    MsgBox("Puede que el archivo " & _
                                                           fileInfoInforme.Name.Replace(fileInfoInforme.Extension, _
                                                                                 String.Empty) & sCaracteresAdicionales & _
                                                           fileInfoInforme.Extension & " esté en uso.", _
                                                           MsgBoxStyle.Information, "Información")
                                                    Continue For
                                                End If

                                                ' Overwrites any earlier copy with the same name, so
                                                ' each run starts from the clean template.
                                                My.Computer.FileSystem.CopyFile(sParametros, sExtension, True)
                                                gestorDoc = New GestorDocumentos
                                                gestorDoc.Ruta = sExtension

                                                ' Si el archivo generado es XML no es compatible con DXP y DXI por lo tanto lo guardamos automáticamente
                                                If fileInfoInforme.Extension.ToLower.Replace(".", String.Empty) = "xml" Then
                                                    If bGuardar Then
                                                        gestorDoc.Guardar = True
                                                        gestorDoc.Mostrar = False
                                                    ElseIf bImprimir OrElse exportarAPDF OrElse bEmailOutlook OrElse _
                                                     bEmailAvisos OrElse guardarEnBaseDatos Then
                                                        gestorDoc.Guardar = False
                                                        gestorDoc.Mostrar = False
                                                    End If
                                                Else
                                                    If bImprimir OrElse exportarAPDF OrElse bEmailOutlook OrElse _
                                                     bEmailAvisos Then
                                                        gestorDoc.Guardar = True
                                                    End If
                                                End If

                                                ' Builds the argument array for the external method.
                                                ' Element 0 is always the GestorDocumentos, followed
                                                ' by one origin-column value per parameter row in
                                                ' the order up_in_Parametros_Select returns them.
                                                ' Two parameter rows give an array of length 3.
                                                Dim nLongitud As Integer = 0
                                                ReDim Preserve valores(nLongitud)
                                                valores.SetValue(gestorDoc, nLongitud)

                                                dt = Datos.Select("up_in_Parametros_Select", "@IdInforme", dataRowInforme("IdInforme"))
                                                For Each dr As DataRow In dt.Rows
                                                    nLongitud = nLongitud + 1
                                                    ReDim Preserve valores(nLongitud)
                                                    valores.SetValue(dataRowOrigen(CStr(dr("CampoValor"))), nLongitud)
                                                Next

                                                ' Ejecuta el método del .dxi cargado previamente
                                                tipo.InvokeMember(CStr(dataRowInforme("Funcion")), Reflection.BindingFlags.Static Or _
                                                                  Reflection.BindingFlags.Public Or _
                                                                  Reflection.BindingFlags.InvokeMethod, _
                                                                  Nothing, ensamblado, valores)

                                                ' The path is read back from the document manager
                                                ' after the call, so later steps use whatever file
                                                ' the external method left in Ruta.
                                                sExtension = gestorDoc.Ruta
                                                valores = Nothing
                                                ' Only the first true flag in this chain is acted
                                                ' on. With bEmailAvisos nothing is done to the file,
                                                ' and when no flag is set the generated document is
                                                ' left for GestorDocumentos.
                                                If bImprimir Then
                                                    ImprimirWord(sExtension, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                                ElseIf exportarAPDF Then
                                                    ImprimirWord(sExtension, BuscarNombreImpresora("ADOBE PDF"), _
                                                                 nCopiasImprimir, fintercalar)
                                                ElseIf bEmailOutlook Then
                                                    gestorCorreo.ArchivosAdjuntos.Add(sExtension, _
                                                                                          fileInfoInforme.Name.Replace( _
                                                                                          fileInfoInforme.Extension, String.Empty) & _
                                                                                          sCaracteresAdicionales & _
                                                                                          fileInfoInforme.Extension)
                                                ElseIf bEmailAvisos Then
                                                ElseIf guardarEnBaseDatos Then
                                                    ' Each record's file is stored against that record's
                                                    ' id. CInt requires the id column to hold a numeric
                                                    ' value.
                                                    AsignarEnModuloArchivos(CInt(dataRowOrigen(sCampoValorId)), _
                                                        String.Empty, sExtension)
                                                End If
                                            Next
                                            ' Ends the type scan once the matching class has
                                            ' processed all records, so other types in the
                                            ' assembly are ignored.
                                            Exit For
                                        End If
                                    Next
                                End If

                                ' The temporary template is deleted only when nothing holds it
                                ' open. Otherwise it stays in the temporary folder.
                                If Not ArchivoEnUso(sParametros) Then
                                    My.Computer.FileSystem.DeleteFile(sParametros)
                                End If
                            End If

                        Else
                            ' Informe DOC o DOCX
                            If fileInfoInforme.Extension.ToLower.Replace(".", String.Empty) = "doc" OrElse _
                                fileInfoInforme.Extension.ToLower.Replace(".", String.Empty) = "docx" Then
                                If String.IsNullOrEmpty(sCampoIdentificador) Then
                                    MsgBox("No se ha especificado el campo identificador del informe.", MsgBoxStyle.Information, _
                                           "Información")
                                    Continue For
                                End If

                                ' One GestorWord and one query list serve every record of this
                                ' report. ModificarWord adds to this GestorWord for each query
                                ' before GuardarWord writes the file.
                                myGestorWord = New GestorWord
                                dataTableConsultas = Datos.Select("up_in_Consultas_Select", "@IdInforme", dataRowInforme("IdInforme"))

                                For Each dataRowOrigen As DataRow In dataRowsOrigenes                                   ' Por cada registro
                                    Dim sCaracteresAdicionales As String = String.Empty
                                    Dim sExtension As String = String.Empty

                                    If Not String.IsNullOrEmpty(sCampoIdentificador) Then
                                        sCaracteresAdicionales = " - " & CStr(dataRowOrigen(sCampoIdentificador))
                                    End If
                                    If bConcatenarCampoValorId AndAlso Not String.IsNullOrEmpty(sCampoValorId) Then
                                        sCaracteresAdicionales = sCaracteresAdicionales & " (" & _
                                                                 CStr(dataRowOrigen(sCampoValorId)) & ")"
                                    End If

                                    sExtension = fileInfoInforme.DirectoryName & "\" & _
                                        fileInfoInforme.Name.Replace(fileInfoInforme.Extension, String.Empty) & sCaracteresAdicionales & _
                                        fileInfoInforme.Extension

                                    If ArchivoEnUso(sExtension) Then
                                        MsgBox("Puede que el archivo " & fileInfoInforme.Name.Replace(fileInfoInforme.Extension, String.Empty) & _
                                               sCaracteresAdicionales & fileInfoInforme.Extension & " esté en uso.", _
                                               MsgBoxStyle.Information, "Información")
                                        Continue For
                                    End If

                                    My.Computer.FileSystem.CopyFile(sParametros, sExtension, True)

                                    ' For each query, its linked type-of-data rows become a
                                    ' filter. Procedure parameters join with ", " as "@IdCliente =
                                    ' 42, @IdSerie = 3". Query filters join with " AND " as
                                    ' "Clientes.IdCliente IN (42)". A query with no linked rows
                                    ' runs unfiltered.
                                    For Each dr As DataRow In dataTableConsultas.Rows                                   ' Por cada consulta
                                        ' Cogemos los parámetros (tablas asociadas) de la consulta
                                        dataTableAux = Datos.Select("up_in_TiposDato_Select_Consulta", "@IdConsulta", dr("IdConsulta"))
                                        If Not dataTableAux Is Nothing AndAlso dataTableAux.Rows.Count > 0 Then
                                            ' La consulta tiene tablas asociadas
                                            optionMostrarWord = True
                                            keyCampoValor = String.Empty

                                            For Each dataRowTabla As DataRow In dataTableAux.Rows
                                                If CInt(dataRowTabla("EsProcedimiento")) = 1 Then
                                                    ' Es un parámetro de un procedimiento almacenado
                                                    If Not String.IsNullOrEmpty(keyCampoValor) Then
                                                        keyCampoValor = keyCampoValor & ", "
                                                    End If
                                                    keyCampoValor = keyCampoValor & CStr(dataRowTabla("NombreParametro")) & _
                                                                    " = " & CStr(dataRowOrigen(CStr(dataRowTabla("CampoValor"))))
                                                Else
                                                    ' Es un parámetro de una consulta
                                                    ' Concatenamos el string con el WHERE
                                                    If Not String.IsNullOrEmpty(keyCampoValor) Then
                                                        keyCampoValor = keyCampoValor & " AND "
                                                    End If

                                                    keyCampoValor = keyCampoValor & CStr(dataRowTabla("NombreTabla")) & "." & _
                                                                    CStr(dataRowTabla("CampoValor")) & _
                                                                    " IN (" & CStr(dataRowOrigen(CStr(dataRowTabla("CampoValor")))) & ")"
                                                End If
                                            Next

                                            ModificarWord(CInt(dr("IdConsulta")), keyCampoValor, sExtension)

                                        Else
                                            ModificarWord(CInt(dr("IdConsulta")), String.Empty, sExtension)
                                        End If
                                    Next

                                    ' Points the shared GestorWord at this record's copy and
                                    ' saves, applying the replacements, tables and images gathered
                                    ' for every query.
                                    myGestorWord.RutaWord = sExtension
                                    myGestorWord.GuardarWord()

                                    If bImprimir Then
                                        ImprimirWord(sExtension, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                    ElseIf exportarAPDF Then
                                        ImprimirWord(sExtension, BuscarNombreImpresora("ADOBE PDF"), nCopiasImprimir, fintercalar)
                                    ElseIf bEmailOutlook Then
                                        gestorCorreo.ArchivosAdjuntos.Add(sExtension, fileInfoInforme.Name.Replace(fileInfoInforme.Extension, String.Empty) & _
                                                                           sCaracteresAdicionales & fileInfoInforme.Extension)
                                    ElseIf bEmailAvisos Then
                                    ElseIf guardarEnBaseDatos Then
                                        AsignarEnModuloArchivos(CInt(dataRowOrigen(sCampoValorId)), String.Empty, sExtension)
                                    Else
                                        ' Opens the filled copy in a viewer, then brings to the
                                        ' front the window titled with the file name. Any failure
                                        ' to find that window is ignored on purpose.
                                        Visualizador(sExtension, String.Empty)

                                        ' Ponemos el focus en la ventana
                                        Try
                                            ' Si no se ha llamado al método ActivateApp antes, al ocultarse el formulario, hay un icono en la barra de tareas
                                            ' que si no se llama a ActivateApp no está visible.
                                            AppActivate(fileInfoInforme.Name.Replace(fileInfoInforme.Extension, String.Empty) & sCaracteresAdicionales & _
                                                        fileInfoInforme.Extension)
                                        Catch
                                        End Try

                                        ' Without record-dependent queries every copy would hold
                                        ' the same data, so only the first record is previewed.
                                        If Not optionMostrarWord Then                                                   ' Sin tablas asociadas
                                            Exit For
                                        End If
                                    End If
                                Next
                                ' Informe XML
                            ElseIf fileInfoInforme.Extension.ToLower.Replace(".", String.Empty) = "xml" Then
                                If String.IsNullOrEmpty(sCampoIdentificador) Then
                                    MsgBox("No se ha especificado el campo identificador del informe.", MsgBoxStyle.Information, _
                                           "Información")
                                    Continue For
                                End If

                                dataTableConsultas = Datos.Select("up_in_Consultas_Select", "@IdInforme", dataRowInforme("IdInforme"))

                                ' Paged output has no record suffix, so the file is named from the
                                ' report's Descripcion. Despite its name, rutaPDF holds that xml
                                ' output path.
                                If CStr(dataRowInforme("TipoImpresion")) = "Paginado" Then
                                    sCadena = String.Empty

                                    rutaPDF = fileInfoInforme.DirectoryName & "\" & CStr(dataRowInforme("Descripcion")) & sCadena & fileInfoInforme.Extension

                                    ' When saving, an open-file dialog with CheckFileExists off
                                    ' lets the user name a new file. Cancelling keeps the path in
                                    ' the temporary folder.
                                    If bGuardar Then
                                        dialogoGuardarFichero = New OpenFileDialog
                                        dialogoGuardarFichero.CheckPathExists = True
                                        dialogoGuardarFichero.CheckFileExists = False
                                        dialogoGuardarFichero.FileName = CStr(dataRowInforme("Descripcion")) & sCadena & fileInfoInforme.Extension

                                        If dialogoGuardarFichero.ShowDialog = DialogResult.OK Then
                                            rutaPDF = dialogoGuardarFichero.FileName

                                            ' Si guardamos el informe el archivo no se elimina al cerrar el visualizador
                                            fmostrar = False
                                        End If
                                    End If

                                    If ArchivoEnUso(rutaPDF) Then
                                        MsgBox("Puede que el archivo " & CStr(dataRowInforme("Descripcion")) & sCadena & _
                                               fileInfoInforme.Extension & " esté en uso.", MsgBoxStyle.Information, "Información")
                                        Continue For
                                    End If

                                    My.Computer.FileSystem.CopyFile(sParametros, rutaPDF, True)
                                    For Each dr As DataRow In dataTableConsultas.Rows
                                        ' Cogemos los parámetros (tablas asociadas) de la consulta
                                        dataTableAux = Datos.Select("up_in_TiposDato_Select_Consulta", "@IdConsulta", dr("IdConsulta"))
                                        If Not dataTableAux Is Nothing AndAlso dataTableAux.Rows.Count > 0 Then
                                            ' La consulta tiene tablas asociadas
                                            optionMostrarWord = True
                                            keyCampoValor = String.Empty

                                            ' All marked records are combined into one value list.
                                            ' Ids 5, 7 and 9 build ",5,7,9", and Mid(…, 2) trims
                                            ' it to "5,7,9". That list becomes either "@Param =
                                            ' '5,7,9'" for a procedure or "Tabla.Campo IN (5,7,9)"
                                            ' for a query.
                                            For Each dataRowTabla As DataRow In dataTableAux.Rows
                                                sId = String.Empty
                                                For Each dataRowOrigen As DataRow In dataRowsOrigenes
                                                    sId = sId & "," & CStr(dataRowOrigen(CStr(dataRowTabla("CampoValor"))))
                                                Next
                                                sId = Mid(sId, 2)

                                                If CInt(dataRowTabla("EsProcedimiento")) = 1 Then
                                                    ' Es un parámetro de un procedimiento almacenado
                                                    If Not String.IsNullOrEmpty(keyCampoValor) Then
                                                        keyCampoValor = keyCampoValor & ", "
                                                    End If

                                                    keyCampoValor = keyCampoValor & CStr(dataRowTabla("NombreParametro")) & _
                                                        " = '" & sId & "'"
                                                Else
                                                    ' Es un parámetro de una consulta
                                                    If Not String.IsNullOrEmpty(keyCampoValor) Then
                                                        keyCampoValor = keyCampoValor & " AND "
                                                    End If

                                                    keyCampoValor = keyCampoValor & CStr(dataRowTabla("NombreTabla")) & "." & _
                                                                    CStr(dataRowTabla("CampoValor")) & " IN (" & sId & ")"
                                                End If
                                            Next

                                            ' ModificarXml appends this query's XML to the copy,
                                            ' so the final file is the template followed by each
                                            ' query's output in order.
                                            ModificarXml(CInt(dr("IdConsulta")), keyCampoValor, rutaPDF)
                                        Else
                                            ModificarXml(CInt(dr("IdConsulta")), String.Empty, rutaPDF)
                                        End If
                                    Next

                                    ' Each action branch uses Continue For, so the
                                    ' temporary-template deletion at the end of this report is not
                                    ' reached on these paths.
                                    If bImprimir Then
                                        ImprimirTextoPlano(rutaPDF, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                        Continue For
                                    ElseIf exportarAPDF Then
                                        ImprimirTextoPlano(rutaPDF, BuscarNombreImpresora("ADOBE PDF"), nCopiasImprimir, fintercalar)
                                        Continue For
                                    ElseIf bEmailOutlook Then
                                        gestorCorreo.ArchivosAdjuntos.Add(rutaPDF, fileInfoInforme.Name.Replace(fileInfoInforme.Extension, _
                                                                                                          String.Empty) & sCadena & fileInfoInforme.Extension)
                                        Continue For
                                    ElseIf bEmailAvisos Then
                                        Continue For
                                    ElseIf guardarEnBaseDatos Then
                                        ' A paged file belongs to several records at once, so it
                                        ' is stored with owner id 0 and the comma-joined ids of
                                        ' all marked records from CogeCadenaValores.
                                        AsignarEnModuloArchivos(0, Datos.CogeCadenaValores(dataRowsOrigenes, sCampoValorId, ","c), rutaPDF)
                                        Continue For
                                    End If

                                    ' When saving, the file is only written, not shown. After a
                                    ' chosen save path, fmostrar tells the viewer to keep the file
                                    ' when it closes.
                                    If Not bGuardar Then ' Visualizar
                                        Visualizador(rutaPDF, String.Empty, Nothing, Nothing, fmostrar)
                                    End If
                                    If Not optionMostrarWord Then                                                       ' Sin tablas asociadas
                                        Exit For
                                    End If

                                ElseIf CStr(dataRowInforme("TipoImpresion")) = "Individual" Then                       ' Por cada registro
                                    ' One xml file per record. Its name carries the record suffix,
                                    ' and each query filter holds only that record's value,
                                    ' following the same rules as the doc/docx branch.
                                    For Each dataRowOrigen As DataRow In dataRowsOrigenes
                                        sCadena = String.Empty
                                        If Not String.IsNullOrEmpty(sCampoIdentificador) Then
                                            sCadena = " - " & CStr(dataRowOrigen(sCampoIdentificador))
                                        End If
                                        If bConcatenarCampoValorId AndAlso Not String.IsNullOrEmpty(sCampoValorId) Then
                                            sCadena = sCadena & " (" & CStr(dataRowOrigen(sCampoValorId)) & ")"
                                        End If

                                        rutaPDF = fileInfoInforme.DirectoryName & "\" & CStr(dataRowInforme("Descripcion")) & sCadena & fileInfoInforme.Extension

                                        ' Each record gets its own save dialog, pre-filled with
                                        ' its suffixed name.
                                        If bGuardar Then
                                            dialogoGuardarFichero = New OpenFileDialog
                                            dialogoGuardarFichero.CheckPathExists = True
                                            dialogoGuardarFichero.CheckFileExists = False
                                            dialogoGuardarFichero.FileName = CStr(dataRowInforme("Descripcion")) & sCadena & fileInfoInforme.Extension

                                            If dialogoGuardarFichero.ShowDialog = DialogResult.OK Then
                                                rutaPDF = dialogoGuardarFichero.FileName

                                                ' Si guardamos el informe el archivo no se elimina al cerrar el visualizador
                                                fmostrar = False
                                            End If
                                        End If

                                        If ArchivoEnUso(rutaPDF) Then
                                            MsgBox("Puede que el archivo " & CStr(dataRowInforme("Descripcion")) & sCadena & _
                                                   fileInfoInforme.Extension & " esté en uso.", MsgBoxStyle.Information, "Información")
                                            Continue For
                                        End If

                                        My.Computer.FileSystem.CopyFile(sParametros, rutaPDF, True)
                                        For Each dr As DataRow In dataTableConsultas.Rows
                                            ' Cogemos los parámetros (tablas asociadas) de la consulta
                                            dataTableAux = Datos.Select("up_in_TiposDato_Select_Consulta", "@IdConsulta", dr("IdConsulta"))
                                            If Not dataTableAux Is Nothing AndAlso dataTableAux.Rows.Count > 0 Then
                                                ' La consulta tiene tablas asociadas
                                                optionMostrarWord = True
                                                keyCampoValor = String.Empty

                                                For Each dataRowTabla As DataRow In dataTableAux.Rows
                                                    If CInt(dataRowTabla("EsProcedimiento")) = 1 Then
                                                        ' Es un parámetro de un procedimiento almacenado
                                                        If Not String.IsNullOrEmpty(keyCampoValor) Then
                                                            keyCampoValor = keyCampoValor & ", "
                                                        End If
                                                        keyCampoValor = keyCampoValor & _
                                                            CStr(dataRowTabla("NombreParametro")) & " = " & _
                                                            CStr(dataRowOrigen(CStr(dataRowTabla("CampoValor"))))
                                                    Else
                                                        ' Es un parámetro de una consulta
                                                        If Not String.IsNullOrEmpty(keyCampoValor) Then
                                                            keyCampoValor = keyCampoValor & " AND "
                                                        End If

                                                        keyCampoValor = keyCampoValor & _
                                                            CStr(dataRowTabla("NombreTabla")) & "." & _
                                                            CStr(dataRowTabla("CampoValor")) & " IN (" & _
                                                            CStr(dataRowOrigen(CStr(dataRowTabla("CampoValor")))) & ")"
                                                    End If
                                                Next
                                                ModificarXml(CInt(dr("IdConsulta")), keyCampoValor, rutaPDF)
                                            Else
                                                ModificarXml(CInt(dr("IdConsulta")), String.Empty, rutaPDF)
                                            End If
                                        Next

                                        ' Same action priority as the paged branch, but applied
                                        ' per record. Database save uses this record's own id.
                                        If bImprimir Then
                                            ImprimirTextoPlano(rutaPDF, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                        ElseIf exportarAPDF Then
                                            ImprimirTextoPlano(rutaPDF, BuscarNombreImpresora("ADOBE PDF"), nCopiasImprimir, fintercalar)
                                        ElseIf bEmailOutlook Then
                                            gestorCorreo.ArchivosAdjuntos.Add(rutaPDF, fileInfoInforme.Name.Replace(fileInfoInforme.Extension, _
                                                                                                              String.Empty) & sCadena & fileInfoInforme.Extension)
                                        ElseIf bEmailAvisos Then
                                        ElseIf guardarEnBaseDatos Then
                                            AsignarEnModuloArchivos(CInt(dataRowOrigen(sCampoValorId)), String.Empty, rutaPDF)
                                        Else
                                            If Not bGuardar Then
                                                ' Ventana preview
                                                Visualizador(rutaPDF, String.Empty, Nothing, Nothing, fmostrar)
                                            End If
                                            ' Without record-dependent queries, the preview stops
                                            ' after the first record because the remaining files
                                            ' would be identical.
                                            If Not optionMostrarWord Then                                               ' Sin tablas asociadas
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                                ' Informe RPT
                            ElseIf fileInfoInforme.Extension.ToLower.Replace(".", String.Empty) = "rpt" Then
                                sId = String.Empty

                                ' rpt output cannot be saved, either to disk or to the archive
                                ' module, so those actions skip the report with a message.
                                If bGuardar OrElse guardarEnBaseDatos Then
                                    MsgBox("El tipo Crystal Reports no se puede guardar.", MsgBoxStyle.Information, "Información")
                                    Continue For
                                End If

                                ' "0 = 1" is never true, so the report renders with no records,
                                ' giving an empty copy of its layout.
                                If enBlanco Then
                                    If bImprimir Then
                                        ImprimirReport(sParametros, "0 = 1", sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                        Continue For
                                    ElseIf exportarAPDF Then
                                        ' ExportarReportAPDF returns an empty path when the export
                                        ' fails. That case is reported and the report is skipped.
                                        rutaPDF = Impresiones.ExportarReportAPDF(sParametros, "0 = 1")
                                        If String.IsNullOrEmpty(rutaPDF) Then
                                            MsgBox("Se ha producido un error al exportar a PDF", MsgBoxStyle.Information, "PDF")
                                            Continue For
                                        End If
                                        Visualizador(rutaPDF, String.Empty)
                                        Continue For
                                    ElseIf bEmailOutlook Then
                                        rutaPDF = Impresiones.ExportarReportAPDF(sParametros, "0 = 1")
                                        gestorCorreo.ArchivosAdjuntos.Add(rutaPDF, fileInfoInforme.Name)
                                        Continue For
                                    ElseIf bEmailAvisos Then
                                        Continue For
                                    Else
                                        Visualizador(sParametros, "0 = 1")
                                    End If
                                Else
                                    ' Type-of-data rows say how each origin column feeds the
                                    ' report, either as a named parameter or as a
                                    ' selection-formula field. Without a supplied DataSet, a
                                    ' report with no such rows cannot be filtered and is skipped.
                                    dataTableAux = Datos.Select( _
                                        "up_in_TiposDato_Select_OrigenImpresion", "@IdInforme", dataRowInforme("IdInforme"), _
                                        "@IdOrigenImpresion", iIdOrigenImpresion)

                                    If myDataSet Is Nothing Then
                                        If dataTableAux Is Nothing OrElse dataTableAux.Rows.Count = 0 Then
                                            MsgBox("No se ha cargado correctamente el tipo de dato del informe " & sCadena & ".", _
                                                   MsgBoxStyle.Information, "Visualizar")
                                            Continue For
                                        End If
                                    End If

                                    ' One rendering for all marked records. Rows with a
                                    ' NombreParametro become report parameters, but they take
                                    ' their value from the first marked record only. Other rows
                                    ' become selection-formula terms over all records, such as
                                    ' "{Clientes.IdCliente} IN [5,7,9]", joined with " AND ".
                                    If CStr(dataRowInforme("TipoImpresion")) = "Paginado" Then                         ' Paginado
                                        sCadena = String.Empty

                                        For Each dataRowTabla As DataRow In dataTableAux.Rows
                                            If Not IsNullOrNothingOrEmpty(dataRowTabla, "NombreParametro") Then
                                                ' Dictionary.Add throws on a repeated key. Two
                                                ' type-of-data rows with the same parameter name
                                                ' raise an error, which the outer Catch logs, ending
                                                ' the run.
                                                diccionarioParam.Add(CStr(dataRowTabla("NombreParametro")), CStr( _
                                                                         dataRowsOrigenes(0)(CStr(dataRowTabla("CampoValor")))))
                                            Else
                                                If Not String.IsNullOrEmpty(sCadena) Then
                                                    sCadena = sCadena & " AND "
                                                End If

                                                sId = String.Empty
                                                For Each dr As DataRow In dataRowsOrigenes
                                                    sId = sId & "," & CStr(dr(CStr(dataRowTabla("CampoValor"))))
                                                Next
                                                sId = Mid(sId, 2)

                                                sCadena = sCadena & "{" & CStr(dataRowTabla("NombreTabla")) & "." & _
                                                          CStr(dataRowTabla("CampoValor")) & "} IN [" & sId & "]"
                                            End If
                                        Next

                                        ' When a DataSet was supplied, the report draws its data
                                        ' from it, so no selection formula is passed and only the
                                        ' parameters remain.
                                        If bImprimir Then                                                               ' Imprimir
                                            If myDataSet Is Nothing Then
                                                ImprimirReport(sParametros, sCadena, diccionarioParam, Nothing, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                            Else
                                                ImprimirReport(sParametros, String.Empty, diccionarioParam, myDataSet, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                            End If
                                            Continue For
                                        ElseIf exportarAPDF Then                                                        ' PDF
                                            If myDataSet Is Nothing Then
                                                rutaPDF = Impresiones.ExportarReportAPDF(sParametros, sCadena, diccionarioParam, Nothing, String.Empty, String.Empty)
                                            Else
                                                rutaPDF = Impresiones.ExportarReportAPDF(sParametros, String.Empty, diccionarioParam, myDataSet, String.Empty, String.Empty)
                                            End If
                                            If String.IsNullOrEmpty(rutaPDF) Then
                                                MsgBox("Se ha producido un error al exportar a PDF", MsgBoxStyle.Information, "PDF")
                                                Continue For
                                            End If
                                            Visualizador(rutaPDF, String.Empty)
                                            Continue For
                                        ElseIf bEmailOutlook Then                                                       ' Outlook
                                            If myDataSet Is Nothing Then
                                                rutaPDF = Impresiones.ExportarReportAPDF(sParametros, sCadena, diccionarioParam, Nothing, String.Empty, String.Empty)
                                            Else
                                                rutaPDF = Impresiones.ExportarReportAPDF(sParametros, String.Empty, diccionarioParam, myDataSet, String.Empty, String.Empty)
                                            End If
                                            If String.IsNullOrEmpty(rutaPDF) Then
                                                MsgBox("Se ha producido un error al exportar a PDF", MsgBoxStyle.Information, "PDF")
                                                Continue For
                                            End If
                                            gestorCorreo.ArchivosAdjuntos.Add(rutaPDF, fileInfoInforme.Name)
                                            Continue For
                                        ElseIf bEmailAvisos Then
                                            Continue For
                                        Else
                                            ' Preview receives the template path itself along with
                                            ' the formula, parameters and DataSet, and the viewer
                                            ' deletes the file when closed.
                                            Visualizador(sParametros, sCadena, diccionarioParam, myDataSet, True)
                                        End If
                                    ElseIf CStr(dataRowInforme("TipoImpresion")) = "Individual" Then                   ' Individual
                                        ' One rendering per marked record. The parameters are
                                        ' cleared and the formula rebuilt for each record, using
                                        ' that record's single value, for example
                                        ' "{Clientes.IdCliente} IN [42]".
                                        For Each dataRowOrigen As DataRow In dataRowsOrigenes                           ' Por cada fila
                                            diccionarioParam.Clear()
                                            sCadena = String.Empty
                                            For Each dataRowTabla As DataRow In dataTableAux.Rows
                                                If Not String.IsNullOrEmpty(sCadena) Then
                                                    sCadena = sCadena & " AND "
                                                End If

                                                If Not IsNullOrNothingOrEmpty(dataRowTabla, "NombreParametro") Then
                                                    diccionarioParam.Add(CStr(dataRowTabla("NombreParametro")), CStr( _
                                                                             dataRowOrigen(CStr(dataRowTabla("CampoValor")))))
                                                Else
                                                    sCadena = sCadena & "{" & CStr(dataRowTabla("NombreTabla")) & "." & _
                                                              CStr(dataRowTabla("CampoValor")) & "} IN [" & CStr( _
                                                                  dataRowOrigen(CStr(dataRowTabla("CampoValor")))) & "]"
                                                End If
                                            Next

                                            If bImprimir Then                                                           ' Impresora
                                                If myDataSet Is Nothing Then
                                                    ImprimirReport(sParametros, sCadena, diccionarioParam, Nothing, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                                Else
                                                    ImprimirReport(sParametros, String.Empty, diccionarioParam, myDataSet, sFiltroPrincipal, nCopiasImprimir, fintercalar)
                                                End If
                                            ElseIf exportarAPDF Then                                                    ' PDF
                                                If myDataSet Is Nothing Then
                                                    rutaPDF = Impresiones.ExportarReportAPDF(sParametros, sCadena, diccionarioParam, Nothing, String.Empty, String.Empty)
                                                Else
                                                    rutaPDF = Impresiones.ExportarReportAPDF(sParametros, String.Empty, diccionarioParam, myDataSet, String.Empty, String.Empty)
                                                End If

                                                If String.IsNullOrEmpty(rutaPDF) Then
                                                    MsgBox("Se ha producido un error al exportar a PDF", MsgBoxStyle.Information, "PDF")
                                                Else
                                                    Visualizador(rutaPDF, String.Empty)
                                                End If
                                            ElseIf bEmailOutlook Then                                                   ' Outlook
                                                If myDataSet Is Nothing Then
                                                    rutaPDF = Impresiones.ExportarReportAPDF(sParametros, sCadena, diccionarioParam, Nothing, String.Empty, String.Empty)
                                                Else
                                                    rutaPDF = Impresiones.ExportarReportAPDF(sParametros, String.Empty, diccionarioParam, myDataSet, String.Empty, String.Empty)
                                                End If

                                                If String.IsNullOrEmpty(rutaPDF) Then
                                                    MsgBox("Se ha producido un error al exportar a PDF", MsgBoxStyle.Information, "PDF")
                                                Else
                                                    gestorCorreo.ArchivosAdjuntos.Add(rutaPDF, fileInfoInforme.Name)
                                                End If
                                            ElseIf bEmailAvisos Then
                                            Else                                                                        ' Visualizar
                                                Visualizador(sParametros, sCadena, diccionarioParam, myDataSet, True)
                                            End If
                                        Next                                                                            ' Por cada registro
                                        ' Skips the deletion of the temporary template below,
                                        ' because the viewer windows opened for each record still
                                        ' refer to it.
                                        Continue For
                                    End If
                                End If
                            End If

                            ' Reached by the doc/docx and xml branches and by a blank rpt preview.
                            ' The template is removed only if no program holds it open.
                            If Not ArchivoEnUso(sParametros) Then
                                My.Computer.FileSystem.DeleteFile(sParametros)
                            End If
                        End If
                    End If
                End If
            Next
            ' The mail is shown once with every attachment collected across all reports and
            ' records, under the subject "Informes".
            If bEmailOutlook Then
                gestorCorreo.Asunto = "Informes"
                gestorCorreo.Mensaje = String.Empty
                gestorCorreo.MostrarMail()
            End If
        Catch ex As Exception
            Log(ex, Me)
        Finally
            ' Runs whether the loop ends normally, returns early after the wait cursor was set, or
            ' fails, so the form never stays in the busy state.
            Me.Cursor = Cursors.Default
            Me.ResumeLayout()
        End Try

    End Sub

    ''' <summary>
    ''' Shortcut for previews with no parameters or DataSet, and with the file deleted when the
    ''' viewer closes.
    ''' </summary>
    Private Sub Visualizador(ByVal ruta As String, ByVal filtro As String)

        Visualizador(ruta, filtro, Nothing, Nothing, True)

    End Sub

    ''' <summary>
    ''' Opens a non-modal viewer as a child of the main window, so several previews can stay open
    ''' while this form keeps working. The viewer receives the path, filter, parameters, DataSet and
    ''' whether to delete the file on close.
    ''' </summary>
    Private Sub Visualizador(ByVal ruta As String, ByVal filtro As String, ByVal parametrosReport As Dictionary(Of String, String), ByVal dataSetReport As DataSet, ByVal eliminarArchivo As Boolean)

        Dim visualizadorForm As New VisualizadorForm

        Try
            visualizadorForm.Ruta = ruta
            visualizadorForm.Filtro = filtro
            visualizadorForm.ParametrosReport = parametrosReport
            visualizadorForm.DataSet = dataSetReport
            visualizadorForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            visualizadorForm.EliminarArchivoAlCerrar = eliminarArchivo
            visualizadorForm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Stores a generated file in the archive module. With a single owner (idsPropietarios empty),
    ''' an existing file for that owner makes the new one a version of it. The latest row sorted by
    ''' VersionPrincipal then VersionSecundaria, both descending, becomes the parent. Versions 2.1
    ''' and 3.0 give parent 3.0 and new main version 4. With several owners, no version lookup is
    ''' done and the id list is passed on.
    ''' </summary>
    Private Sub AsignarEnModuloArchivos(ByVal idPropietario As Integer, ByVal idsPropietarios As String, ByVal ruta As String)

        Dim version As Integer
        Dim archivosModiForm As New ArchivosModiForm
        Dim archivoDatos As DataTable
        Dim fileInfoArchivo As New FileInfo(ruta)
        Dim dataRows As DataRow()
        Dim parametros As New GestorParametros

        ' Si sólo hay un propietario comprobamos si ya existe el archivo para guardarlo como nueva versión
        If idsPropietarios = String.Empty Then
            parametros.Add("@IdPropietario", idPropietario)
            parametros.Add("@IdTipoPropietario", iIdTipoPropietario)

            archivoDatos = Datos.Select("up_Archivos_Select", parametros)

            If archivoDatos.Rows.Count > 0 Then
                dataRows = archivoDatos.Select(String.Empty, "VersionPrincipal DESC, VersionSecundaria DESC")
                version = CInt(dataRows(0)("VersionPrincipal")) + 1
                archivosModiForm.IdArchivoPadre = CInt(dataRows(0)("IdArchivo"))
                archivosModiForm.VersionPrincipal = version
            End If
        End If

        ' Abre el formulario que gestiona los archivos, inidicando que se guarde
        ' directamente el archivo cargado.
        archivosModiForm.GuardarDirectamente = True
        archivosModiForm.NombreArchivo = Path.GetFileNameWithoutExtension(fileInfoArchivo.Name)
        archivosModiForm.ModoGuardado = ModuloArchivos.TipoModoGuardado.SinCargarArchivo
        archivosModiForm.IdTipoPropietario = Me.iIdTipoPropietario
        archivosModiForm.IdPropietario = idPropietario
        archivosModiForm.CadenaIdsPropietario = idsPropietarios
        archivosModiForm.LabelTextArchivo.Valor = ruta
        archivosModiForm.LabelTextNombre.Valor = fileInfoArchivo.Name
        ' Shown modally and disposed afterwards, so each generated file is handled before the next
        ' one.
        archivosModiForm.ShowDialog()
        archivosModiForm.Dispose()

    End Sub

#End Region

#Region " Carga Grids "

    ''' <summary>
    ''' Loads the reports for the current origin, narrowed by company and by the optional id list.
    ''' Users other than the control user see only published reports. After loading, a lone report
    ''' is marked for printing. With several reports, each is marked according to its Predeterminado
    ''' flag.
    ''' </summary>
    Private Sub CargaInformes()

        Try
            Dim gp As New GestorParametros()
            gp.Add("@IdOrigenImpresion", iIdOrigenImpresion)
            If iIdSociedad > 0 Then
                gp.Add("@IdSociedad", iIdSociedad)
            End If
            ' An unset list compares equal to String.Empty in VB, so the parameter is omitted.
            If sIdsInformes <> String.Empty Then
                gp.Add("@IdsInformes", sIdsInformes)
            End If

            If GLOBAL_UsuarioNombre.ToLower <> "control" Then
                gp.Add("@Publicado", 1)
            End If

            ' Cargamos todos los informes publicados asignados a determinado origen y sociedad (si existe)
            myDataTableInformes = Datos.Select("up_in_Informes_Select_SinBinarios", gp)

            ' Añadimos una columna en el Datatable que utilizaremos para el checkbox
            myDataTableInformes.Columns.Add("Imprimir")
            ' A single available report is marked automatically so that the user can act without
            ' ticking it first.
            If myDataTableInformes.Rows.Count = 1 Then
                Datos.ActualizaValorRegistro(myDataTableInformes, "Imprimir", "Sí")
            Else
                For Each dr As DataRow In myDataTableInformes.Rows
                    If CInt(dr("Predeterminado")) = 1 Then
                        dr("Imprimir") = "Sí"
                    Else
                        dr("Imprimir") = "No"
                    End If
                Next
            End If
            ' Binding raises DataBindingComplete, which fills the type icons from each report's
            ' file extension.
            CargaGrid(myDataTableInformes, uxgrdInformes)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the origins grid. The "Imprimir" grid column is added before any copied template
    ''' columns and bound by DataPropertyName. The caller's table is bound, then receives the
    ''' matching "Imprimir" column with every row set to "Sí".
    ''' </summary>
    Private Sub CargaOrigenes()

        Dim IdNoOculto As Boolean
        Dim column As DataGridViewColumn

        Try
            uxgrdOrigenes.Columns.Add("Imprimir", "Imprimir")
            uxgrdOrigenes.Columns("Imprimir").DataPropertyName = "Imprimir"

            If myDataGridView IsNot Nothing Then
                IdNoOculto = True
                For Each column In myDataGridView.Columns
                    uxgrdOrigenes.Columns.Add(column.Name, column.HeaderText)
                    uxgrdOrigenes.Columns(column.Name).DefaultCellStyle = column.DefaultCellStyle
                    uxgrdOrigenes.Columns(column.Name).HeaderText = column.HeaderText
                    uxgrdOrigenes.Columns(column.Name).ToolTipText = column.ToolTipText
                    uxgrdOrigenes.Columns(column.Name).Visible = column.Visible
                    uxgrdOrigenes.Columns(column.Name).ContextMenuStrip = column.ContextMenuStrip
                    uxgrdOrigenes.Columns(column.Name).ReadOnly = column.ReadOnly
                    uxgrdOrigenes.Columns(column.Name).SortMode = column.SortMode
                    uxgrdOrigenes.Columns(column.Name).DataPropertyName = column.DataPropertyName
                    uxgrdOrigenes.Columns(column.Name).Frozen = column.Frozen
                Next
            End If

            CargaGrid(myDataTableOrigenes, uxgrdOrigenes, False, ControlUX.MetodoFormato.DefinirLocale)

            myDataTableOrigenes.Columns.Add("Imprimir")
            Datos.ActualizaValorRegistro(myDataTableOrigenes, "Imprimir", "Sí")

            ' Without a template grid, the id column is hidden. This requires a column named
            ' sCampoValorId to exist after binding.
            If Not IdNoOculto Then
                uxgrdOrigenes.Columns(sCampoValorId).Visible = False
            End If

            ' Ocultamos las columnas necesarias
            If Not myListaColumnasOcultar Is Nothing Then
                For Each columna As String In myListaColumnasOcultar
                    uxgrdOrigenes.Columns(columna).Visible = False
                Next
            End If

            ' Ajustamos el tamaño de las celdas
            FormatoRapidoGrid(uxgrdOrigenes, DataGridViewAutoSizeColumnsMode.AllCells)

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' After updates are applied, the report list is reloaded from the database. This replaces the
    ''' table and resets the print marks, then the update check is rerun so the alert reflects the
    ''' new versions.
    ''' </summary>
    Private Sub myInformesActualizacionForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesActualizacionForm.FormClosed

        Try
            ' Cargamos los informes
            CargaInformes()

            ' Comprobamos si hay actualizaciones de informes en la BB.DD. Si existen se sacarán por pantalla
            Dim myThread As New System.Threading.Thread(AddressOf Me.ComprobarActualizaciones)
            myThread.Start()

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region " Métodos Word "

    Private Sub ModificarWord(ByVal idConsulta As Integer, ByVal cadenaFiltro As String, ByVal ruta As String)

        Dim fila As Integer
        Dim columna As Integer
        Dim parametros As New GestorParametros
        Dim dataSetConsulta As New DataSet

        Try
            parametros.Add("@IdConsulta", idConsulta)
            If Not String.IsNullOrEmpty(cadenaFiltro) Then parametros.Add("@CadenaWhere", cadenaFiltro)
            dataSetConsulta = Datos.SelectDataSet("up_in_Consultas_EjecucionConsulta", parametros)

            dataSetConsulta.Tables(0).TableName = "Consulta"
            dataSetConsulta.Tables(1).TableName = "Sustituciones"
            dataSetConsulta.Tables(2).TableName = "TablasWord"
            dataSetConsulta.Tables(3).TableName = "Imagenes"

            With dataSetConsulta
                Dim columnaDatos As DataColumn
                Dim dataRowSustituciones As DataRow
                Dim dataRowTablas As DataRow
                Dim dataRowColumnas As DataRow
                Dim dataRowImagenes As DataRow
                Dim dataTableColumnasTabla As DataTable
                Dim dataRowFilas As DataRow

                ' Buscamos si las columnas del SELECT se encuentran en Sustituir
                For Each columnaDatos In .Tables("Consulta").Columns
                    For Each dataRowSustituciones In .Tables("Sustituciones").Rows
                        If columnaDatos.ColumnName = CStr(dataRowSustituciones("CampoValor")) Then
                            myGestorWord.TextosSustituir.Add(CStr(IsNullOrNothing(.Tables("Consulta").Rows(0)(CStr( _
                            dataRowSustituciones("CampoValor"))), String.Empty)), CStr(dataRowSustituciones("TextoBuscado")))
                            Exit For
                        End If
                    Next
                Next

                ' Analizamos las tablas
                For Each dataRowTablas In .Tables("TablasWord").Rows
                    ' Personalizado 0 fills the document table straight from the query records.
                    ' Otherwise the layout comes from up_in_TablasWordPersonalizado_Select, which
                    ' maps each IndiceColumna to a query field and sets the start row and whether
                    ' rows go at the end.
                    If CInt(dataRowTablas("Personalizado")) = 0 Then
                        ' Si es de tipo 0, definimos las columnas así sólo introduce en la tabla lo que se encuentra en la consulta
                        myGestorWord.Tablas.Add(CStr(dataRowTablas("IdTablaWord")), CInt(dataRowTablas("Indice")), _
                        .Tables("Consulta"), CInt(dataRowTablas("RegistroInicio")), False)

                        myGestorWord.Tablas.Item(CStr(dataRowTablas("IdTablaWord"))).ModoLlenado = _
                        TablaWord.ModoLlenadoColumnas.RegistrosConsulta
                    Else
                        ' Buscamos las filas de la tabla
                        dataTableColumnasTabla = Datos.Select("up_in_TablasWordPersonalizado_Select", _
                                "@IdTablaWord", dataRowTablas("IdTablaWord"))

                        ' Definimos las columnas personalizadas, así directamente cogemos el VALUE en vez del NAME
                        myGestorWord.Tablas.Add(CStr(dataRowTablas("IdTablaWord")), CInt(dataRowTablas("Indice")), _
                        TablaWord.ModoLlenadoColumnas.ColumnasPersonalizadas, .Tables("Consulta"))

                        myGestorWord.Tablas.Item(CStr(dataRowTablas("IdTablaWord"))).RegistroInicio = _
                        CInt(dataRowTablas("RegistroInicio"))

                        If CInt(dataRowTablas("AñadirFilasAlFinal")) = 1 Then
                            myGestorWord.Tablas.Item(CStr(dataRowTablas("IdTablaWord"))).AñadirFilasAlFinal = True
                        Else
                            myGestorWord.Tablas.Item(CStr(dataRowTablas("IdTablaWord"))).AñadirFilasAlFinal = False
                        End If

                        ' Recorremos las filas para buscar VALUE
                        For Each dataRowFilas In dataTableColumnasTabla.Rows
                            myGestorWord.Tablas.Item(CStr(dataRowTablas("IdTablaWord"))).RelacionIndiceColumna.Add(CInt( _
                            dataRowFilas("IndiceColumna")), CStr(dataRowFilas("CampoValor")))
                        Next
                    End If
                Next

                ' Analizamos las imágenes
                For Each dataRowImagenes In .Tables("Imagenes").Rows
                    ' Image placement starts at the stored column and row, or at 1 when null.
                    ' After each data row it moves down when AgregarVerticalmente is 1, otherwise
                    ' right. Starting at (1,1) with three rows vertically gives (1,1), (1,2),
                    ' (1,3).
                    columna = CInt(IsNullOrNothing(dataRowImagenes("ColumnaTabla"), 1))
                    fila = CInt(IsNullOrNothing(dataRowImagenes("FilaTabla"), 1))
                    For Each dataRowColumnas In .Tables("Consulta").Rows
                        ' With OrigenBaseDatos 1, every byte-array column of the data row yields
                        ' an image from its bytes. Otherwise a single image is taken from the
                        ' location in the CampoValor column. IdTipoUbicacion values other than 1,
                        ' 2 and 3 add no image, but the position still advances.
                        If CInt(dataRowImagenes("OrigenBaseDatos")) = 1 Then                                            'Origen BBDD
                            For Each columnaDatos In .Tables("Consulta").Columns
                                If columnaDatos.DataType Is Type.GetType("System.Byte[]") Then
                                    Select Case (CInt(dataRowImagenes("IdTipoUbicacion")))
                                        Case 1 'Cabecera
                                            myGestorWord.Imagenes.Add(CInt(dataRowImagenes("IndiceTabla")), columna, fila, _
                                            String.Empty, CStr(dataRowImagenes("Nombre")), CType(IsNullOrNothing( _
                                            dataRowColumnas(columnaDatos.ColumnName), Nothing), Byte()), ImagenWord.UbicacionImagen.Cabecera, _
                                            ImagenWord.ModoRedimensionarImagen.ConOrigen, ImagenWord.ModoOrigenImagen.BasedeDatos, _
                                            CDbl(dataRowImagenes("Ancho")), CDbl(dataRowImagenes("Alto")), _
                                            CDbl(dataRowImagenes("PorcentajeAlto")), CDbl(dataRowImagenes("PorcentajeAncho")))
                                        Case 2 'Pie
                                            myGestorWord.Imagenes.Add(CInt(dataRowImagenes("IndiceTabla")), columna, fila, _
                                            String.Empty, CStr(dataRowImagenes("Nombre")), CType(IsNullOrNothing( _
                                            dataRowColumnas(columnaDatos.ColumnName), Nothing), Byte()), ImagenWord.UbicacionImagen.Pie, _
                                            ImagenWord.ModoRedimensionarImagen.ConOrigen, ImagenWord.ModoOrigenImagen.BasedeDatos, _
                                            CDbl(dataRowImagenes("Ancho")), CDbl(dataRowImagenes("Alto")), _
                                            CDbl(dataRowImagenes("PorcentajeAlto")), CDbl(dataRowImagenes("PorcentajeAncho")))
                                        Case 3 'Fijo
                                            myGestorWord.Imagenes.Add(CInt(dataRowImagenes("IndiceTabla")), columna, fila, _
                                            String.Empty, CStr(dataRowImagenes("Nombre")), CType(IsNullOrNothing( _
                                            dataRowColumnas(columnaDatos.ColumnName), Nothing), Byte()), ImagenWord.UbicacionImagen.Fijo, _
                                            ImagenWord.ModoRedimensionarImagen.ConOrigen, ImagenWord.ModoOrigenImagen.BasedeDatos, _
                                            CDbl(dataRowImagenes("Ancho")), CDbl(dataRowImagenes("Alto")), _
                                            CDbl(dataRowImagenes("PorcentajeAlto")), CDbl(dataRowImagenes("PorcentajeAncho")))
                                    End Select
                                End If
                            Next
                        Else
                            Select Case (CInt(dataRowImagenes("IdTipoUbicacion")))
                                Case 1 'Cabecera
                                    myGestorWord.Imagenes.Add(CInt(dataRowImagenes("IndiceTabla")), columna, fila, _
                                    CStr(dataRowColumnas(CStr(dataRowImagenes("CampoValor")))), CStr(dataRowImagenes("Nombre")), _
                                    Nothing, ImagenWord.UbicacionImagen.Cabecera, ImagenWord.ModoRedimensionarImagen.ConOrigen, _
                                    ImagenWord.ModoOrigenImagen.BasedeDatos, CDbl(dataRowImagenes("Ancho")), CDbl( _
                                    dataRowImagenes("Alto")), CDbl(dataRowImagenes("PorcentajeAlto")), CDbl( _
                                    dataRowImagenes("PorcentajeAncho")))
                                Case 2 'Pie
                                    myGestorWord.Imagenes.Add(CInt(dataRowImagenes("IndiceTabla")), columna, fila, _
                                    CStr(dataRowColumnas(CStr(dataRowImagenes("CampoValor")))), CStr(dataRowImagenes("Nombre")), _
                                    Nothing, ImagenWord.UbicacionImagen.Pie, ImagenWord.ModoRedimensionarImagen.ConOrigen, _
                                    ImagenWord.ModoOrigenImagen.BasedeDatos, CDbl(dataRowImagenes("Ancho")), CDbl( _
                                    dataRowImagenes("Alto")), CDbl(dataRowImagenes("PorcentajeAlto")), CDbl( _
                                    dataRowImagenes("PorcentajeAncho")))
                                Case 3 'Fijo
                                    myGestorWord.Imagenes.Add(CInt(dataRowImagenes("IndiceTabla")), columna, fila, _
                                    CStr(dataRowColumnas(CStr(dataRowImagenes("CampoValor")))), CStr(dataRowImagenes("Nombre")), _
                                    Nothing, ImagenWord.UbicacionImagen.Fijo, ImagenWord.ModoRedimensionarImagen.ConOrigen, _
                                    ImagenWord.ModoOrigenImagen.BasedeDatos, CDbl(dataRowImagenes("Ancho")), CDbl( _
                                    dataRowImagenes("Alto")), CDbl(dataRowImagenes("PorcentajeAlto")), CDbl( _
                                    dataRowImagenes("PorcentajeAncho")))
                            End Select
                        End If
                        If CInt(dataRowImagenes("AgregarVerticalmente")) = 1 Then
                            fila = fila + 1
                        Else
                            columna = columna + 1
                        End If
                    Next
                Next
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the report query with the optional filter and appends the "Xml" value of the first
    ''' result row to ruta. Several queries therefore stack their output in call order. A query with
    ''' no rows raises an error, which is logged.
    ''' </summary>
    Private Sub ModificarXml(ByVal idConsulta As Integer, ByVal cadenaFiltro As String, ByVal ruta As String)

        Dim parametros As New GestorParametros
        Dim dataSetConsulta As New DataSet

        Try
            parametros.Add("@IdConsulta", idConsulta)
            If Not String.IsNullOrEmpty(cadenaFiltro) Then parametros.Add("@CadenaWhere", cadenaFiltro)
            dataSetConsulta = Datos.SelectDataSet("up_in_Consultas_EjecucionConsulta", parametros)

            dataSetConsulta.Tables(0).TableName = "Consulta"

            My.Computer.FileSystem.WriteAllText(ruta, CStr(dataSetConsulta.Tables("Consulta").Rows(0)("Xml")), True)

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region " Comprobación actualizaciones de Informes "

    ''' <summary>
    ''' Runs on a worker thread. It sends the service each loaded report as "IdInforme-Version",
    ''' comma-joined. Rows (12, 3) and (15, 1) build "12-3,15-1,", and the trailing comma is then
    ''' removed. The control user is checked against all reports, others only against published
    ''' ones. Failures are logged through LogModulo instead of Log.
    ''' </summary>
    Private Sub ComprobarActualizaciones()

        Dim bActualizar As Boolean
        Dim oGalvaraInformesSrv As New General.GalvaraInformes.GalvaraInformesSrv
        Dim sListaInformes As String

        Try
            sListaInformes = String.Empty
            For Each row As DataRow In myDataTableInformes.Rows
                sListaInformes = sListaInformes & CStr(row("IdInforme")) & "-"
                sListaInformes = sListaInformes & CStr(row("Version")) & ","
            Next

            If sListaInformes.Length > 0 Then
                sListaInformes = sListaInformes.Substring(0, sListaInformes.Length - 1)
            End If

            If GLOBAL_UsuarioNombre.ToLower = "control" Then
                bActualizar = oGalvaraInformesSrv.ComprobarActualizacionesInformes( _
                    iIdOrigenImpresion, iIdClienteAplicacion, sListaInformes, myDataTableInformes.Rows.Count, iIdSociedad)
            Else
                bActualizar = oGalvaraInformesSrv.ComprobarActualizacionesInformesPublicados( _
                    iIdOrigenImpresion, iIdClienteAplicacion, sListaInformes, myDataTableInformes.Rows.Count, iIdSociedad)
            End If

            ' The service result only toggles the alert. It is handed to the UI-thread method so
            ' that no control is touched from this worker thread.
            MostrarBotonActualizaciones(bActualizar)

        Catch ex As Exception
            LogModulo(ex, Me, False)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on any thread. When called off the UI thread, it re-invokes itself through the
    ''' delegate, so the label and button change only on their owning thread. A True result shows
    ''' the label and flashes the update button.
    ''' </summary>
    Private Sub MostrarBotonActualizaciones(ByVal bActualizar As Boolean)

        If uxbtnActualizar.InvokeRequired Then
            Invoke(New MostrarBotonActualizacionesCallBack(AddressOf MostrarBotonActualizaciones), New Object() {bActualizar})
        Else
            ' Si hemos encontrado una actualización mostramos la alerta
            If bActualizar Then
                uxlblActualizaciones.Visible = True
                LlamaAtencion(uxbtnActualizar, 200, 40, Color.OrangeRed, 3)
            Else
                uxlblActualizaciones.Visible = False
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Sets each row's icon from the text after the last "." in its file name. "Factura.docx" has
    ''' its dot at position 8, so Mid starts at 9 and gives "docx". The match is case-sensitive, so
    ''' "DOCX" gets no icon, and unlisted extensions leave the icon cell unchanged.
    ''' </summary>
    Private Sub uxgrdInformes_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrdInformes.DataBindingComplete

        Try
            Dim sExtension As String
            For Each filaGrid As DataGridViewRow In uxgrdInformes.Rows
                sExtension = Mid(CStr(filaGrid.Cells(uxColumnNombre.Name).Value), InStrRev( _
                             CStr(filaGrid.Cells(uxColumnNombre.Name).Value), ".") + 1, _
                             CStr(filaGrid.Cells(uxColumnNombre.Name).Value).Length)
                Select Case (sExtension)
                    Case "doc", "docx"
                        filaGrid.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Word16"), Image)
                    Case "xls", "xlsx"
                        filaGrid.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Excel16"), Image)
                    Case "pps", "ppsx"
                        filaGrid.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Powerpoint16"), Image)
                    Case "pdf"
                        filaGrid.Cells(uxColumnIcono.Name).Value = _
                        CType(GLOBAL_ResourceManager.GetObject("PDF16"), Image)
                    Case "rpt"
                        filaGrid.Cells(uxColumnIcono.Name).Value = _
                        CType(GLOBAL_ResourceManager.GetObject("Hoja16"), Image)
                    Case "xml"
                        filaGrid.Cells(uxColumnIcono.Name).Value = _
                        CType(GLOBAL_ResourceManager.GetObject("Xml16"), Image)
                End Select
            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region


End Class
