Imports System.Reflection
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Impresiones
Imports Recursos.Comun.WindowsAPI
Imports Recursos.Declaraciones

''' <summary>
''' Lets the user pick files for reports of one print origin, run each report's import routine on
''' them, and keep the local report catalogue in step with a remote report service. On load it reads
''' the client-application id from configuration, fills the reports grid, prepares an empty
''' in-memory files table and asks the service whether updates exist. Clicking the add column of a
''' report appends the chosen files to the files table, copying that report's assembly, class and
''' function. Guardar then loads each assembly by reflection and calls the named static function
''' with a GestorDocumentos built per file. ActualizarInformes downloads a report's full definition
''' and rewrites its local rows; the update dialog's closing makes this form reload the list and
''' check again.
''' </summary>
Public Class InformesImportacionForm

#Region "Declaraciones"

    ''' <summary>
    ''' Report list for the current print origin, filled by CargarInformes and bound to
    ''' uxgrdInformes; ComprobarActualizaciones reads its IdInforme and Version columns to build the
    ''' version string sent to the service.
    ''' </summary>
    Private myDataTableInformes As DataTable
    ''' <summary>
    ''' Files waiting to be imported, one row per chosen file, with the report's Ensamblado, Clase
    ''' and Funcion copied in so Guardar needs no lookup back into the report list.
    ''' </summary>
    Private myDataTableArchivos As DataTable
    ''' <summary>
    ''' Read at load from the configuration value IdClienteAplicacionDistribucion and passed to the
    ''' update check and to the update dialog.
    ''' </summary>
    Private iIdClienteAplicacion As Integer
    Private iIdOrigenImpresion As Integer
    Private iIdSociedad As Integer
    Private iIdTipoPropietario As Integer
    Private iIdPropietario As Integer
    ''' <summary>
    ''' Declared WithEvents so that its FormClosed event reaches this form; each Actualizar click
    ''' assigns a new instance, and the handler then follows that new dialog.
    ''' </summary>
    Private WithEvents myInformesActualizacionForm As InformesActualizacionForm

    ''' <summary>
    ''' Reflection state kept at form level and overwritten for each file row in Guardar; only the
    ''' last loaded assembly and matched type remain afterwards.
    ''' </summary>
    Dim myAssembly As Assembly
    Dim myInstance As Object
    Dim myType As Type
    ''' <summary>
    ''' Argument array for InvokeMember; Guardar sizes it to one element before each call and sets
    ''' it back to Nothing after.
    ''' </summary>
    Dim myListaParametros() As Object

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Must be set to a non-zero value before the form loads; with zero the load handler shows a
    ''' warning and stops before any button handler is attached.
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
    ''' Only values above zero filter the report list by company; the value is also passed unchanged
    ''' to the update check and to the update dialog.
    ''' </summary>
    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal Value As Integer)
            iIdSociedad = Value
        End Set
    End Property

    ''' <summary>
    ''' When non-zero, each successfully imported file is also offered to Archivos2ModiForm for this
    ''' owner type; zero skips that step.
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
    ''' Passed as GestorDocumentos.Id to every import function called by Guardar.
    ''' </summary>
    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal Value As Integer)
            iIdPropietario = Value
        End Set
    End Property

#End Region

#Region "Eventos formulario"

    ''' <summary>
    ''' Order matters: the origin check and the configuration read come first, because the buttons
    ''' are wired only after both pass, and ComprobarActualizaciones needs the table that
    ''' CargarInformes fills.
    ''' </summary>
    Private Sub InformesImpresion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim myDataTable As DataTable

        Try
            CargaIconos(Me)

            ' Leaving here also leaves Actualizar, Guardar and Salir without handlers, so the form
            ' stays open but its buttons do nothing.
            If iIdOrigenImpresion = 0 Then
                MsgBox("No se ha especificado el IdOrigenImpresion.", MsgBoxStyle.Exclamation, "Error")
                Exit Sub
            End If

            ' Expects at least one row with a Valor column; with no table or no rows the form
            ' shows a warning and stops loading.
            myDataTable = Datos.Select("up_Configuracion_Select", "@Nombre", "IdClienteAplicacionDistribucion")
            If myDataTable Is Nothing OrElse myDataTable.Rows.Count = 0 Then
                MsgBox("No se han cargado correctamente los datos del formulario.", MsgBoxStyle.Exclamation, "Error")
                Exit Sub
            End If
            ' Valor is converted implicitly to Integer; a non-numeric value throws and is logged
            ' by the Catch below.
            iIdClienteAplicacion = myDataTable.Rows(0)("Valor")

            ' Eventos botones
            AddHandler uxbtnActualizar.Click, AddressOf Actualizar
            AddHandler uxbtnGuardar.Click, AddressOf Guardar
            AddHandler uxbtnSalir.Click, AddressOf Salir

            ' Files table and update check depend on the reports being loaded first;
            ' CargarArchivos only builds the empty structure.
            CargarInformes()
            CargarArchivos()
            ComprobarActualizaciones()

            uxColumnAñadir.Image = CType(GLOBAL_ResourceManager.GetObject("Bajar16"), Image)
            uxColumnEliminarArchivos.Image = CType(GLOBAL_ResourceManager.GetObject("CheckNo16"), Image)

            ' Runs last so the size limits apply after the grids and images are set.
            ControlarResolucion()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the update dialog modally with the same client, origin and company ids this form uses;
    ''' when it closes, the FormClosed handler reloads the reports and repeats the update check.
    ''' </summary>
    Private Sub Actualizar(ByVal sender As Object, ByVal e As System.EventArgs)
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
    ''' Imports every row of the files table in order: locate the assembly under GLOBAL_Ruta, find a
    ''' class whose full name ends with "." plus the row's Clase, and call its static method named
    ''' in Funcion with a one-element GestorDocumentos argument. A file reported in use is skipped
    ''' and remembered so the final message says the import was partial. Rows stay in the files
    ''' table afterwards, so a second click imports them again.
    ''' </summary>
    Private Sub Guardar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim bArchivosEnUso As Boolean

        Try
            ' Each row carries its own Ensamblado, Clase and Funcion, so files of different
            ' reports can be imported in one pass.
            For Each dataRowArchivos As DataRow In myDataTableArchivos.Rows
                ' Ensamblado is a file name relative to GLOBAL_Ruta; for example Ensamblado
                ' "Importar.dll" with GLOBAL_Ruta "C:\App" is looked up as "C:\App\Importar.dll".
                If My.Computer.FileSystem.FileExists(GLOBAL_Ruta & "\" & CStr(dataRowArchivos("Ensamblado"))) Then
                    myAssembly = Assembly.LoadFrom(GLOBAL_Ruta & "\" & CStr(dataRowArchivos("Ensamblado")))
                    ' Only classes are considered, and the match is on the end of the full name,
                    ' so Clase "Lector" matches "Empresa.Importacion.Lector" but not
                    ' "Empresa.OtroLector".
                    For Each tipo As Type In myAssembly.GetTypes()
                        If tipo.IsClass Then
                            If tipo.FullName.EndsWith("." & CStr(dataRowArchivos("Clase"))) Then
                                myInstance = Activator.CreateInstance(tipo)
                                myType = tipo

                                ' ArchivoEnUso is checked on the data file, not on the assembly; a
                                ' file in use gets a message and sets the flag, and the search
                                ' carries on through the remaining types.
                                If ArchivoEnUso(dataRowArchivos("Archivo")) = True Then
                                    MsgBox("Puede que el archivo " & CStr(dataRowArchivos("Archivo")) & " esté en uso.", MsgBoxStyle.Information, "Información")
                                    bArchivosEnUso = True
                                Else
                                    Dim myGestorDocumentos As New GestorDocumentos
                                    myGestorDocumentos.Ruta = dataRowArchivos("Archivo")
                                    myGestorDocumentos.Id = iIdPropietario

                                    ' The array is Nothing after each call because of the reset
                                    ' below, so ReDim Preserve here creates a fresh one-element
                                    ' array.
                                    ReDim Preserve myListaParametros(0)
                                    myListaParametros.SetValue(myGestorDocumentos, 0)

                                    ' The method must be Public and Static (Shared) and accept one
                                    ' parameter compatible with GestorDocumentos; otherwise
                                    ' InvokeMember throws and the Catch below ends the whole
                                    ' import, skipping the remaining rows and the final message.
                                    myType.InvokeMember(dataRowArchivos("Funcion"), BindingFlags.Static Or BindingFlags.Public Or BindingFlags.InvokeMethod, Nothing, myAssembly, myListaParametros)
                                    myListaParametros = Nothing

                                    ' Id and Ruta are read from myGestorDocumentos after the call,
                                    ' and an empty string is passed as the list of owner ids.
                                    If iIdTipoPropietario <> 0 Then
                                        AsignarEnModuloArchivos(myGestorDocumentos.Id, String.Empty, myGestorDocumentos.Ruta)
                                    End If

                                    ' Leaves only the type search, so one successful call per file
                                    ' row; the outer loop then moves to the next file.
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                Else
                    ' A missing assembly stops the whole import here: later rows are not processed
                    ' and neither final message is shown.
                    MsgBox("No se han podido importar los datos.", MsgBoxStyle.Information, "Información")
                    Exit Sub
                End If
            Next

            ' Reaching this point means every row found its assembly; the message only tells
            ' whether any file was skipped as in use.
            If bArchivosEnUso Then
                MsgBox("No se han importado todos los datos.", MsgBoxStyle.Information, "Información")
            Else
                MsgBox("Datos importados correctamente.", MsgBoxStyle.Information, "Información")
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub Salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shrinks the form on small primary screens: a height of 720 or less gives 575, from 721 to
    ''' 768 gives 623, and in both cases the width is capped at 990; at 1080, for example, nothing
    ''' changes.
    ''' </summary>
    Public Sub ControlarResolucion()
        If Screen.PrimaryScreen.Bounds.Height < 721 Then
            Me.Height = 575

            If Me.Width > 990 Then Me.Width = 990
        ElseIf Screen.PrimaryScreen.Bounds.Height < 769 Then
            Me.Height = 623

            If Me.Width > 990 Then Me.Width = 990
        End If
    End Sub

#End Region

#Region "Informes y Archivos"

    ''' <summary>
    ''' Refreshes myDataTableInformes and rebinds it to uxgrdInformes; called at load and again
    ''' after the update dialog closes.
    ''' </summary>
    Private Sub CargarInformes()
        Dim myGestorParametros As GestorParametros

        Try
            myGestorParametros = New GestorParametros
            myGestorParametros.Add("@IdOrigenImpresion", iIdOrigenImpresion)
            ' Without a company (0 or negative) the parameter is omitted, so the filtering is left
            ' to the procedure's own default.
            If iIdSociedad > 0 Then myGestorParametros.Add("@IdSociedad", iIdSociedad)
            ' The comparison ignores case, so any spelling of the user name control sees
            ' unpublished reports too; every other user gets only published ones.
            ' ComprobarActualizaciones makes the same split so both views agree.
            If GLOBAL_UsuarioNombre.ToLower <> "control" Then
                myGestorParametros.Add("@Publicado", 1)
            End If
            myDataTableInformes = Datos.Select("up_in_Informes_Select_SinBinarios", myGestorParametros)
            CargaGrid(myDataTableInformes, uxgrdInformes)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the files table with the six columns that the add-file click fills and Guardar reads;
    ''' it starts empty on every load.
    ''' </summary>
    Private Sub CargarArchivos()
        Try
            myDataTableArchivos = New DataTable
            myDataTableArchivos.Columns.Add("IdInforme", GetType(Integer))
            myDataTableArchivos.Columns.Add("Archivo", GetType(String))
            myDataTableArchivos.Columns.Add("Descripcion", GetType(String))
            myDataTableArchivos.Columns.Add("Ensamblado", GetType(String))
            myDataTableArchivos.Columns.Add("Clase", GetType(String))
            myDataTableArchivos.Columns.Add("Funcion", GetType(String))
            CargaGrid(myDataTableArchivos, uxgrdArchivos)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the service the local list of report ids with their versions and shows the update
    ''' label when the service answers that something differs.
    ''' </summary>
    Private Sub ComprobarActualizaciones()
        Dim bHayActualizaciones As Boolean
        Dim anotoEnBBDDWS As New General.GalvaraInformes.GalvaraInformesSrv
        Dim sCadena As String
        Dim myDataRow As DataRow

        Try
            sCadena = String.Empty
            ' Each report adds "IdInforme-Version," and the trailing comma is then removed;
            ' reports 5 (version 2) and 9 (version 1) give "5-2,9-1". An empty list leaves an
            ' empty string.
            For Each myDataRow In myDataTableInformes.Rows
                sCadena += CStr(myDataRow("IdInforme")) & "-"
                sCadena += CStr(myDataRow("Version")) & ","
            Next
            If sCadena.Length > 0 Then sCadena = sCadena.Substring(0, sCadena.Length - 1)

            ' Same user split as CargarInformes: control compares against all reports, everyone
            ' else against published ones only, along with the count of local reports and the
            ' company.
            If GLOBAL_UsuarioNombre.ToLower = "control" Then
                bHayActualizaciones = anotoEnBBDDWS.ComprobarActualizacionesInformes(iIdOrigenImpresion, iIdClienteAplicacion, sCadena, myDataTableInformes.Rows.Count, iIdSociedad)
            Else
                bHayActualizaciones = anotoEnBBDDWS.ComprobarActualizacionesInformesPublicados(iIdOrigenImpresion, iIdClienteAplicacion, sCadena, myDataTableInformes.Rows.Count, iIdSociedad)
            End If

            ' When updates exist, LlamaAtencion is also run on the update button with the given
            ' arguments; the label is hidden otherwise so a later check can clear it.
            If bHayActualizaciones = True Then
                uxlblActualizaciones.Visible = True
                uxbtnActualizar.LlamaAtencion(200, 40, Color.OrangeRed, 3)
            Else
                uxlblActualizaciones.Visible = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the update state held in each row's Actualizar column. "Sí" downloads the report's
    ''' full definition as XML and rewrites its local rows; "Eliminado" removes it along with the
    ''' origins and data types it no longer needs; any other value is left alone. Rows are changed
    ''' in place (version, state, deletion) and committed with AcceptChanges at the end. An
    ''' exception stops the run; work already done for earlier rows stays in the database but the
    ''' table's changes are not accepted.
    ''' </summary>
    Public Sub ActualizarInformes(ByRef dataTableInformesSolvaza As DataTable, ByVal idClienteAplicacion As Integer, ByVal idOrigenImpresion As Integer, ByVal mostrarMensaje As Boolean)
        Dim anotoEnBBDDWS As New General.GalvaraInformes.GalvaraInformesSrv
        Dim dataSetInforme As DataSet
        Dim dataTableInformes As DataTable
        Dim dataTableInformesOrigenesImpresion As DataTable
        Dim dataTableInformesOrigenesImpresionLocal As DataTable
        Dim dataTableOrigenesImpresion As DataTable
        Dim dataTableInformesOrigenesImpresionTiposDato As DataTable
        Dim dataTableTiposDato As DataTable
        Dim dataTableConsultas As DataTable
        Dim dataTableSustituciones As DataTable
        Dim dataTableTablasWord As DataTable
        Dim dataTableTablasWordPersonalizado As DataTable
        Dim dataTableImagenes As DataTable
        Dim dataTableParametros As DataTable
        Dim myDataRow As DataRow
        Dim dataCatchRowInformesOrigenesImpresion As DataRow
        Dim dataCatchRowInformesOrigenesImpresionTiposDato As DataRow
        Dim dataCatchRowTiposDato As DataRow
        Dim dataCatchRowConsultas As DataRow
        Dim dataCatchRowSustituciones As DataRow
        Dim dataCatchRowTablasWord As DataRow
        Dim dataCatchRowTablasWordPersonalizado As DataRow
        Dim dataCatchRowImagenes As DataRow
        Dim dataCatchRowParametros As DataRow
        Dim iTipoActualizacion As Byte
        Dim myGestorParametros As GestorParametros
        Dim myGestorParametros2 As GestorParametros
        Dim stringReader As IO.StringReader
        Dim iActualizados As Integer
        Dim iBorrados As Integer
        Dim dataTableTiposDatoUsados As DataTable
        Dim myDataRowTiposDatoUsados As DataRow

        Try
            Me.Cursor = Cursors.WaitCursor

            ' A failed row jumps to the label siguiente so the remaining reports are still
            ' processed.
            For Each myDataRow In dataTableInformesSolvaza.Rows
                If CStr(myDataRow("Actualizar")) = "Sí" Then
                    dataSetInforme = New DataSet
                    ' The service returns the report as an XML string, read here into a fresh
                    ' DataSet whose tables are then looked up by name.
                    stringReader = New IO.StringReader(anotoEnBBDDWS.ObtenerInformesTodo(myDataRow("IdInforme"), idOrigenImpresion, GLOBAL_IdAplicacionDistribucion, idClienteAplicacion))
                    dataSetInforme.ReadXml(stringReader)

                    ' Only these three tables are required to exist and have rows. The other
                    ' tables are used below without a check, so if one of them is missing, its
                    ' loop throws and the outer Catch ends the whole run.
                    If dataSetInforme.Tables("Informes") Is Nothing OrElse dataSetInforme.Tables("Informes").Rows.Count = 0 _
                        OrElse dataSetInforme.Tables("Informes_OrigenesImpresion") Is Nothing OrElse dataSetInforme.Tables("Informes_OrigenesImpresion").Rows.Count = 0 _
                        OrElse dataSetInforme.Tables("OrigenesImpresion") Is Nothing OrElse dataSetInforme.Tables("OrigenesImpresion").Rows.Count = 0 Then
                        MsgBox("No se ha cargado correctamente los datos del informe " & CStr(myDataRow("Nombre")) & ".", MsgBoxStyle.Exclamation, "Actualizar")
                        GoTo siguiente
                    End If

                    dataTableInformes = dataSetInforme.Tables("Informes")
                    dataTableInformesOrigenesImpresion = dataSetInforme.Tables("Informes_OrigenesImpresion")
                    dataTableOrigenesImpresion = dataSetInforme.Tables("OrigenesImpresion")
                    dataTableInformesOrigenesImpresionTiposDato = dataSetInforme.Tables("Informes_OrigenesImpresion_TiposDato")
                    dataTableTiposDato = dataSetInforme.Tables("TiposDato")
                    dataTableConsultas = dataSetInforme.Tables("Consultas")
                    dataTableSustituciones = dataSetInforme.Tables("Sustituciones")
                    dataTableTablasWord = dataSetInforme.Tables("TablasWord")
                    dataTableTablasWordPersonalizado = dataSetInforme.Tables("TablasWordPersonalizado")
                    dataTableImagenes = dataSetInforme.Tables("Imagenes")
                    dataTableParametros = dataSetInforme.Tables("Parametros")

                    ' Metadata comes from the list row and the binary and external-function fields
                    ' from the downloaded Informes row; Informe and InformeBeta are sent as
                    ' VarBinary.
                    myGestorParametros = New GestorParametros
                    myGestorParametros.Add("@IdInforme", myDataRow("IdInforme"))
                    myGestorParametros.Add("@IdAplicacion", myDataRow("IdAplicacion"))
                    myGestorParametros.Add("@Informe", dataTableInformes.Rows(0)("Informe"), SqlDbType.VarBinary)
                    myGestorParametros.Add("@InformeBeta", dataTableInformes.Rows(0)("InformeBeta"), SqlDbType.VarBinary)
                    myGestorParametros.Add("@Nombre", myDataRow("Nombre"))
                    myGestorParametros.Add("@Descripcion", myDataRow("Descripcion"))
                    myGestorParametros.Add("@FechaActualizacion", myDataRow("FechaActualizacion"))
                    myGestorParametros.Add("@Version", myDataRow("Version"))
                    myGestorParametros.Add("@IdClienteAplicacion", myDataRow("IdClienteAplicacion"))
                    myGestorParametros.Add("@Publicado", myDataRow("Publicado"))
                    myGestorParametros.Add("@PermitePaginacion", myDataRow("PermitePaginacion"))
                    myGestorParametros.Add("@Comprimido", myDataRow("Comprimido"))
                    myGestorParametros.Add("@FuncionExterna", dataTableInformes.Rows(0)("FuncionExterna"))
                    myGestorParametros.Add("@Ensamblado", dataTableInformes.Rows(0)("Ensamblado"))
                    myGestorParametros.Add("@Clase", dataTableInformes.Rows(0)("Clase"))
                    myGestorParametros.Add("@Funcion", dataTableInformes.Rows(0)("Funcion"))
                    ' A non-numeric VersionLocal (for example DBNull) means no local version is
                    ' recorded, so the report is looked up first: insert if it does not exist
                    ' (type 0), update if it does (type 1). A numeric local version always means
                    ' update.
                    If Not IsNumeric(myDataRow("VersionLocal")) Then
                        If Datos.Select("up_in_Informes_Select", "@IdInforme", myDataRow("IdInforme")).Rows.Count = 0 Then
                            Datos.Execute("up_in_Informes_Insert", myGestorParametros)
                            iTipoActualizacion = 0
                        Else
                            Datos.Execute("up_in_Informes_Update", myGestorParametros)
                            iTipoActualizacion = 1
                        End If
                    Else
                        Datos.Execute("up_in_Informes_Update", myGestorParametros)
                        iTipoActualizacion = 1
                    End If

                    ' SQL ejecución posterior actualización
                    If dataTableInformes.Rows(0).IsNull("EjecucionPosteriorActualizacion") = False Then
                        ' Both NULL and empty skip this step; the text is sent to
                        ' up_in_Informes_EjecucionPosteriorActualizacion together with the type
                        ' decided above (0 after insert, 1 after update).
                        If CStr(dataTableInformes.Rows(0)("EjecucionPosteriorActualizacion")) <> String.Empty Then
                            myGestorParametros2 = New GestorParametros
                            myGestorParametros2.Add("@IdInforme", CStr(dataTableInformes.Rows(0)("IdInforme")))
                            myGestorParametros2.Add("@IdTipoActualizacion", iTipoActualizacion)
                            myGestorParametros2.Add("@SQL", CStr(dataTableInformes.Rows(0)("EjecucionPosteriorActualizacion")))
                            Datos.Execute("up_in_Informes_EjecucionPosteriorActualizacion", myGestorParametros2)
                        End If
                    End If

                    ' Only the first downloaded link row is used. With no local row it is
                    ' inserted; otherwise each local row returned is updated if its id equals the
                    ' downloaded one and deleted if not.
                    dataTableInformesOrigenesImpresionLocal = Datos.Select("up_in_Informes_OrigenesImpresion_Select", "@IdInformeOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0)("IdInformeOrigenImpresion"))
                    If dataTableInformesOrigenesImpresionLocal.Rows.Count = 0 Then
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdInformeOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0)("IdInformeOrigenImpresion"))
                        myGestorParametros.Add("@IdInforme", dataTableInformesOrigenesImpresion.Rows(0)("IdInforme"))
                        myGestorParametros.Add("@IdOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0)("IdOrigenImpresion"))
                        myGestorParametros.Add("@IdSociedad", dataTableInformesOrigenesImpresion.Rows(0)("IdSociedad"))
                        Datos.Execute("up_in_Informes_OrigenesImpresion_Insert", myGestorParametros)
                    Else
                        For Each dataCatchRowInformesOrigenesImpresion In dataTableInformesOrigenesImpresionLocal.Rows
                            If CInt(dataCatchRowInformesOrigenesImpresion("IdInformeOrigenImpresion")) = CInt(dataTableInformesOrigenesImpresion.Rows(0)("IdInformeOrigenImpresion")) Then
                                myGestorParametros = New GestorParametros
                                myGestorParametros.Add("@IdInformeOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0)("IdInformeOrigenImpresion"))
                                myGestorParametros.Add("@IdInforme", dataTableInformesOrigenesImpresion.Rows(0)("IdInforme"))
                                myGestorParametros.Add("@IdOrigenImpresion", dataTableInformesOrigenesImpresion.Rows(0)("IdOrigenImpresion"))
                                myGestorParametros.Add("@IdSociedad", dataTableInformesOrigenesImpresion.Rows(0)("IdSociedad"))
                                Datos.Execute("up_in_Informes_OrigenesImpresion_Update", myGestorParametros)
                            Else
                                Datos.Execute("up_in_Informes_OrigenesImpresion_Delete", "@IdInformeOrigenImpresion", dataCatchRowInformesOrigenesImpresion("IdInformeOrigenImpresion"))
                            End If
                        Next
                    End If

                    ' The origin is inserted or updated under the idOrigenImpresion argument,
                    ' while its name and application come from the downloaded row.
                    myGestorParametros = New GestorParametros
                    myGestorParametros.Add("@IdOrigenImpresion", idOrigenImpresion)
                    myGestorParametros.Add("@Nombre", dataTableOrigenesImpresion.Rows(0)("Nombre"))
                    myGestorParametros.Add("@IdAplicacion", dataTableOrigenesImpresion.Rows(0)("IdAplicacion"))
                    If Datos.Select("up_in_OrigenesImpresion_Select", "@IdOrigenImpresion", idOrigenImpresion).Rows.Count = 0 Then
                        Datos.Execute("up_in_OrigenesImpresion_Insert", myGestorParametros)
                    Else
                        Datos.Execute("up_in_OrigenesImpresion_Update", myGestorParametros)
                    End If

                    ' Links between this report, origin and data types are replaced: all are
                    ' deleted first, then each downloaded row is inserted with its own ids.
                    Datos.Execute("up_in_Informes_OrigenesImpresion_TiposDato_Delete_IdInforme", "@IdInforme", myDataRow("IdInforme"), "@IdOrigenImpresion", idOrigenImpresion)
                    For Each dataCatchRowInformesOrigenesImpresionTiposDato In dataTableInformesOrigenesImpresionTiposDato.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdInformeOrigenImpresionTipoDato", dataCatchRowInformesOrigenesImpresionTiposDato("IdInformeOrigenImpresionTipoDato"))
                        myGestorParametros.Add("@IdInformeOrigenImpresion", dataCatchRowInformesOrigenesImpresionTiposDato("IdInformeOrigenImpresion"))
                        myGestorParametros.Add("@IdTipoDato", dataCatchRowInformesOrigenesImpresionTiposDato("IdTipoDato"))
                        myGestorParametros.Add("@IdConsulta", dataCatchRowInformesOrigenesImpresionTiposDato("IdConsulta"))
                        Datos.Execute("up_in_Informes_OrigenesImpresion_TiposDato_Insert", myGestorParametros)
                    Next

                    ' Data types are inserted or updated by IdTipoDato and never deleted here;
                    ' removing unused ones happens only in the Eliminado branch.
                    For Each dataCatchRowTiposDato In dataTableTiposDato.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdTipoDato", dataCatchRowTiposDato("IdTipoDato"))
                        myGestorParametros.Add("@Nombre", dataCatchRowTiposDato("Nombre"))
                        myGestorParametros.Add("@NombreTabla", dataCatchRowTiposDato("NombreTabla"))
                        myGestorParametros.Add("@NombreParametro", dataCatchRowTiposDato("NombreParametro"))
                        myGestorParametros.Add("@CampoValor", dataCatchRowTiposDato("CampoValor"))
                        myGestorParametros.Add("@IdAplicacion", dataCatchRowTiposDato("IdAplicacion"))
                        If Datos.Select("up_in_TiposDato_Select", "@IdTipoDato", dataCatchRowTiposDato("IdTipoDato")).Rows.Count = 0 Then
                            Datos.Execute("up_in_TiposDato_Insert", myGestorParametros)
                        Else
                            Datos.Execute("up_in_TiposDato_Update", myGestorParametros)
                        End If
                    Next

                    ' This and the following sections repeat one pattern: delete everything of
                    ' this report, then insert the downloaded rows, so anything removed on the
                    ' service side disappears locally too.
                    Datos.Execute("up_in_Sustituciones_Delete_IdInforme", "@IdInforme", myDataRow("IdInforme"))
                    For Each dataCatchRowSustituciones In dataTableSustituciones.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdSustitucion", dataCatchRowSustituciones("IdSustitucion"))
                        myGestorParametros.Add("@IdConsulta", dataCatchRowSustituciones("IdConsulta"))
                        myGestorParametros.Add("@TextoBuscado", dataCatchRowSustituciones("TextoBuscado"))
                        myGestorParametros.Add("@CampoValor", dataCatchRowSustituciones("CampoValor"))
                        Datos.Execute("up_in_Sustituciones_Insert", myGestorParametros)
                    Next

                    Datos.Execute("up_in_TablasWord_Delete_IdInforme", "@IdInforme", myDataRow("IdInforme"))
                    For Each dataCatchRowTablasWord In dataTableTablasWord.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdTablaWord", dataCatchRowTablasWord("IdTablaWord"))
                        myGestorParametros.Add("@IdConsulta", dataCatchRowTablasWord("IdConsulta"))
                        myGestorParametros.Add("@Nombre", dataCatchRowTablasWord("Nombre"))
                        myGestorParametros.Add("@Indice", dataCatchRowTablasWord("Indice"))
                        myGestorParametros.Add("@RegistroInicio", dataCatchRowTablasWord("RegistroInicio"))
                        myGestorParametros.Add("@Personalizado", dataCatchRowTablasWord("Personalizado"))
                        myGestorParametros.Add("@AñadirFilasAlFinal", dataCatchRowTablasWord("AñadirFilasAlFinal"))
                        Datos.Execute("up_in_TablasWord_Insert", myGestorParametros)
                    Next

                    Datos.Execute("up_in_Consultas_Delete_IdInforme", "@IdInforme", myDataRow("IdInforme"))
                    For Each dataCatchRowConsultas In dataTableConsultas.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdConsulta", dataCatchRowConsultas("IdConsulta"))
                        myGestorParametros.Add("@Nombre", dataCatchRowConsultas("Nombre"))
                        myGestorParametros.Add("@EsProcedimiento", dataCatchRowConsultas("EsProcedimiento"))
                        myGestorParametros.Add("@NombreProcedimiento", dataCatchRowConsultas("NombreProcedimiento"))
                        myGestorParametros.Add("@ClausulaSelectFrom", dataCatchRowConsultas("ClausulaSelectFrom"))
                        myGestorParametros.Add("@ClausulaWhere", dataCatchRowConsultas("ClausulaWhere"))
                        myGestorParametros.Add("@OtrasClausulas", dataCatchRowConsultas("OtrasClausulas"))
                        myGestorParametros.Add("@IdInforme", dataCatchRowConsultas("IdInforme"))
                        Datos.Execute("up_in_Consultas_Insert", myGestorParametros)
                    Next

                    Datos.Execute("up_in_TablasWordPersonalizado_Delete_IdInforme", "@IdInforme", myDataRow("IdInforme"))
                    For Each dataCatchRowTablasWordPersonalizado In dataTableTablasWordPersonalizado.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdTablaWordPersonalizado", dataCatchRowTablasWordPersonalizado("IdTablaWordPersonalizado"))
                        myGestorParametros.Add("@IdTablaWord", dataCatchRowTablasWordPersonalizado("IdTablaWord"))
                        myGestorParametros.Add("@IndiceColumna", dataCatchRowTablasWordPersonalizado("IndiceColumna"))
                        myGestorParametros.Add("@CampoValor", dataCatchRowTablasWordPersonalizado("CampoValor"))
                        Datos.Execute("up_in_TablasWordPersonalizado_Insert", myGestorParametros)
                    Next

                    Datos.Execute("up_in_Imagenes_Delete_IdInforme", "@IdInforme", myDataRow("IdInforme"))
                    For Each dataCatchRowImagenes In dataTableImagenes.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdImagen", dataCatchRowImagenes("IdImagen"))
                        myGestorParametros.Add("@IdConsulta", dataCatchRowImagenes("IdConsulta"))
                        myGestorParametros.Add("@CampoValor", dataCatchRowImagenes("CampoValor"))
                        myGestorParametros.Add("@Descripcion", dataCatchRowImagenes("Descripcion"))
                        myGestorParametros.Add("@Nombre", dataCatchRowImagenes("Nombre"))
                        myGestorParametros.Add("@RedimensionarPorcentaje", dataCatchRowImagenes("RedimensionarPorcentaje"))
                        myGestorParametros.Add("@PorcentajeAlto", dataCatchRowImagenes("PorcentajeAlto"))
                        myGestorParametros.Add("@PorcentajeAncho", dataCatchRowImagenes("PorcentajeAncho"))
                        myGestorParametros.Add("@Alto", dataCatchRowImagenes("Alto"))
                        myGestorParametros.Add("@Ancho", dataCatchRowImagenes("Ancho"))
                        myGestorParametros.Add("@IndiceTabla", dataCatchRowImagenes("IndiceTabla"))
                        myGestorParametros.Add("@FilaTabla", dataCatchRowImagenes("FilaTabla"))
                        myGestorParametros.Add("@ColumnaTabla", dataCatchRowImagenes("ColumnaTabla"))
                        myGestorParametros.Add("@AgregarVerticalmente", dataCatchRowImagenes("AgregarVerticalmente"))
                        myGestorParametros.Add("@IdTipoUbicacion", dataCatchRowImagenes("IdTipoUbicacion"))
                        myGestorParametros.Add("@OrigenBaseDatos", dataCatchRowImagenes("OrigenBaseDatos"))
                        Datos.Execute("up_in_Imagenes_Insert", myGestorParametros)
                    Next

                    Datos.Execute("up_in_Parametros_Delete_IdInforme", "@IdInforme", myDataRow("IdInforme"))
                    For Each dataCatchRowParametros In dataTableParametros.Rows
                        myGestorParametros = New GestorParametros
                        myGestorParametros.Add("@IdParametro", dataCatchRowParametros("IdParametro"))
                        myGestorParametros.Add("@IdInforme", dataCatchRowParametros("IdInforme"))
                        myGestorParametros.Add("@CampoValor", dataCatchRowParametros("CampoValor"))
                        myGestorParametros.Add("@Orden", dataCatchRowParametros("Orden"))
                        Datos.Execute("up_in_Parametros_Insert", myGestorParametros)
                    Next

                    ' Marking the row as current only after all writes succeed means a failure
                    ' part-way leaves the row with its old state.
                    myDataRow("VersionLocal") = myDataRow("Version")
                    myDataRow("Actualizar") = "Actualizado"
                    iActualizados += 1
                ElseIf CStr(myDataRow("Actualizar")) = "Eliminado" Then
                    ' TiposDato
                    dataTableTiposDatoUsados = New DataTable
                    ' The data types used by this report for this origin are read before the
                    ' report is deleted, so each one can be offered to
                    ' up_in_TiposDato_Delete_NoUsados afterwards; a Nothing result skips the
                    ' report without deleting anything.
                    dataTableTiposDatoUsados = Datos.Select("up_in_Informes_OrigenesImpresion_TiposDato_Select_TiposDato", "@IdInforme", myDataRow("IdInforme"), "@IdOrigenImpresion", idOrigenImpresion)
                    If dataTableTiposDatoUsados Is Nothing Then
                        MsgBox("No se ha cargado correctamente los tipos de dato del informe " & CStr(myDataRow("Nombre")) & " para su eliminación.", MsgBoxStyle.Exclamation, "Actualizar")
                        GoTo siguiente
                    End If

                    ' Informes
                    Datos.Execute("up_in_Informes_Delete", "@IdInforme", myDataRow("IdInforme"))

                    ' OrigenesImpresion
                    Datos.Execute("up_in_OrigenesImpresion_Delete_NoUsados", "@IdOrigenImpresion", idOrigenImpresion)

                    ' TiposDato
                    For Each myDataRowTiposDatoUsados In dataTableTiposDatoUsados.Rows
                        ' Each type this report used is passed to the procedure, which by its name
                        ' removes it only if no longer in use.
                        Datos.Execute("up_in_TiposDato_Delete_NoUsados", "@IdTipoDato", CInt(myDataRowTiposDatoUsados("IdTipoDato")))
                    Next

                    ' Delete only marks the row, so the For Each over the same rows keeps
                    ' enumerating; the row leaves the table at AcceptChanges below.
                    myDataRow.Delete()
                    iBorrados += 1
                End If

siguiente:
            Next
            ' Commits both the state and version changes and the deletions in one step.
            dataTableInformesSolvaza.AcceptChanges()

            Me.Cursor = Cursors.Default

            ' For example 2 updated and 1 removed gives "Se han actualizado 2 y se han eliminado 1
            ' informes."; with none of either a separate message is shown.
            If mostrarMensaje = True Then
                If iActualizados = 0 AndAlso iBorrados = 0 Then
                    MsgBox("No se ha actualizado ningún informe.", MsgBoxStyle.Information, "Actualización")
                Else
                    MsgBox("Se han actualizado " & iActualizados & " y se han eliminado " & iBorrados & " informes.", MsgBoxStyle.Information, "Actualización")
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sets a file-type icon on each report row from the extension of its Nombre value; any error
    ''' is logged and ends the loop for the remaining rows.
    ''' </summary>
    Private Sub uxgrdInformes_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrdInformes.DataBindingComplete
        Dim info As String
        Dim myDataGridViewRow As DataGridViewRow

        Try
            For Each myDataGridViewRow In uxgrdInformes.Rows
                ' The extension is everything after the last dot: "Acta.docx" has its last dot at
                ' position 5, so Mid starts at 6 and gives "docx". With no dot InStrRev returns 0
                ' and the whole name is taken, which matches no case.
                info = Mid(CStr(myDataGridViewRow.Cells(uxColumnNombre.Name).Value), InStrRev(CStr(myDataGridViewRow.Cells(uxColumnNombre.Name).Value), ".") + 1, CStr(myDataGridViewRow.Cells(uxColumnNombre.Name).Value).Length)

                ' The comparison is case-sensitive, so "DOCX" or an unlisted extension leaves the
                ' icon cell unchanged.
                Select Case info
                    Case "doc", "docx"
                        myDataGridViewRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Word16"), Image)
                    Case "xls", "xlsx"
                        myDataGridViewRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Excel16"), Image)
                    Case "pps", "ppsx"
                        myDataGridViewRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Powerpoint16"), Image)
                    Case "pdf"
                        myDataGridViewRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("PDF16"), Image)
                    Case "rpt"
                        myDataGridViewRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Hoja16"), Image)
                    Case "xml"
                        myDataGridViewRow.Cells(uxColumnIcono.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Xml16"), Image)
                End Select
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only the add column reacts; other columns fall through the Select Case with no action.
    ''' </summary>
    Private Sub uxgrdInformes_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdInformes.CellClick
        Dim myDataRowInforme As DataRow
        Dim myDataRowArchivo As DataRow
        Dim myOpenFileDialog As OpenFileDialog

        Try
            Select Case e.ColumnIndex
                Case uxColumnAñadir.Index
                    myOpenFileDialog = New OpenFileDialog
                    myOpenFileDialog.CheckPathExists = True
                    myOpenFileDialog.CheckFileExists = True
                    myOpenFileDialog.ValidateNames = True
                    ' Several files can be chosen at once; each becomes its own row, and no check
                    ' is made for files already in the list.
                    myOpenFileDialog.Multiselect = True
                    If myOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                        myDataRowInforme = uxgrdInformes.CogeRegistroActual
                        ' Every new row copies IdInforme, Descripcion, Ensamblado, Clase and
                        ' Funcion from the report selected when the dialog closed, which is what
                        ' Guardar later uses to find and call the import function.
                        For Each archivo As String In myOpenFileDialog.FileNames
                            myDataRowArchivo = myDataTableArchivos.NewRow
                            myDataRowArchivo("IdInforme") = myDataRowInforme("IdInforme")
                            myDataRowArchivo("Archivo") = archivo
                            myDataRowArchivo("Descripcion") = myDataRowInforme("Descripcion")
                            myDataRowArchivo("Ensamblado") = myDataRowInforme("Ensamblado")
                            myDataRowArchivo("Clase") = myDataRowInforme("Clase")
                            myDataRowArchivo("Funcion") = myDataRowInforme("Funcion")
                            myDataTableArchivos.Rows.Add(myDataRowArchivo)
                        Next
                    End If
            End Select
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected file from the import list when its delete column is clicked.
    ''' </summary>
    Private Sub uxgrdArchivos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdArchivos.CellClick
        Dim myDataRowArchivo As DataRow

        Try
            Select Case e.ColumnIndex
                Case uxColumnEliminarArchivos.Index
                    myDataRowArchivo = uxgrdArchivos.CogeRegistroActual
                    myDataRowArchivo.Delete()
                    ' Accepting the change removes the row from the table at once, so Guardar does
                    ' not meet a deleted row whose fields can no longer be read.
                    myDataTableArchivos.AcceptChanges()
            End Select
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever the update dialog closes, whatever it did, so the list and the update label
    ''' always reflect the database afterwards.
    ''' </summary>
    Private Sub myInformesActualizacionForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesActualizacionForm.FormClosed
        Try
            CargarInformes()
            ComprobarActualizaciones()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens Archivos2ModiForm modally for one imported file, filling the name, owner type, owner
    ''' id, owner-id list, full path and file name. The owner type comes from the form field, the
    ''' owner id from the argument.
    ''' </summary>
    Private Sub AsignarEnModuloArchivos(ByVal idPropietario As Integer, ByVal idsPropietarios As String, ByVal ruta As String)
        Dim myArchivos2ModiForm As New Archivos2ModiForm
        Dim oFi As New System.IO.FileInfo(ruta)

        ' Name without extension, with trailing dots trimmed: "C:\Datos\Informe..pdf" gives
        ' "Informe." and then "Informe", while "Acta.final.pdf" gives "Acta.final".
        myArchivos2ModiForm.PropiedadesDatos.NombreArchivo = IO.Path.GetFileNameWithoutExtension(oFi.Name).TrimEnd("."c)
        myArchivos2ModiForm.PropiedadesDatos.IdTipoPropietario = iIdTipoPropietario
        myArchivos2ModiForm.PropiedadesDatos.IdPropietario = idPropietario
        myArchivos2ModiForm.PropiedadesDatos.CadenaIdsPropietario = idsPropietarios
        myArchivos2ModiForm.PropiedadesVisuales.LabelTextArchivo.Valor = ruta
        myArchivos2ModiForm.PropiedadesVisuales.LabelTextNombre.Valor = oFi.Name
        myArchivos2ModiForm.ShowDialog()
    End Sub

End Class
