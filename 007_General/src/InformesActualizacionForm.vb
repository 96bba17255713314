' Compares the reports offered by the GalvaraInformes service with the reports stored in the local
' database, shows the result in a grid and copies the chosen changes into the local database. On
' load, PrepararActualizacionInformes reads both lists and ComprobarVersionesEnDataTable merges
' them into one table, writing a text status into its Actualizar column: "Sí", "No", "Actualizado"
' or "Eliminado". The marking buttons and the double-click handler only change that column.
' ActualizarInformes then acts on each row by its status: "Sí" rows are downloaded in full and
' written locally, and "Eliminado" rows are removed locally. The three Id properties must be set
' before the form is shown, because Load reads them.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones
Imports System.IO

''' <summary>
''' Form through which the user picks which distributed reports to install, refresh or remove in the
''' local database for one client application and one print origin.
''' </summary>
Public Class InformesActualizacionForm
    Inherits GalvaraForm

    ''' <summary>
    ''' Merged table shown in the grid: the service's report list plus the added columns
    ''' VersionLocal and Actualizar, with local-only reports appended as "Eliminado" rows.
    ''' </summary>
    Private myDataTableInformesSolvaza As DataTable
    ''' <summary>
    ''' Local report list read with the same filters. ComprobarVersionesEnDataTable deletes the
    ''' matched rows from it, so after loading it holds only the reports that the service no longer
    ''' offers.
    ''' </summary>
    Private myDataTableInformesLocal As DataTable

    ''' <summary>
    ''' Client application id sent to the service. Load treats 0 as not entered and closes the form.
    ''' </summary>
    Private iIdClienteAplicacion As Integer
    ''' <summary>
    ''' Print origin id. Load treats 0 as not entered. ActualizarInformes reads this field directly
    ''' for the origin, data type, filter and deletion steps.
    ''' </summary>
    Private iIdOrigenImpresion As Integer
    Private iIdSociedad As Integer

    ''' <summary>
    ''' Must be set before the form loads.
    ''' </summary>
    Public Property IdClienteAplicacion() As Integer
        Get
            Return Me.iIdClienteAplicacion
        End Get
        Set(value As Integer)
            Me.iIdClienteAplicacion = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads. ActualizarInformes also reads the backing field, not only
    ''' its parameter.
    ''' </summary>
    Public Property IdOrigenImpresion() As Integer
        Get
            Return Me.iIdOrigenImpresion
        End Get
        Set(value As Integer)
            Me.iIdOrigenImpresion = value
        End Set
    End Property

    ''' <summary>
    ''' Optional. Values above 0 filter the local report list by company.
    ''' </summary>
    Public Property IdSociedad() As Integer
        Get
            Return Me.iIdSociedad
        End Get
        Set(value As Integer)
            Me.iIdSociedad = value
        End Set
    End Property

    ''' <summary>
    ''' Validates the ids, wires the buttons, builds the merged report table and binds it to the
    ''' grid. Any exception is logged and the form stays open with whatever was loaded.
    ''' </summary>
    Private Sub InformesActualizacionForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim svrInformes As New GalvaraInformes.GalvaraInformesSrv

        Try

            'Mostramos los informes para que el usuario pueda seleccionar cuáles de ellos se van a actualizar
            If Me.iIdClienteAplicacion = Nothing Then
                MsgBox("No se ha introducido el ID del cliente en la aplicación.", MsgBoxStyle.Exclamation, "Error")
                Me.Close()
                Exit Sub
            End If

            If Me.iIdOrigenImpresion = Nothing Then
                MsgBox("No se ha introducido el ID del origen de impresión.", MsgBoxStyle.Exclamation, "Error")
                Me.Close()
                Exit Sub
            End If


            ' The button handlers are attached here, so they exist only after both id checks have
            ' passed.
            CargaIconos(Me)
            AddHandler Me.uxbtnSalir.Click, AddressOf Me.Salir
            AddHandler Me.uxbtnActualizar.Click, AddressOf Me.Actualizar
            AddHandler Me.uxbtnSiInformes.Click, AddressOf Me.MarcarSiInformes
            AddHandler Me.uxbtnTodosSiInformes.Click, AddressOf Me.MarcarTodosSiInformes
            AddHandler Me.uxbtnNoInformes.Click, AddressOf Me.MarcarNoInformes
            AddHandler Me.uxbtnTodosNoInformes.Click, AddressOf Me.MarcarTodosNoInformes

            ' Both tables are passed ByRef and are replaced with new instances, so the fields must
            ' be passed rather than copies.
            PrepararActualizacionInformes(Me.myDataTableInformesSolvaza, Me.myDataTableInformesLocal, Me.iIdClienteAplicacion, Me.iIdOrigenImpresion, Me.iIdSociedad)

            CargaGrid(Me.myDataTableInformesSolvaza, Me.uxgrdInformes)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub Salir(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the selected grid rows as "Sí". A Nothing result from the selection helper is treated
    ''' as an empty selection. Rows marked "Eliminado" are skipped, so a report that is only local
    ''' can't be turned into an install.
    ''' </summary>
    Private Sub MarcarSiInformes(ByVal sender As Object, ByVal e As EventArgs)

        Dim registros As New List(Of DataRow)
        Dim registro As DataRow

        Try

            registros = CogeListaRegistrosSeleccionados(Me.uxgrdInformes)

            If registros Is Nothing Then

                MsgBox("Seleccione por lo menos un registros.", MsgBoxStyle.Information, "Información")
                Exit Sub

            End If

            For Each registro In registros

                If CStr(registro.Item("Actualizar")) <> "Eliminado" Then

                    registro.Item("Actualizar") = "Sí"

                End If

            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Marks every row of the merged table as "Sí", except the "Eliminado" rows. This works on the
    ''' table directly, so grid selection does not matter.
    ''' </summary>
    Private Sub MarcarTodosSiInformes(ByVal sender As Object, ByVal e As EventArgs)

        Dim registro As DataRow

        Try

            For Each registro In Me.myDataTableInformesSolvaza.Rows

                If CStr(registro.Item("Actualizar")) <> "Eliminado" Then

                    registro.Item("Actualizar") = "Sí"

                End If

            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the selected rows as "No", so ActualizarInformes skips them. "Eliminado" rows keep
    ''' their status, so their deletion can't be cancelled from here.
    ''' </summary>
    Private Sub MarcarNoInformes(ByVal sender As Object, ByVal e As EventArgs)

        Dim registros As New List(Of DataRow)
        Dim registro As DataRow

        Try

            registros = CogeListaRegistrosSeleccionados(Me.uxgrdInformes)

            If registros Is Nothing Then

                MsgBox("Seleccione por lo menos un registros.", MsgBoxStyle.Information, "Información")
                Exit Sub

            End If

            For Each registro In registros


                If CStr(registro.Item("Actualizar")) <> "Eliminado" Then

                    registro.Item("Actualizar") = "No"

                End If

            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Marks every row except the "Eliminado" rows as "No".
    ''' </summary>
    Private Sub MarcarTodosNoInformes(ByVal sender As Object, ByVal e As EventArgs)

        Dim registro As DataRow

        Try

            For Each registro In Me.myDataTableInformesSolvaza.Rows


                If CStr(registro.Item("Actualizar")) <> "Eliminado" Then

                    registro.Item("Actualizar") = "No"

                End If

            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Applies the marked changes with the summary message enabled. The form closes afterwards even
    ''' if the update logged an error partway through.
    ''' </summary>
    Private Sub Actualizar(ByVal sender As Object, ByVal e As EventArgs)

        ActualizarInformes(Me.myDataTableInformesSolvaza, Me.iIdClienteAplicacion, Me.iIdOrigenImpresion, True)
        Me.Close()

    End Sub

    Public Sub PrepararActualizacionInformes(ByRef dataTableInformesDistribucion As DataTable, ByRef dataTableInformesLocal As DataTable, ByVal idClienteAplicacion As Integer, ByVal idOrigenImpresion As Integer, ByVal idSociedad As Integer)

        Dim svrInformes As New GalvaraInformes.GalvaraInformesSrv
        Dim sReader As StringReader

        If GLOBAL_UsuarioNombre.ToLower() = "control" Then

            sReader = New StringReader(svrInformes.ObtenerInformesSinBinarios(GLOBAL_IdAplicacionDistribucion, idClienteAplicacion, _
                                                                                          idOrigenImpresion, idSociedad))

        Else

            sReader = New StringReader(svrInformes.ObtenerInformesSinBinariosPublicados(GLOBAL_IdAplicacionDistribucion, idClienteAplicacion, _
                                                                                          idOrigenImpresion, idSociedad))

        End If

        Dim ds As New DataSet
        ' The service returns XML text. Only its "Informes" table is used. If that table is
        ' absent, the reference is Nothing and the column additions below fail.
        ds.ReadXml(sReader)
        dataTableInformesDistribucion = ds.Tables("Informes")

        Dim parametros As New GestorParametros
        parametros.Add("@IdAplicacion", GLOBAL_IdAplicacionDistribucion)
        parametros.Add("@IdOrigenImpresion", idOrigenImpresion)
        If idSociedad > 0 Then
            parametros.Add("@IdSociedad", idSociedad)
        End If

        If GLOBAL_UsuarioNombre.ToLower() <> "control" Then
            parametros.Add("@Publicado", 1)
        End If
        ' @Personalizado = 0 limits the local list to non-personalised reports.
        parametros.Add("@Personalizado", 0)

        dataTableInformesLocal = Datos.Select("up_in_Informes_Select_SinBinarios", parametros)

        ' Columns.Add with a name only creates String columns. VersionLocal therefore holds either
        ' a version as text or "No existe", and ActualizarInformes uses IsNumeric on it to tell
        ' the two apart.
        dataTableInformesDistribucion.Columns.Add("VersionLocal")
        dataTableInformesDistribucion.Columns.Add("Actualizar")

        ComprobarVersionesEnDataTable(dataTableInformesDistribucion, dataTableInformesLocal)

    End Sub

    ''' <summary>
    ''' Fills VersionLocal and Actualizar for each service row by matching IdInforme against the
    ''' local list. Local rows with no match are appended as "Eliminado" rows with Version -1. The
    ''' local table is changed as a side effect: matched rows are removed from it. Errors are logged
    ''' and the merge stops where it failed.
    ''' </summary>
    Public Sub ComprobarVersionesEnDataTable(ByRef dataTableInformesDistribucion As DataTable, ByRef dataTableInformesLocal As DataTable)

        Try

            ' Both lists empty: there is nothing to compare.
            If dataTableInformesDistribucion.Rows.Count = 0 AndAlso dataTableInformesLocal.Rows.Count = 0 Then

                Exit Sub

            ElseIf dataTableInformesLocal.Rows.Count = 0 AndAlso dataTableInformesDistribucion.Rows.Count > 0 Then

                For Each rower As DataRow In dataTableInformesDistribucion.Rows
                    rower("VersionLocal") = "No existe"
                    rower("Actualizar") = "Sí"
                Next

            ElseIf dataTableInformesDistribucion.Rows.Count = 0 AndAlso dataTableInformesLocal.Rows.Count > 0 Then

                Dim newRow As DataRow

                For Each rower As DataRow In dataTableInformesLocal.Rows
                    newRow = dataTableInformesDistribucion.NewRow()
                    newRow.Item("IdInforme") = rower.Item("IdInforme")
                    newRow.Item("IdAplicacion") = rower.Item("IdAplicacion")
                    newRow.Item("Nombre") = rower.Item("Nombre")
                    newRow.Item("Descripcion") = rower.Item("Descripcion")
                    newRow.Item("FechaActualizacion") = rower.Item("FechaActualizacion")
                    ' A version of -1 marks a row that exists only locally.
                    newRow.Item("Version") = -1
                    newRow.Item("VersionLocal") = rower.Item("Version")
                    newRow.Item("Actualizar") = "Eliminado"
                    newRow.Item("Publicado") = rower.Item("Publicado")
                    newRow.Item("IdClienteAplicacion") = rower.Item("IdClienteAplicacion")
                    dataTableInformesDistribucion.Rows.Add(newRow)
                Next

            Else

                ' General case: a nested loop over both lists, costing service rows times
                ' remaining local rows.
                Dim encontrado As Boolean

                For Each rower As DataRow In dataTableInformesDistribucion.Rows

                    encontrado = False

                    For Each rowerLocal As DataRow In dataTableInformesLocal.Rows

                        If CInt(rower("IdInforme")) = CInt(rowerLocal("IdInforme")) Then


                            ' A null local version counts as 0. Example: service version 5 against
                            ' local 3 gives "Sí" with VersionLocal "3". Service 5 against local
                            ' null gives "Sí" too, with VersionLocal left empty.
                            If CInt(rower("Version")) > CInt(IsNullOrNothing(rowerLocal("Version"), 0)) Then
                                rower.Item("VersionLocal") = rowerLocal.Item("Version")
                                rower.Item("Actualizar") = "Sí"

                            ElseIf CInt(rower("Version")) = CInt(IsNullOrNothing(rowerLocal("Version"), 0)) Then
                                rower.Item("VersionLocal") = rowerLocal.Item("Version")
                                rower.Item("Actualizar") = "Actualizado"

                            ElseIf CInt(rower("Version")) < CInt(IsNullOrNothing(rowerLocal("Version"), 0)) Then
                                rower.Item("VersionLocal") = rowerLocal.Item("Version")
                                rower.Item("Actualizar") = "Actualizado"

                            End If
                            
                            encontrado = True
                            ' Removing the matched local row leaves only unmatched rows for the
                            ' append loop below. Exit For leaves the inner loop at once, so its
                            ' enumerator is not moved on over the changed collection.
                            rowerLocal.Delete()
                            dataTableInformesLocal.AcceptChanges()
                            Exit For
                        End If
                        
                    Next

                    ' No local row matched this IdInforme, so the report is new and is marked for
                    ' install.
                    If Not encontrado Then
                        rower.Item("VersionLocal") = "No existe"
                        rower.Item("Actualizar") = "Sí"
                    End If

                Next

                Dim newRow As DataRow

                ' Whatever is left in the local table was never matched by a service report, and
                ' is appended for deletion.
                For Each rower As DataRow In dataTableInformesLocal.Rows
                    newRow = dataTableInformesDistribucion.NewRow()
                    newRow.Item("IdInforme") = rower.Item("IdInforme")
                    newRow.Item("IdAplicacion") = rower.Item("IdAplicacion")
                    newRow.Item("Nombre") = rower.Item("Nombre")
                    newRow.Item("Descripcion") = rower.Item("Descripcion")
                    newRow.Item("FechaActualizacion") = rower.Item("FechaActualizacion")
                    newRow.Item("Version") = -1
                    newRow.Item("VersionLocal") = rower.Item("Version")
                    newRow.Item("Actualizar") = "Eliminado"
                    newRow.Item("Publicado") = rower.Item("Publicado")
                    newRow.Item("IdClienteAplicacion") = rower.Item("IdClienteAplicacion")
                    dataTableInformesDistribucion.Rows.Add(newRow)
                Next

            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Applies each row's Actualizar status to the local database. "Sí" reinstalls the report and
    ''' all its child data. "Eliminado" removes the report or just its link to this print origin.
    ''' Every other status is ignored. Rows are updated as it goes, counts are kept, and a summary
    ''' is shown only when mostrarMensaje is True. An exception is logged and stops the loop, but
    ''' rows already processed stay written.
    ''' </summary>
    Public Sub ActualizarInformes(ByRef dataTableInformesSolvaza As DataTable, ByVal idClienteAplicacion As Integer, ByVal idOrigenImpresion As Integer, ByVal mostrarMensaje As Boolean)

        'Variables para saber al final cuantos registros se han actualizado
        Dim registrosActualizados As Integer
        ' Both counters start at 0 and feed only the final message.
        Dim registrosEliminados As Integer

        Dim svrInformes As New GalvaraInformes.GalvaraInformesSrv

        Try

            Me.Cursor = Cursors.WaitCursor

            'Se recorre una copia de las filas, ya que los informes eliminados se quitan de la tabla dentro del bucle
            For Each rowerSolvaza As DataRow In dataTableInformesSolvaza.Rows.Cast(Of DataRow)().ToList()

                ' A "Sí" row fetches everything for the report: the binaries, the print-origin
                ' link, the data types, queries, substitutions, Word tables, images, parameters
                ' and filters.
                If CStr(rowerSolvaza.Item("Actualizar")) = "Sí" Then

                    'Obtenemos toda la información del informe y las consultas de la base de datos para posteriormente 
                    'insertarlo en la base de datos del cliente

                    Dim sReader As New StringReader(svrInformes.ObtenerInformesTodo(rowerSolvaza.Item("IdInforme"), _
                                                                               idOrigenImpresion, GLOBAL_IdAplicacionDistribucion, _
                                                                               idClienteAplicacion))

                    Dim ds As New DataSet
                    ds.ReadXml(sReader)

                    ' A report with missing or empty key tables is reported by name and skipped.
                    ' The loop goes on with the next row, and this row keeps its "Sí" status.
                    If ds Is Nothing OrElse FaltanTablasInforme(ds) Then

                        MsgBox("No se ha cargado correctamente los datos del informe " & CStr(rowerSolvaza.Item("Nombre")) & ".", MsgBoxStyle.Exclamation, "Actualizar")


                    Else


                        Dim dataTableInforme, dataTableInformesOrigenesImpresion, dataTableOrigenesImpresion, _
                            dataTableInformesOrigenesImpresionTiposDato, dataTableTiposDato, dataTableConsultas, _
                            dataTableSustituciones, dataTableTablasWord, dataTableTablasWordPersonalizado, dataTableImagenes, _
                            dataTableParametros, dataTableFiltros As DataTable

                        dataTableInforme = ds.Tables("Informes")
                        dataTableInformesOrigenesImpresion = ds.Tables("Informes_OrigenesImpresion")
                        dataTableOrigenesImpresion = ds.Tables("OrigenesImpresion")
                        dataTableInformesOrigenesImpresionTiposDato = ds.Tables("Informes_OrigenesImpresion_TiposDato")
                        dataTableTiposDato = ds.Tables("TiposDato")
                        dataTableConsultas = ds.Tables("Consultas")
                        dataTableSustituciones = ds.Tables("Sustituciones")
                        dataTableTablasWord = ds.Tables("TablasWord")
                        dataTableTablasWordPersonalizado = ds.Tables("TablasWordPersonalizado")
                        dataTableImagenes = ds.Tables("Imagenes")
                        dataTableParametros = ds.Tables("Parametros")
                        dataTableFiltros = ds.Tables("Filtros")

                        'Se comprueba si el registro existe en la BBDD o se ha eliminado y se inserta o actualiza
                        Dim parameters As New GestorParametros
                        parameters.Add("@IdInforme", rowerSolvaza.Item("IdInforme"))
                        parameters.Add("@IdAplicacion", rowerSolvaza.Item("IdAplicacion"))
                        ' The report binaries come from the downloaded data, not from the grid
                        ' row, because the grid list was loaded without binaries. The descriptive
                        ' fields come from the grid row.
                        parameters.Add("@Informe", dataTableInforme.Rows(0).Item("Informe"), SqlDbType.VarBinary)
                        parameters.Add("@InformeBeta", dataTableInforme.Rows(0).Item("InformeBeta"), SqlDbType.VarBinary)
                        parameters.Add("@Nombre", rowerSolvaza.Item("Nombre"))
                        parameters.Add("@Descripcion", rowerSolvaza.Item("Descripcion"))
                        parameters.Add("@FechaActualizacion", rowerSolvaza.Item("FechaActualizacion"))
                        parameters.Add("@Version", rowerSolvaza.Item("Version"))
                        parameters.Add("@IdClienteAplicacion", rowerSolvaza.Item("IdClienteAplicacion"))
                        parameters.Add("@Publicado", rowerSolvaza.Item("Publicado"))
                        parameters.Add("@PermitePaginacion", rowerSolvaza.Item("PermitePaginacion"))
                        parameters.Add("@Comprimido", rowerSolvaza.Item("Comprimido"))
                        parameters.Add("@FuncionExterna", dataTableInforme.Rows(0).Item("FuncionExterna"))
                        parameters.Add("@Ensamblado", dataTableInforme.Rows(0).Item("Ensamblado"))
                        parameters.Add("@Clase", dataTableInforme.Rows(0).Item("Clase"))
                        parameters.Add("@Funcion", dataTableInforme.Rows(0).Item("Funcion"))
                        parameters.Add("@EjecucionPosteriorGeneracion", dataTableInforme.Rows(0).Item("EjecucionPosteriorGeneracion"), SqlDbType.VarChar)
                        parameters.Add("@GeneracionDatosEnvioCorreo", dataTableInforme.Rows(0).Item("GeneracionDatosEnvioCorreo"), SqlDbType.VarChar)
                        parameters.Add("@ReferenciasFuncionExterna", dataTableInforme.Rows(0).Item("ReferenciasFuncionExterna"), SqlDbType.VarChar)
                        parameters.Add("@CodigoFuncionExterna", dataTableInforme.Rows(0).Item("CodigoFuncionExterna"), SqlDbType.VarChar)
                        parameters.Add("@FormularioConfiguracion", dataTableInforme.Rows(0).Item("FormularioConfiguracion"), SqlDbType.VarChar)

                        Dim tipoActualizacion As Byte

                        ' A non-numeric VersionLocal ("No existe", or empty when the local version
                        ' was null) means the report was not matched at load time. The existence
                        ' check is done again before choosing insert or update. A numeric
                        ' VersionLocal means the report was matched, so an update is enough.
                        If Not IsNumeric(rowerSolvaza.Item("VersionLocal")) Then

                            If Datos.Select("up_in_Informes_Select", "@IdInforme", rowerSolvaza.Item("IdInforme")).Rows.Count = 0 Then

                                Execute("up_in_Informes_Insert", parameters)
                                tipoActualizacion = 0

                            Else

                                Execute("up_in_Informes_Update", parameters)
                                tipoActualizacion = 1

                            End If

                        Else
                            Execute("up_in_Informes_Update", parameters)
                            tipoActualizacion = 1

                        End If

                        ' Runs the report's optional post-update SQL through a stored procedure.
                        ' The second argument tells it whether the report was inserted (0) or
                        ' updated (1). Null or empty text skips this step.
                        If Not dataTableInforme.Rows(0).IsNull("EjecucionPosteriorActualizacion") AndAlso CStr(dataTableInforme.Rows(0).Item("EjecucionPosteriorActualizacion")) <> String.Empty Then
                            Dim parametros As New GestorParametros

                            parametros.Add("@IdInforme", CStr(dataTableInforme.Rows(0).Item("IdInforme")))
                            parametros.Add("@IdTipoActualizacion", tipoActualizacion)
                            parametros.Add("@SQL", CStr(dataTableInforme.Rows(0).Item("EjecucionPosteriorActualizacion")))

                            Execute("up_in_Informes_EjecucionPosteriorActualizacion", parametros)
                        End If

                        ' Only the first row of the downloaded print-origin link is used. If no
                        ' local link has its id, the link is inserted.
                        Dim dataTableInformesOrigenesImpresionSQLServer As DataTable = Datos.Select("up_in_Informes_OrigenesImpresion_Select", _
                                                                                                "@IdInformeOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0).Item("IdInformeOrigenImpresion"))

                        If dataTableInformesOrigenesImpresionSQLServer.Rows.Count = 0 Then

                            Dim parametrosInformeOrigenImpresion As New GestorParametros
                            parametrosInformeOrigenImpresion.Add("@IdInformeOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0).Item("IdInformeOrigenImpresion"))
                            parametrosInformeOrigenImpresion.Add("@IdInforme", dataTableInformesOrigenesImpresion.Rows(0).Item("IdInforme"))
                            parametrosInformeOrigenImpresion.Add("@IdOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0).Item("IdOrigenImpresion"))
                            parametrosInformeOrigenImpresion.Add("@IdSociedad", dataTableInformesOrigenesImpresion.Rows(0).Item("IdSociedad"))

                            Execute("up_in_Informes_OrigenesImpresion_Insert", parametrosInformeOrigenImpresion)

                        Else

                            ' A local link whose id equals the downloaded one is updated, and any
                            ' other returned local link is deleted.
                            For Each rowerInformesOrigenesImpresionSQLServer As DataRow In dataTableInformesOrigenesImpresionSQLServer.Rows

                                If CInt(rowerInformesOrigenesImpresionSQLServer.Item("IdInformeOrigenImpresion")) = CInt(dataTableInformesOrigenesImpresion.Rows(0).Item("IdInformeOrigenImpresion")) Then

                                    Dim parametrosInformeOrigenImpresion As New GestorParametros
                                    parametrosInformeOrigenImpresion.Add("@IdInformeOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0).Item("IdInformeOrigenImpresion"))
                                    parametrosInformeOrigenImpresion.Add("@IdInforme", dataTableInformesOrigenesImpresion.Rows(0).Item("IdInforme"))
                                    parametrosInformeOrigenImpresion.Add("@IdOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0).Item("IdOrigenImpresion"))
                                    parametrosInformeOrigenImpresion.Add("@IdSociedad", dataTableInformesOrigenesImpresion.Rows(0).Item("IdSociedad"))

                                    Execute("up_in_Informes_OrigenesImpresion_Update", parametrosInformeOrigenImpresion)
                                Else

                                    Execute("up_in_Informes_OrigenesImpresion_Delete", "@IdInformeOrigenImpresion", rowerInformesOrigenesImpresionSQLServer.Item("IdInformeOrigenImpresion"))

                                End If

                            Next

                        End If

                        'Insertar origen impresión (si no existe)
                        Dim parametrosOrigenImpresion As New GestorParametros
                        parametrosOrigenImpresion.Add("@IdOrigenImpresion", Me.iIdOrigenImpresion)
                        parametrosOrigenImpresion.Add("@Nombre", dataTableOrigenesImpresion.Rows(0).Item("Nombre"))
                        parametrosOrigenImpresion.Add("@IdAplicacion", dataTableOrigenesImpresion.Rows(0).Item("IdAplicacion"))

                        If Datos.Select("up_in_OrigenesImpresion_Select", "@IdOrigenImpresion", Me.iIdOrigenImpresion).Rows.Count = 0 Then
                            Execute("up_in_OrigenesImpresion_Insert", parametrosOrigenImpresion)
                        Else
                            Execute("up_in_OrigenesImpresion_Update", parametrosOrigenImpresion)
                        End If

                        'Se borran los tipos de datos usados en informes del origen de impresión (los tipos de datos que estaban sin informes han podido eliminarse) 
                        'para insertarlos de nuevo
                        Execute("up_in_Informes_OrigenesImpresion_TiposDato_Delete_IdInforme", "@IdInforme", rowerSolvaza.Item("IdInforme"), "@IdOrigenImpresion", Me.iIdOrigenImpresion)

                        For Each rowerInformesOrigenesImpresionesTiposDato As DataRow In dataTableInformesOrigenesImpresionTiposDato.Rows

                            Dim parametrosTiposDato As New GestorParametros
                            parametrosTiposDato.Add("@IdInformeOrigenImpresionTipoDato", rowerInformesOrigenesImpresionesTiposDato.Item("IdInformeOrigenImpresionTipoDato"))
                            parametrosTiposDato.Add("@IdInformeOrigenImpresion", rowerInformesOrigenesImpresionesTiposDato.Item("IdInformeOrigenImpresion"))
                            parametrosTiposDato.Add("@IdTipoDato", rowerInformesOrigenesImpresionesTiposDato.Item("IdTipoDato"))
                            parametrosTiposDato.Add("@IdConsulta", rowerInformesOrigenesImpresionesTiposDato.Item("IdConsulta"))

                            Execute("up_in_Informes_OrigenesImpresion_TiposDato_Insert", parametrosTiposDato)

                        Next

                        Dim parametrosTipoDatoAux As GestorParametros

                        ' Data types are upserted and never deleted here, because other reports
                        ' may share them.
                        For Each rowerTipoDato As DataRow In dataTableTiposDato.Rows

                            parametrosTipoDatoAux = New GestorParametros


                            parametrosTipoDatoAux.Add("@IdTipoDato", rowerTipoDato.Item("IdTipoDato"))
                            parametrosTipoDatoAux.Add("@Nombre", rowerTipoDato.Item("Nombre"))
                            parametrosTipoDatoAux.Add("@NombreTabla", rowerTipoDato.Item("NombreTabla"))
                            parametrosTipoDatoAux.Add("@NombreParametro", rowerTipoDato.Item("NombreParametro"))
                            parametrosTipoDatoAux.Add("@CampoValor", rowerTipoDato.Item("CampoValor"))
                            parametrosTipoDatoAux.Add("@IdAplicacion", rowerTipoDato.Item("IdAplicacion"))

                            If Datos.Select("up_in_TiposDato_Select", "@IdTipoDato", rowerTipoDato.Item("IdTipoDato")).Rows.Count = 0 Then

                                Execute("up_in_TiposDato_Insert", parametrosTipoDatoAux)

                            Else
                                Execute("up_in_TiposDato_Update", parametrosTipoDatoAux)

                            End If

                        Next

                        'Se borran las sustituciones del informe
                        Execute("up_in_Sustituciones_Delete_IdInforme", "@IdInforme", rowerSolvaza.Item("IdInforme"))

                        'Se insertan las sustituciones del informe
                        For Each rower As DataRow In dataTableSustituciones.Rows

                            Dim parametrosSustituciones As New GestorParametros
                            parametrosSustituciones.Add("@IdSustitucion", rower.Item("IdSustitucion"))
                            parametrosSustituciones.Add("@IdConsulta", rower.Item("IdConsulta"))
                            parametrosSustituciones.Add("@TextoBuscado", rower.Item("TextoBuscado"))
                            parametrosSustituciones.Add("@CampoValor", rower.Item("CampoValor"))

                            Execute("up_in_Sustituciones_Insert", parametrosSustituciones)

                        Next

                        'Se borran las tablas Word del informe
                        Execute("up_in_TablasWord_Delete_IdInforme", "@IdInforme", rowerSolvaza.Item("IdInforme"))

                        'Se insertan las tablas Word del informe
                        For Each rower As DataRow In dataTableTablasWord.Rows

                            Dim parametrosTablaWord As New GestorParametros
                            parametrosTablaWord.Add("@IdTablaWord", rower.Item("IdTablaWord"))
                            parametrosTablaWord.Add("@IdConsulta", rower.Item("IdConsulta"))
                            parametrosTablaWord.Add("@Nombre", rower.Item("Nombre"))
                            parametrosTablaWord.Add("@Indice", rower.Item("Indice"))
                            parametrosTablaWord.Add("@RegistroInicio", rower.Item("RegistroInicio"))
                            parametrosTablaWord.Add("@Personalizado", rower.Item("Personalizado"))
                            parametrosTablaWord.Add("@AñadirFilasAlFinal", rower.Item("AñadirFilasAlFinal"))


                            Execute("up_in_TablasWord_Insert", parametrosTablaWord)

                        Next

                        ' Queries follow the same delete-then-insert pattern, in the order the
                        ' stored procedures are called here.
                        Execute("up_in_Consultas_Delete_IdInforme", "@IdInforme", rowerSolvaza.Item("IdInforme"))

                        For Each rower As DataRow In dataTableConsultas.Rows

                            Dim parametrosConsultas As New GestorParametros

                            parametrosConsultas.Add("@IdConsulta", rower.Item("IdConsulta"))
                            parametrosConsultas.Add("@Nombre", rower.Item("Nombre"))
                            parametrosConsultas.Add("@EsProcedimiento", rower.Item("EsProcedimiento"))
                            parametrosConsultas.Add("@NombreProcedimiento", rower.Item("NombreProcedimiento"))
                            parametrosConsultas.Add("@ClausulaSelectFrom", rower.Item("ClausulaSelectFrom"))
                            parametrosConsultas.Add("@ClausulaWhere", rower.Item("ClausulaWhere"))
                            parametrosConsultas.Add("@OtrasClausulas", rower.Item("OtrasClausulas"))
                            parametrosConsultas.Add("@IdInforme", rower.Item("IdInforme"))

                            Execute("up_in_Consultas_Insert", parametrosConsultas)

                        Next

                        'Se borran las tablas Word personalizadas del informe
                        Execute("up_in_TablasWordPersonalizado_Delete_IdInforme", "@IdInforme", rowerSolvaza.Item("IdInforme"))

                        'Se insertan las tablas Word personalizadas del informe
                        For Each rower As DataRow In dataTableTablasWordPersonalizado.Rows

                            Dim parametrosTablaWord As New GestorParametros
                            parametrosTablaWord.Add("@IdTablaWordPersonalizado", rower.Item("IdTablaWordPersonalizado"))
                            parametrosTablaWord.Add("@IdTablaWord", rower.Item("IdTablaWord"))
                            parametrosTablaWord.Add("@IndiceColumna", rower.Item("IndiceColumna"))
                            parametrosTablaWord.Add("@CampoValor", rower.Item("CampoValor"))

                            Execute("up_in_TablasWordPersonalizado_Insert", parametrosTablaWord)

                        Next

                        ' Images follow the same delete-then-insert pattern, keyed by IdInforme.
                        Execute("up_in_Imagenes_Delete_IdInforme", "@IdInforme", rowerSolvaza.Item("IdInforme"))

                        For Each rower As DataRow In dataTableImagenes.Rows

                            Dim parametrosTablaWord As New GestorParametros

                            parametrosTablaWord.Add("@IdImagen", rower.Item("IdImagen"))
                            parametrosTablaWord.Add("@IdConsulta", rower.Item("IdConsulta"))
                            parametrosTablaWord.Add("@CampoValor", rower.Item("CampoValor"))
                            parametrosTablaWord.Add("@Descripcion", rower.Item("Descripcion"))
                            parametrosTablaWord.Add("@Nombre", rower.Item("Nombre"))

                            parametrosTablaWord.Add("@RedimensionarPorcentaje", rower.Item("RedimensionarPorcentaje"))
                            parametrosTablaWord.Add("@PorcentajeAlto", rower.Item("PorcentajeAlto"))
                            parametrosTablaWord.Add("@PorcentajeAncho", rower.Item("PorcentajeAncho"))

                            parametrosTablaWord.Add("@Alto", rower.Item("Alto"))
                            parametrosTablaWord.Add("@Ancho", rower.Item("Ancho"))

                            parametrosTablaWord.Add("@IndiceTabla", rower.Item("IndiceTabla"))
                            parametrosTablaWord.Add("@FilaTabla", rower.Item("FilaTabla"))
                            parametrosTablaWord.Add("@ColumnaTabla", rower.Item("ColumnaTabla"))

                            parametrosTablaWord.Add("@AgregarVerticalmente", rower.Item("AgregarVerticalmente"))

                            parametrosTablaWord.Add("@IdTipoUbicacion", rower.Item("IdTipoUbicacion"))
                            parametrosTablaWord.Add("@OrigenBaseDatos", rower.Item("OrigenBaseDatos"))

                            Execute("up_in_Imagenes_Insert", parametrosTablaWord)

                        Next

                        'Se borran los parámetros del informe
                        Execute("up_in_Parametros_Delete_IdInforme", "@IdInforme", rowerSolvaza.Item("IdInforme"))

                        'Se insertan los parámetros del informe
                        For Each rower As DataRow In dataTableParametros.Rows

                            Dim parametrosParametros As New GestorParametros
                            parametrosParametros.Add("@IdParametro", rower.Item("IdParametro"))
                            parametrosParametros.Add("@IdInforme", rower.Item("IdInforme"))
                            parametrosParametros.Add("@CampoValor", rower.Item("CampoValor"))
                            parametrosParametros.Add("@Orden", rower.Item("Orden"))

                            Execute("up_in_Parametros_Insert", parametrosParametros)

                        Next

                        'Filtros
                        Dim dataTableFiltrosOrigen As DataTable = Datos.Select("up_in_OrigenesImpresion_Filtros_Select", "@IdOrigenImpresion", Me.iIdOrigenImpresion)

                        For Each rowerFiltro As DataRow In dataTableFiltros.Rows

                            Dim parametrosFiltros As New GestorParametros


                            parametrosFiltros.Add("@IdOrigenImpresionFiltro", rowerFiltro("IdOrigenImpresionFiltro"))
                            parametrosFiltros.Add("@IdOrigenImpresion", Me.iIdOrigenImpresion)
                            parametrosFiltros.Add("@Nombre", rowerFiltro("Nombre"))
                            parametrosFiltros.Add("@ProcedimientoSelect", rowerFiltro("ProcedimientoSelect"))
                            parametrosFiltros.Add("@RegistroNombre", rowerFiltro("RegistroNombre"))
                            parametrosFiltros.Add("@RegistroId", rowerFiltro("RegistroId"))
                            parametrosFiltros.Add("@RegistroIdOrigenImpresion", rowerFiltro("RegistroIdOrigenImpresion"))
                            parametrosFiltros.Add("@Formulario", rowerFiltro("Formulario"))
                            parametrosFiltros.Add("@ParametroBuscar", rowerFiltro("ParametroBuscar"))
                            parametrosFiltros.Add("@ParametroFiltrado", rowerFiltro("ParametroFiltrado"))
                            parametrosFiltros.Add("@ParametroFiltradoValor", rowerFiltro("ParametroFiltradoValor"))
                            parametrosFiltros.Add("@ParametroCadenaIds", rowerFiltro("ParametroCadenaIds"))

                            ' The check uses the local list read before this loop, so it reflects
                            ' the state before any filter was inserted.
                            If dataTableFiltrosOrigen.Select("IdOrigenImpresionFiltro=" & rowerFiltro("IdOrigenImpresionFiltro").ToString).Length = 0 Then

                                Execute("up_in_OrigenesImpresion_Filtros_Insert", parametrosFiltros)

                            Else

                                Execute("up_in_OrigenesImpresion_Filtros_Update", parametrosFiltros)

                            End If

                        Next

                        ' Example: the local filters are 1, 2 and 3, and the download has 2 and 4.
                        ' Filter 2 is updated, 4 is inserted and 1 and 3 are deleted.
                        For Each rowerFiltro As DataRow In dataTableFiltrosOrigen.Rows

                            If dataTableFiltros.Select("IdOrigenImpresionFiltro=" & rowerFiltro("IdOrigenImpresionFiltro").ToString).Length = 0 Then

                                Execute("up_in_OrigenesImpresion_Filtros_Delete", "@IdOrigenImpresionFiltro", rowerFiltro("IdOrigenImpresionFiltro"))

                            End If

                        Next


                        'Por último se actualiza la versión local
                        rowerSolvaza.Item("VersionLocal") = rowerSolvaza.Item("Version")
                        ' Once the row is "Actualizado", running the update again skips it unless
                        ' it is marked "Sí" again.
                        rowerSolvaza.Item("Actualizar") = "Actualizado"

                        registrosActualizados += 1

                    End If

                ElseIf CStr(rowerSolvaza.Item("Actualizar")) = "Eliminado" Then

                    'Se vuelve a obtener los tipos de dato de un informe, ya que ese tipo de dato solo es usado por ese informe 
                    'y ya se no se usará (ya que se ha eliminado el informe de la base de datos), para después borrarlo de la BBDD,
                    'ya que si no existiera informe con ese tipo de dato una sustitución de tablas Word crearía errores
                    Dim dataTableTiposDato As New DataTable

                    ' The data types used by the report on this origin are read before any
                    ' deletion, while the link rows that find them still exist. They are then
                    ' passed to the cleanup of unused data types.
                    dataTableTiposDato = Datos.Select("up_in_Informes_OrigenesImpresion_TiposDato_Select_TiposDato", "@IdInforme", rowerSolvaza.Item("IdInforme"), _
                                                "@IdOrigenImpresion", Me.iIdOrigenImpresion)

                    If dataTableTiposDato Is Nothing Then
                        MsgBox("No se ha cargado correctamente los tipos de dato del informe " & CStr(rowerSolvaza.Item("Nombre")) & " para su eliminación.", MsgBoxStyle.Exclamation, "Actualizar")
                    Else

                        Dim dataTableInformesOrigenesImpresion As DataTable = Datos.Select("up_in_Informes_OrigenesImpresion_Select", "@IdInforme", rowerSolvaza.Item("IdInforme"))
                        ' Example: with origin 7 and the report linked to origins 7 and 9, the
                        ' filter "<> 7" leaves one row. Only the link to origin 7 is deleted and
                        ' the report stays for origin 9. If origin 7 is the report's only link,
                        ' the whole report is deleted.
                        dataTableInformesOrigenesImpresion.DefaultView.RowFilter = "IdOrigenImpresion <> " & Me.iIdOrigenImpresion

                        If dataTableInformesOrigenesImpresion.DefaultView.ToTable.Rows.Count > 0 Then

                            dataTableInformesOrigenesImpresion.DefaultView.RowFilter = "IdOrigenImpresion = " & Me.iIdOrigenImpresion

                            ' The link is deleted only when exactly one row for this origin is
                            ' found.
                            If dataTableInformesOrigenesImpresion.DefaultView.ToTable.Rows.Count = 1 Then

                                Execute("up_in_Informes_OrigenesImpresion_Delete", "@IdInformeOrigenImpresion", dataTableInformesOrigenesImpresion.DefaultView.ToTable.Rows(0).Item("IdInformeOrigenImpresion"))

                            End If

                        Else


                            Execute("up_in_Informes_Delete", "@IdInforme", rowerSolvaza.Item("IdInforme"))

                        End If

                        ' The origin and the data types are removed only if the stored procedures
                        ' find them unused, so calling these after every deletion is harmless.
                        Execute("up_in_OrigenesImpresion_Delete_NoUsados", "@IdOrigenImpresion", Me.iIdOrigenImpresion)

                        For Each rowerTiposDato As DataRow In dataTableTiposDato.Rows

                            Execute("up_in_TiposDato_Delete_NoUsados", "@IdTipoDato", CInt(rowerTiposDato.Item("IdTipoDato")))

                        Next

                        'Por último se elimina el informe del grid
                        rowerSolvaza.Delete()

                        registrosEliminados += 1

                    End If

                End If

            Next

            ' Commits the status changes and the row deletions made in the loop on the table the
            ' grid shows.
            dataTableInformesSolvaza.AcceptChanges()

            Me.Cursor = Cursors.Default

            If mostrarMensaje Then

                ' Nothing counted means no "Sí" row was written and no "Eliminado" row was
                ' removed, even if rows were marked.
                If registrosActualizados = 0 AndAlso registrosEliminados = 0 Then
                    MsgBox("No se ha actualizado ningún informe.", MsgBoxStyle.Information, "Actualización")

                Else
                    MsgBox("Se han actualizado " & CStr(registrosActualizados) & " y se han eliminado " & CStr(registrosEliminados) & " informes.", MsgBoxStyle.Information, "Actualización")

                End If

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when any of the 12 tables that ActualizarInformes reads is absent from the
    ''' DataSet, or when one of the first three tables has no rows. Those three are read at Rows(0),
    ''' so an empty one would throw. The other tables may be empty.
    ''' </summary>
    Private Function FaltanTablasInforme(ByVal ds As DataSet) As Boolean
        For Each nombre As String In New String() {"Informes", "Informes_OrigenesImpresion", "OrigenesImpresion", _
                                                   "Informes_OrigenesImpresion_TiposDato", "TiposDato", "Consultas", _
                                                   "Sustituciones", "TablasWord", "TablasWordPersonalizado", "Imagenes", _
                                                   "Parametros", "Filtros"}
            If ds.Tables(nombre) Is Nothing Then Return True
        Next
        For Each nombre As String In New String() {"Informes", "Informes_OrigenesImpresion", "OrigenesImpresion"}
            If ds.Tables(nombre).Rows.Count = 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Toggles the status of the current row. An empty grid does nothing. Setting "Actualizado"
    ''' back to "Sí" lets the user reinstall the same version, and because VersionLocal is numeric,
    ''' that reinstall goes through the update path.
    ''' </summary>
    Private Sub uxgrdInformes_CellDoubleClick(ByVal sender As Object, ByVal e As EventArgs) _
        Handles uxgrdInformes.CellDoubleClick
        Try
            Dim _dataRow As DataRow
            If uxgrdInformes.Rows.Count > 0 Then
                _dataRow = CogeRegistroActual(uxgrdInformes)
                ' Double-click turns No or Actualizado into Sí. Sí becomes No, and Eliminado is kept.
                If CStr(_dataRow.Item("Actualizar")) = "No" OrElse CStr(_dataRow.Item("Actualizar")) = "Actualizado" Then
                    _dataRow.Item("Actualizar") = "Sí"
                ElseIf CStr(_dataRow.Item("Actualizar")) <> "Eliminado" Then
                    _dataRow.Item("Actualizar") = "No"
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
