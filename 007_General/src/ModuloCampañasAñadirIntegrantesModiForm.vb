' Loads the members of one mailing campaign into an in-memory table shown in a grid, lets the user
' add more members of a chosen owner type, and saves the table through stored procedures. The row
' selected in the type combo drives every add path: it supplies the select procedure, the column
' names to copy, the search form to open and whether Excel import is offered. Members arrive from
' the finder, from a multi-selection in the search form, or from a column of document values read
' from an Excel sheet. Each path appends rows to myDataTableIntegrantes and skips any type and
' owner pair already present. Nothing reaches the database until GuardarOtrosDatos hands the table
' to GestorEnlaces, and IdCampaña must be set before PostInicializacion runs.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.WindowsAPI
Imports Recursos.Declaraciones

Public Class ModuloCampañasAñadirIntegrantesModiForm

    ''' <summary>
    ''' Shared by every method: filled in PostInicializacion, grown by the add methods, and saved by
    ''' GuardarOtrosDatos; duplicate checks filter it on IdTipoPropietario and IdPropietario, so
    ''' those columns must come back from the select procedure.
    ''' </summary>
    Dim myDataTableIntegrantes As DataTable

    ' *************************************************************************** '
    ' ModuloCampañasAñadirIntegrantesModiForm                                     '
    ' Formulario hijo del ModuloCampañasForm.                                     '
    ' Formulario para añadir integrantes a campañas de mailing.                   '
    ' *************************************************************************** '

    Public Property IdCampaña As Integer

    ''' <summary>
    ''' IdCampaña obligatorio para añadir los integrantes
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' IdCampaña is read here, so it has to be assigned before the base form calls
            ' PostInicializacion; the same value is later stamped on new rows and sent on save.
            PonerValor(IdCampaña, uxcmbCampaña)

            ' The campaign's existing members are loaded with @ConIdTipoPropietario set to 1, and
            ' this table becomes the grid's data through CargaGrid.
            myDataTableIntegrantes = Datos.Select("up_cp_CampañasIntegrantes_Select", "@IdCampaña", IdCampaña, "@ConIdTipoPropietario", 1)
            CargaGrid(myDataTableIntegrantes, uxgrd)
        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim ok As Boolean = True
            ' Only a positive campaign id passes; otherwise the error text stays next to the
            ' combo, and a valid value clears any earlier message.
            If uxcmbCampaña.ValorNullableOfInteger > 0 = False Then
                uxErrorProvider.SetError(uxcmbCampaña, "Por favor, seleccione una campaña.")
                ok = False
            Else
                uxErrorProvider.SetError(uxcmbCampaña, String.Empty)
            End If
            Return ok
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The member rows are saved separately in GuardarOtrosDatos, so nothing is added to the shared
    ''' enlaces here.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        'No hace falta nada
    End Sub
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' GestorEnlaces works on the whole table; each Add maps a table column to a procedure
            ' parameter, and only IdCampañaIntegrante is given the extra True argument.
            Dim enlacesIntegrantesCampaña As New Datos.GestorEnlaces(myDataTableIntegrantes)
            With enlacesIntegrantesCampaña
                .ProcedimientoInsert = "up_cp_CampañasIntegrantes_Insert"
                .ProcedimientoUpdate = "up_cp_CampañasIntegrantes_Update"
                .Add("IdCampañaIntegrante", "@IdCampañaIntegrante", True)
                .Add("IdTipoPropietario", "@IdTipoPropietario")
                .Add("IdPropietario", "@IdPropietario")
                .Add("IdTipoDocumento", "@IdTipoDocumento")
                .Add("Documento", "@Documento")
                .Add("RazonSocial", "@RazonSocial")
                .Add("Nombre", "@Nombre")
                .Add("Direccion", "@Direccion")
                .Add("CodigoPostal", "@CodigoPostal")
                .Add("Poblacion", "@Poblacion")
                .Add("IdProvincia", "@IdProvincia")
                .Add("IdPais", "@IdPais")
                .Add("Telefono", "@Telefono")
                .Add("Mail", "@Mail")
                .Add("Fax", "@Fax")
                .Add("Web", "@Web")

                ' These parameters are sent alongside the mapped columns and are not read from the
                ' table rows, so IdCampaña must be the campaign the rows were loaded for.
                .ParametrosExtra.Add("@IdCampaña", IdCampaña)
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                ' The extra parameter is added only when the user type equals the configured
                ' IdTipoUsuarioPersonal (0 if the setting is null) and the user id is positive;
                ' e.g. setting 3, user type 3 and user id 12 add @IdPersonal_AñadidoPor with
                ' GLOBAL_IdIdentidad.
                If GLOBAL_IdTipoUsuario = CInt(Datos.IsNull(ModuloCampañasForm.Config.instance.getValue("IdTipoUsuarioPersonal"), 0)) AndAlso GLOBAL_IdUsuario > 0 Then
                    .ParametrosExtra.Add("@IdPersonal_AñadidoPor", GLOBAL_IdIdentidad)
                End If

                ' Any failure here is logged and not rethrown, so the caller does not learn that
                ' saving failed.
                .Actualiza()
            End With
            enlacesIntegrantesCampaña = Nothing
        Catch ex As Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

#Region "Añadir integrante"

    Private Sub uxcmbTipo_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxcmbTipo.SelectedValueChanged
        Try
            ' The finder is cleared and the Excel button hidden first, so choosing a type with no
            ' positive id leaves both reset.
            uxfndIntegrante.BorrarValor()
            uxbtnImportarExcel.Visible = False
            If uxcmbTipo.ValorNullableOfInteger > 0 Then
                ' The combo's current row carries the configuration for this owner type;
                ' ProcedimientoSelect and CampoId set here are also read again by both add
                ' methods.
                Dim myP = CogeRegistroActual(uxcmbTipo.ComboBox)
                uxfndIntegrante.Texto = myP("Nombre").ToString()
                uxfndIntegrante.ProcSelect = myP("ProcedimientoSelect").ToString()
                uxfndIntegrante.MiembroMostrar = myP("CampoNombre").ToString()
                uxfndIntegrante.MiembroValor = myP("CampoId").ToString()
                uxfndIntegrante.NombreParametroFiltrado = myP("ParametroFiltrado").ToString()
                ' Import is offered only when all three import columns hold text; Or evaluates
                ' every operand, so each of the three columns must exist in the type row.
                uxbtnImportarExcel.Visible = Not (String.IsNullOrEmpty(myP("ParametroCadenaImportacion").ToString()) Or String.IsNullOrEmpty(myP("CampoImportacion").ToString()) Or String.IsNullOrEmpty(myP("NombreColumnaImportacion").ToString()))
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipo_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfndIntegrante_ClickBoton(sender As Object, e As EventArgs) Handles uxfndIntegrante.ClickBoton
        Try
            ' FormularioBusqueda holds a type name; with a dot, the text before the last dot is
            ' loaded as an assembly and the rest is the class, e.g. "Ab.Cd.FormX" gives pos 6,
            ' assembly "Ab.Cd" and class "FormX".
            Dim myP = CogeRegistroActual(uxcmbTipo.ComboBox)
            Dim nombreModulo = myP("FormularioBusqueda").ToString()
            If CStr(IsNullOrNothing(nombreModulo, "")) <> "" Then
                Dim objeto As Object = Nothing
                Dim tipo As Type = Nothing
                Dim pos = InStrRev(nombreModulo, ".")
                Dim asm As System.Reflection.Assembly
                Dim namespaceClase As String
                Dim nombreObjeto As String
                'Aquí descubrimos si el Formulario se encuentra en un DLL o en bin
                '-------------------------------------------------------------------
                If pos > 0 Then
                    namespaceClase = Mid(nombreModulo, 1, pos - 1)
                    nombreObjeto = Mid(nombreModulo, pos + 1, nombreModulo.Length - pos)
                    ' Without a dot the class is looked up in the entry assembly instead.
                    asm = System.Reflection.Assembly.Load(namespaceClase)
                Else
                    nombreObjeto = nombreModulo
                    asm = System.Reflection.Assembly.GetEntryAssembly
                End If
                '--------------------------------------------------------------------
                'Creamos una instancia
                CogerObjetosParaInvocacion(asm, objeto, tipo, nombreObjeto, Nothing)

                Dim formBusqueda As ControlUX.GalvaraFormBusqueda20
                Dim formBusqueda18 As ControlUX.GalvaraFormBusqueda
                ' TryCast gives Nothing on a type mismatch, so the newer search form is tried
                ' first and the else branch relies on the older one; if neither matches, the call
                ' on Nothing throws and is logged.
                formBusqueda = TryCast(objeto, ControlUX.GalvaraFormBusqueda20)
                formBusqueda18 = TryCast(objeto, ControlUX.GalvaraFormBusqueda)
                If Not formBusqueda Is Nothing Then
                    formBusqueda.ModoSeleccion = True
                    formBusqueda.ShowDialog()
                    ' A single pick only fills the finder for the Añadir button, while a selection
                    ' table makes the form add every selected id at once.
                    uxfndIntegrante.TextoTextBox = formBusqueda.NombreRegistroSeleccionado
                    uxfndIntegrante.Valor = formBusqueda.IdRegistroSeleccionado
                    If Not formBusqueda.RegistrosSeleccionadosDataTable Is Nothing Then
                        'Lanzar añadir integrante
                        AñadirIntegrantesPorId(CogeCadenaValores(formBusqueda.RegistrosSeleccionadosDataTable, formBusqueda.NombreIdRegistro, ","c))
                    End If
                Else
                    formBusqueda18.ModoSeleccion = True
                    formBusqueda18.ShowDialog()
                    uxfndIntegrante.TextoTextBox = formBusqueda18.NombreRegistroSeleccionado
                    uxfndIntegrante.Valor = formBusqueda18.IdRegistroSeleccionado
                    If Not formBusqueda18.RegistrosSeleccionadosDataTable Is Nothing Then
                        'Lanzar añadir integrante
                        AñadirIntegrantesPorId(CogeCadenaValores(formBusqueda18.RegistrosSeleccionadosDataTable, formBusqueda18.NombreIdRegistro, ","c))
                    End If
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxfndIntegrante_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' Validation can fail after a wait cursor was set elsewhere, so the cursor is put back before
    ''' leaving.
    ''' </summary>
    Private Sub uxbtnAñadir_Click(sender As Object, e As EventArgs) Handles uxbtnAñadir.Click
        Try
            If Not ValidacionLinea() Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GuardarDatosLinea()
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(sender As Object, e As EventArgs) Handles uxbtnEliminar.Click
        Try
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub

    Private Function ValidacionLinea() As Boolean
        Try
            Dim ok As Boolean = True
            ' GetValueOrDefault turns a null comparison into False, so an empty combo counts as
            ' not selected.
            If Not (uxcmbTipo.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxcmbTipo, "Por favor, selecciona un tipo de integrante.")
                ok = False
            Else
                uxErrorProvider.SetError(uxcmbTipo, String.Empty)
            End If
            If Not (uxfndIntegrante.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxfndIntegrante, "Por favor, selecciona un integrante.")
                ok = False
            Else
                uxErrorProvider.SetError(uxfndIntegrante, String.Empty)
            End If
            ' The duplicate filter is only built once both values exist, e.g. "IdTipoPropietario=2
            ' AND IdPropietario=57"; a match keeps the row out and shows a warning.
            If ok Then
                If myDataTableIntegrantes.Select("IdTipoPropietario=" & CStr(uxcmbTipo.Valor) & " AND IdPropietario=" & CStr(uxfndIntegrante.Valor)).Length > 0 Then
                    uxErrorProvider.SetError(uxfndIntegrante, "Atención, el valor ya existe en la tabla.")
                    ok = False
                Else
                    uxErrorProvider.SetError(uxfndIntegrante, String.Empty)
                End If
            End If
            Return ok
        Catch ex As Exception
            Log(ex, Me, True, "[ValidacionLinea]")
            Return False
        End Try
    End Function

    Private Sub GuardarDatosLinea()
        Try
            ' One id is sent as a string so a single pick takes the same path as a
            ' multi-selection; ValidacionLinea has already ensured Valor is positive.
            AñadirIntegrantesPorId(uxfndIntegrante.Valor.ToString())
        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatosLineaEstado]")
        End Try
    End Sub

    ''' <summary>
    ''' Calls the type's select procedure with its ParametroCadenaIds parameter and the comma list,
    ''' then copies each returned record into a new table row unless that owner is already present
    ''' for the current type.
    ''' </summary>
    Private Sub AñadirIntegrantesPorId(cadenaIds As String)
        Try
            Cursor = Cursors.WaitCursor
            Dim myP = CogeRegistroActual(uxcmbTipo.ComboBox)
            For Each row As DataRow In Datos.Select(myP("ProcedimientoSelect").ToString(), myP("ParametroCadenaIds").ToString(), cadenaIds).Rows
                ' Rows added earlier in this loop are already in the table, so a record repeated
                ' in the result is added only once.
                If myDataTableIntegrantes.Select("IdTipoPropietario=" & CStr(uxcmbTipo.Valor) & " AND IdPropietario=" & row(myP("CampoId").ToString()).ToString()).Length = 0 Then 'No existe el integrante
                    Dim nuevoRow As DataRow = myDataTableIntegrantes.NewRow()

                    nuevoRow(uxColumnIdCampaña.DataPropertyName) = IdCampaña
                    nuevoRow(uxColumnIdTipoPropietario.DataPropertyName) = uxcmbTipo.Valor
                    ' The combo's display text is stored with the id, so the grid shows the type
                    ' name without another lookup.
                    nuevoRow(uxColumnTipoPropietario.DataPropertyName) = uxcmbTipo.ComboBox.Text
                    nuevoRow(uxColumnIdPropietario.DataPropertyName) = row(myP("CampoId").ToString())
                    nuevoRow(uxColumnNombre.DataPropertyName) = row(myP("CampoNombre").ToString())

                    ' A document type column is converted only when the type row names one and the
                    ' value is numeric; the key and name come from ConvertirIdTipoDocumento.
                    If myP("CampoIdTipoDocumento") IsNot DBNull.Value AndAlso IsNumeric(row(myP("CampoIdTipoDocumento").ToString())) Then
                        Dim tipo = ConvertirIdTipoDocumento(row(myP("CampoIdTipoDocumento").ToString()))
                        nuevoRow(uxColumnIdTipoDocumento.DataPropertyName) = tipo.Key
                        nuevoRow(uxColumnTipoDocumento.DataPropertyName) = tipo.Value
                    End If
                    ' Each optional field is copied only when the type row names a source column;
                    ' a named column missing from the result throws, ends the loop, and leaves
                    ' rows added so far in the table.
                    If myP("CampoDocumento") IsNot DBNull.Value Then nuevoRow(uxColumnDocumento.DataPropertyName) = row(myP("CampoDocumento").ToString())
                    If myP("CampoRazonSocial") IsNot DBNull.Value Then nuevoRow(uxColumnRazonSocial.DataPropertyName) = row(myP("CampoRazonSocial").ToString())
                    If myP("CampoDireccion") IsNot DBNull.Value Then nuevoRow(uxColumnDireccion.DataPropertyName) = row(myP("CampoDireccion").ToString())
                    If myP("CampoCodigoPostal") IsNot DBNull.Value Then nuevoRow(uxColumnCodigoPostal.DataPropertyName) = row(myP("CampoCodigoPostal").ToString())
                    If myP("CampoPoblacion") IsNot DBNull.Value Then nuevoRow(uxColumnPoblacion.DataPropertyName) = row(myP("CampoPoblacion").ToString())
                    If myP("CampoIdProvincia") IsNot DBNull.Value Then nuevoRow(uxColumnIdProvincia.DataPropertyName) = row(myP("CampoIdProvincia").ToString())
                    If myP("CampoIdPais") IsNot DBNull.Value Then nuevoRow(uxColumnIdPais.DataPropertyName) = row(myP("CampoIdPais").ToString())
                    If myP("CampoTelefono") IsNot DBNull.Value Then nuevoRow(uxColumnTelefono.DataPropertyName) = row(myP("CampoTelefono").ToString())
                    If myP("CampoMail") IsNot DBNull.Value Then nuevoRow(uxColumnMail.DataPropertyName) = row(myP("CampoMail").ToString())
                    If myP("CampoFax") IsNot DBNull.Value Then nuevoRow(uxColumnFax.DataPropertyName) = row(myP("CampoFax").ToString())
                    If myP("CampoWeb") IsNot DBNull.Value Then nuevoRow(uxColumnWeb.DataPropertyName) = row(myP("CampoWeb").ToString())
                    myDataTableIntegrantes.Rows.Add(nuevoRow)

                End If
            Next
        Catch ex As Exception
            Log(ex, Me, True, "[AñadirIntegrantesPorId]")
        Finally
            ' Runs on success and on error, so the wait cursor set above never stays on.
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "IMPORTACION EXCEL"

    ''' <summary>
    ''' Picks a file, asks for the identifying column, reads its values, adds matching members, then
    ''' opens the file again to mark the imported rows and reports how many were added.
    ''' </summary>
    Private Sub uxbtnImportarExcel_Click(sender As Object, e As EventArgs) Handles uxbtnImportarExcel.Click
        Try
            Dim archivoExcel As String = Nothing
            Dim nombreColumnaExcel As String = Nothing
            Dim datosOk As List(Of String)
            'Buscar archivo
            Dim uxOpenFileDialog = New OpenFileDialog
            uxOpenFileDialog.CheckFileExists = True
            uxOpenFileDialog.CheckPathExists = True
            uxOpenFileDialog.Filter = "Excel files (*.xls,*.xlsx)|*.xls;*.xlsx"
            uxOpenFileDialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            uxOpenFileDialog.Title = "Importación de excel de integrantes"
            If uxOpenFileDialog.ShowDialog(Me) = DialogResult.OK Then
                archivoExcel = uxOpenFileDialog.FileName
            End If
            'Escoger columna de identificación
            If Not String.IsNullOrEmpty(archivoExcel) Then
                Dim myP = CogeRegistroActual(uxcmbTipo.ComboBox)
                ' The prompt shows the expected column name, but whatever the user types is used;
                ' cancelling returns an empty string, which stops the import below.
                nombreColumnaExcel = InputBox("Nombre de la columna de identificación [" & myP("NombreColumnaImportacion").ToString() & "]", "Importación de excel de integrantes")
            End If
            ' archivoExcel is still Nothing when the file dialog was cancelled, and both checks
            ' share one message.
            If String.IsNullOrEmpty(archivoExcel) Or String.IsNullOrEmpty(nombreColumnaExcel) Then
                MsgBox("Atención. No se ha indicado un nombre de fichero válido o nombre de columna válida.")
                Exit Sub
            End If
            uxOpenFileDialog = Nothing
            Cursor = Cursors.WaitCursor
            'Leer archivo coincidencias
            datosOk = LeerColumnaValoresExcel(archivoExcel, nombreColumnaExcel)
            ' An empty list means the column was not found, had no values, or reading failed, in
            ' which case the reader has already shown its own message.
            If datosOk.Count = 0 Then
                Cursor = Cursors.Default
                MsgBox("Atención. La columna indicada no existe o no contiene valores.")
                Exit Sub
            End If
            ' prop holds the CampoImportacion values of the members actually added, and the second
            ' read marks the Excel rows whose text equals one of them.
            Dim prop = AñadirIntegrantesPorDocumento(String.Join(",", datosOk.ToArray()))
            'Escribir archivo coincidencias
            LeerColumnaValoresExcel(archivoExcel, nombreColumnaExcel, prop)
            Cursor = Cursors.Default
            ' The count covers only new members; values that matched existing members or nothing
            ' in the database are not counted.
            Dim cadena = "Se han importado " & prop.Count.ToString() & " registros."
            If prop.Count > 0 Then
                cadena &= vbCrLf & "Consulte la excel para comprobar los registros importados."
            End If
            MsgBox(cadena)
        Catch ex As Exception
            Cursor = Cursors.Default
            Log(ex, Me, True, "[uxbtnImportarExcel_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Drives Excel by late binding: searches row 1 of the active sheet for a header equal to
    ''' columna, collects the text of each non-empty cell below it, and, when valoresAMarcar is
    ''' given, writes "Importado OK" in the first column after the used range for every matching
    ''' cell and saves the workbook.
    ''' </summary>
    Private Function LeerColumnaValoresExcel(archivo As String, columna As String, Optional valoresAMarcar As List(Of String) = Nothing) As List(Of String)
        Dim values As New List(Of String)
        Dim ExcelApp As Object = Nothing
        Dim Libro As Object = Nothing
        Try
            Dim Hoja As Object
            Dim Fila As Integer, FilaValor As Integer
            Dim NColumnas As Integer
            Dim valor As Object
            ExcelApp = CreateObject("Excel.Application")
            Libro = ExcelApp.Workbooks.Open(archivo)
            Hoja = Libro.ActiveSheet
            NColumnas = Hoja.UsedRange.Columns.Count
            Fila = 1
            Dim EncontradaColumna As Boolean = False
            ' Fila walks header columns here, not rows, and the loop ends at the first header that
            ' matches.
            While Not EncontradaColumna AndAlso Fila <= NColumnas
                If Hoja.Cells(1, Fila).Value = columna Then
                    EncontradaColumna = True
                    For FilaValor = 2 To Hoja.usedrange.rows.count
                        valor = Hoja.Cells(FilaValor, Fila).Value
                        If valor IsNot Nothing AndAlso Not String.IsNullOrEmpty(valor.ToString()) Then
                            values.Add(valor.ToString())
                            If Not valoresAMarcar Is Nothing AndAlso valoresAMarcar.Contains(valor.ToString) Then
                                'Es un valor de marcar
                                Hoja.Cells(FilaValor, NColumnas + 1).value = "Importado OK"
                            End If
                        End If
                    Next
                End If
                Fila += 1
            End While
            ' The workbook is saved only when marking; a save failure is shown but the values read
            ' are still returned.
            If Not valoresAMarcar Is Nothing Then
                Try
                    Libro.Save()
                Catch e As Exception
                    MsgBox("Atención. Se ha producido un error intentando modificar la hoja excel. " & e.Message)
                End Try
            End If
            ' Close(False) discards anything not already saved; quitting and dropping the
            ' references before GC.Collect lets the COM objects go so Excel can end.
            Libro.Close(False)
            ExcelApp.Quit()
            Hoja = Nothing
            Libro = Nothing
            ExcelApp = Nothing
            GC.Collect()
        Catch e As Exception
            ' The workbook is closed without saving and Excel is quit, so no hidden Excel stays
            ' behind; an Excel that can no longer be reached is left as it is.
            Try
                If Libro IsNot Nothing Then Libro.Close(False)
            Catch
            End Try
            Try
                If ExcelApp IsNot Nothing Then ExcelApp.Quit()
            Catch
            End Try
            MsgBox("Atención. Se ha producido un error en la lectura de la hoja excel. " & e.Message)
        End Try
        ' After an error the list may hold only the values read before it.
        Return values
    End Function

    ''' <summary>
    ''' Same copying as AñadirIntegrantesPorId, but the procedure is called with
    ''' ParametroCadenaImportacion and the document list, and for each added member the value of its
    ''' CampoImportacion column goes into the returned list named errores.
    ''' </summary>
    Private Function AñadirIntegrantesPorDocumento(cadenaDocumentos As String) As List(Of String)
        Dim errores As New List(Of String)
        Dim nombreColumnaExcel As String = ""
        Try
            Dim myP = CogeRegistroActual(uxcmbTipo.ComboBox)
            nombreColumnaExcel = myP("NombreColumnaImportacion").ToString()
            For Each row As DataRow In Datos.Select(myP("ProcedimientoSelect").ToString(), myP("ParametroCadenaImportacion").ToString(), cadenaDocumentos).Rows
                If myDataTableIntegrantes.Select("IdTipoPropietario=" & CStr(uxcmbTipo.Valor) & " AND IdPropietario=" & row(myP("CampoId").ToString()).ToString()).Length = 0 Then 'No existe el integrante
                    Dim nuevoRow As DataRow = myDataTableIntegrantes.NewRow()

                    nuevoRow(uxColumnIdCampaña.DataPropertyName) = IdCampaña
                    nuevoRow(uxColumnIdTipoPropietario.DataPropertyName) = uxcmbTipo.Valor
                    nuevoRow(uxColumnTipoPropietario.DataPropertyName) = uxcmbTipo.ComboBox.Text
                    nuevoRow(uxColumnIdPropietario.DataPropertyName) = row(myP("CampoId").ToString())
                    nuevoRow(uxColumnNombre.DataPropertyName) = row(myP("CampoNombre").ToString())

                    If myP("CampoIdTipoDocumento") IsNot DBNull.Value AndAlso IsNumeric(row(myP("CampoIdTipoDocumento").ToString())) Then
                        Dim tipo = ConvertirIdTipoDocumento((row(myP("CampoIdTipoDocumento").ToString())))
                        nuevoRow(uxColumnIdTipoDocumento.DataPropertyName) = tipo.Key
                        nuevoRow(uxColumnTipoDocumento.DataPropertyName) = tipo.Value
                    End If
                    If myP("CampoDocumento") IsNot DBNull.Value Then nuevoRow(uxColumnDocumento.DataPropertyName) = row(myP("CampoDocumento").ToString())
                    If myP("CampoRazonSocial") IsNot DBNull.Value Then nuevoRow(uxColumnRazonSocial.DataPropertyName) = row(myP("CampoRazonSocial").ToString())
                    If myP("CampoDireccion") IsNot DBNull.Value Then nuevoRow(uxColumnDireccion.DataPropertyName) = row(myP("CampoDireccion").ToString())
                    If myP("CampoCodigoPostal") IsNot DBNull.Value Then nuevoRow(uxColumnCodigoPostal.DataPropertyName) = row(myP("CampoCodigoPostal").ToString())
                    If myP("CampoPoblacion") IsNot DBNull.Value Then nuevoRow(uxColumnPoblacion.DataPropertyName) = row(myP("CampoPoblacion").ToString())
                    If myP("CampoIdProvincia") IsNot DBNull.Value Then nuevoRow(uxColumnIdProvincia.DataPropertyName) = row(myP("CampoIdProvincia").ToString())
                    If myP("CampoIdPais") IsNot DBNull.Value Then nuevoRow(uxColumnIdPais.DataPropertyName) = row(myP("CampoIdPais").ToString())
                    If myP("CampoTelefono") IsNot DBNull.Value Then nuevoRow(uxColumnTelefono.DataPropertyName) = row(myP("CampoTelefono").ToString())
                    If myP("CampoMail") IsNot DBNull.Value Then nuevoRow(uxColumnMail.DataPropertyName) = row(myP("CampoMail").ToString())
                    If myP("CampoFax") IsNot DBNull.Value Then nuevoRow(uxColumnFax.DataPropertyName) = row(myP("CampoFax").ToString())
                    If myP("CampoWeb") IsNot DBNull.Value Then nuevoRow(uxColumnWeb.DataPropertyName) = row(myP("CampoWeb").ToString())
                    myDataTableIntegrantes.Rows.Add(nuevoRow)

                    ' The text stored here must equal the Excel cell text for marking to find it,
                    ' e.g. a cell "B123" is marked only if this column also returns "B123".
                    errores.Add(CStr(row(myP("CampoImportacion").ToString())))

                End If
            Next
        Catch ex As Exception
            ' Any failure, such as a column named in the type row being absent from the result,
            ' shows this message; rows added before the error stay in the table and in the
            ' returned list.
            MsgBox("Atención. Compruebe que se ha seleccionado la columna excel correspondiente al campo " & nombreColumnaExcel, MsgBoxStyle.Information, "Error en la carga de integrantes")
        End Try
        Return errores
    End Function

#End Region

#Region "convertir Ids"

    ''' <summary>
    ''' Maps a local document type id to the general one when the conversion table has an entry,
    ''' then fetches that type's name; the result is (id, name), or (id, empty string) when no type
    ''' row is found or an error occurs, e.g. local 5 mapped to 2 gives key 2 with the name of type
    ''' 2.
    ''' </summary>
    Public Shared Function ConvertirIdTipoDocumento(id As Object) As KeyValuePair(Of Object, String)
        Try
            ' The full conversion table is read on each call and filtered in memory; the filter is
            ' built by concatenation, and both callers pass only numeric values here.
            Dim newIds = Datos.Select("up_cp_Configuracion_ConversionIdTipos_Select").Select("IdTipoDocumento_Local=" & id)
            If newIds.Length > 0 Then
                id = newIds(0)("IdTipoDocumento_General")
            End If
            ' A mapped value of DBNull skips the name lookup, so the result is DBNull with an
            ' empty name.
            If id IsNot DBNull.Value Then
                Dim row = SelectRegistro("up_TiposCerrados_Select", "@IdTipo", id)
                If Not row Is Nothing Then
                    Return New KeyValuePair(Of Object, String)(id, CStr(row("Nombre")))
                End If
            End If
        Catch ex As Exception
            Log(ex, Nothing, True, "[ConvertirIdTipoDocumento]")
        End Try
        ' When an error comes after the mapping, the returned key is already the converted id.
        Return New KeyValuePair(Of Object, String)(id, String.Empty)
    End Function

#End Region

End Class
