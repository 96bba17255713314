' Edits one personnel record: on load it fills the lookup lists and, when the select procedure
' returns a row for Id, copies that row and its personnel types into the controls. Saving asks for
' confirmation, runs Validacion, writes the controls back into myDataTable and hands it to a
' GestorEnlaces with the insert and update procedures, then replaces the type links and, when a
' Telrivel person is chosen, updates that person's consultant and department. Validacion uses two
' error providers: uxErrorProvider marks blocking errors, while uxErrorProviderSugerencias marks
' doubtful data and sets its Tag to 1 so the save asks again. Typing a postal code starts a
' background lookup whose FinBusqueda event fills town, province and country.
Imports RecursosCF.ComunCF.Datos
Imports Recursos.Declaraciones
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Datos.RegExp
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Eventos
Imports Recursos.Comun.Threads
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports System.Data
Imports System.Data.SqlClient

Public Class PersonalModiForm

    ''' <summary>
    ''' Row source for the edited record, filled on load and later used both as the row to fill and
    ''' as the GestorEnlaces DataSource.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Current personnel types of the record, read on load only to preselect uxlstTiposPersonal.
    ''' </summary>
    Private myDataTableTiposPersonal As DataTable
    ''' <summary>
    ''' Result of the last postal code lookup, replaced each time FinBusqueda runs.
    ''' </summary>
    Private myDataTableCP As DataTable
    ''' <summary>
    ''' Consultant and department of the linked Telrivel person, read on load when the record has
    ''' one.
    ''' </summary>
    Private myDataTablePersonalTelrivel As DataTable
#Region " Inicialización "

    ''' <summary>
    ''' Lookup lists are filled before the record is read, so that PonerValor can select the stored
    ''' ids in the combos and in the list.
    ''' </summary>
    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            CargaIconos(Me)
            ' The suggestion provider gets its own icon so doubtful data can be told apart from
            ' blocking errors.
            uxErrorProviderSugerencias.Icon = ConvierteBitmapAIcono(GLOBAL_ResourceManager.GetObject("Bombilla16"))

            ' Valor por defecto
            uxpckFechaNacimiento.Value = DateAdd(DateInterval.Year, -16, Date.Today)

            ' Tipos documentos de identificación
            CargaTipos(uxcmbTipoDocumentoIdentificacion, TipoDefinicion.TiposDocumentoIdentificacion)

            CargaTipos(uxlstTiposPersonal, TipoDefinicion.TiposPersonal)
            ' Clearing the selection leaves new records with no types chosen; for existing records
            ' the stored types are selected further down.
            uxlstTiposPersonal.SelectedItems.Clear()

            ' Provincias
            CargaProvincias(uxcmbProvincia)
            ' The unassigned entry lets the province stay empty; Validacion sends a DBNull
            ' province as 0.
            AñadeElementoSinAsignar(uxcmbProvincia)
            AddHandler uxcmbProvincia.KeyPress, AddressOf ComboEscribe

            ' Paises
            CargaPaises(uxcmbPais)
            AñadeElementoSinAsignar(uxcmbPais)
            AddHandler uxcmbPais.KeyPress, AddressOf ComboEscribe

            ' Both reads use the current Id; when the select procedure returns no row, the form is
            ' handled as a new record.
            myDataTableTiposPersonal = Datos.Select("up_cf_Personal_Tipos_Select", "@IdPersonal", Id)
            myDataTable = Datos.Select(ProcSelect, NombreId, CStr(Id))

            If myDataTable.Rows.Count > 0 Then

                With myDataTable.Rows(0)

                    PonerValor(.Item("Nombre"), uxtxtNombre)
                    PonerValor(.Item("PrimerApellido"), uxtxtPrimerApellido)
                    PonerValor(.Item("SegundoApellido"), uxtxtSegundoApellido)
                    PonerValor(.Item("FechaNacimiento"), uxpckFechaNacimiento)
                    PonerValor(.Item("IdTipoDocumentoIdentificacion"), uxcmbTipoDocumentoIdentificacion)
                    PonerValor(.Item("DocumentoIdentificacion"), uxtxtDocumentoIdentificacion)
                    PonerValor(.Item("Nuss"), uxtxtNuss)
                    PonerValor(.Item("TelefonoFijo"), uxtxtTelefonoFijo)
                    PonerValor(.Item("TelefonoMovil"), uxtxtTelefonoMovil)
                    PonerValor(.Item("TelefonoTrabajo"), uxtxtTelefonoTrabajo)
                    PonerValor(.Item("Email"), uxtxtEmail)
                    PonerValor(.Item("Direccion"), uxtxtDireccion)

                    PonerValor(.Item("CodigoPostal"), uxtxtCodigoPostal)
                    ' Tag holds the last postal code looked up. Seeding it with the stored code
                    ' stops LostFocus from starting a lookup that would overwrite the loaded town,
                    ' province and country.
                    uxtxtCodigoPostal.Tag = IIf(.Item("CodigoPostal") IsNot DBNull.Value, .Item("CodigoPostal"), String.Empty)

                    PonerValor(.Item("Poblacion"), uxtxtPoblacion)
                    PonerValor(.Item("IdProvincia"), uxcmbProvincia)
                    PonerValor(.Item("IdPais"), uxcmbPais)

                    PonerValor(.Item("Obsoleto"), uxcmbObsoleto)
                    PonerValor(.Item("Observaciones"), uxtxtObservaciones)
                    ' The IdTipoPersonal values are passed as one string with a comma separator,
                    ' which PonerValor uses to select several list items at once.
                    PonerValor(CogeCadenaValores(myDataTableTiposPersonal, "IdTipoPersonal", ","c), uxlstTiposPersonal, ",")

                    ' An existing record keeps its Telrivel link fixed; the disabled combo also
                    ' makes SelectedValueChanged skip the prefill of the other fields.
                    uxcmbPersonalTelrivel.Enabled = False
                    If Not IsDBNull(.Item("IdPersonalTelrivel")) Then

                        ' The parameter is added before CargaDatosAhora so that the combo's own
                        ' query receives the linked person when it loads its items.
                        uxcmbPersonalTelrivel.ParametrosSelect.Parametros.Add("@IdPersonal_Modificacion", .Item("IdPersonalTelrivel"))
                        uxcmbPersonalTelrivel.CargaDatosAhora()
                        PonerValor(.Item("IdPersonalTelrivel"), uxcmbPersonalTelrivel)

                        myDataTablePersonalTelrivel = Datos.Select("up_fx_personal_cf_Select", "@IdPersonal", .Item("IdPersonalTelrivel"))
                        ' Consultant and department are shown only when the linked person has a
                        ' row here; otherwise their Visible state is not changed by this code.
                        If myDataTablePersonalTelrivel.Rows.Count > 0 Then

                            uxcmbConsultor.Visible = True
                            uxcmbDepartamento.Visible = True
                            PonerValor(myDataTablePersonalTelrivel.Rows(0).Item("Consultor"), uxcmbConsultor)
                            PonerValor(myDataTablePersonalTelrivel.Rows(0).Item("IdDepartamentopersonalper"), uxcmbDepartamento)

                        End If

                    End If

                End With

            Else

                ' A new record loads the Telrivel combo without the extra parameter and does not
                ' disable it, so choosing a person can prefill the form.
                uxcmbPersonalTelrivel.CargaDatosAhora()

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[PlantillaModiForm_Load]")
        End Try

    End Sub

#End Region
#Region " Guardar "

    'Eventos del botón guardar
    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click

        Dim myDataRow As DataRow
        Dim myGestorEnlaces As New GestorEnlaces
        Dim myGestorParametros As New GestorParametros

        Try

            ' There is no Finally block, so each early exit below restores the cursor itself.
            Cursor = Cursors.WaitCursor

            ' Confirmación de si se quiere guardar
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Validacion de los campos del formulario
            If Not Validacion() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Confirmación de si se desea guardar puede que haya datos sugeridos
            If uxErrorProviderSugerencias.Tag IsNot Nothing AndAlso CInt(uxErrorProviderSugerencias.Tag) = 1 AndAlso _
                MsgBox("Hay datos que podrían no ser correctos. ¿Desea guardar de todas formas?", MsgBoxStyle.YesNo, "Sugerencia") = MsgBoxResult.No Then
                ' Reached only when Validacion flagged a suggestion (Tag 1) and the user answered
                ' No; Validacion resets Tag to 0 on every run, so suggestions from an earlier
                ' attempt do not count.
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Gives the row to fill in myDataTable; the same table is later passed to
            ' GestorEnlaces together with both the insert and the update procedure.
            myDataRow = CogeDataRowParaInsertUpdate(myDataTable)

            With myDataRow
                .Item("Nombre") = Trim(uxtxtNombre.Text)
                .Item("PrimerApellido") = Trim(uxtxtPrimerApellido.Text)
                .Item("SegundoApellido") = Trim(uxtxtSegundoApellido.Text)
                .Item("FechaNacimiento") = uxpckFechaNacimiento.Value
                .Item("IdTipoDocumentoIdentificacion") = uxcmbTipoDocumentoIdentificacion.SelectedValue
                .Item("DocumentoIdentificacion") = Trim(uxtxtDocumentoIdentificacion.Text)
                .Item("Nuss") = Trim(uxtxtNuss.Text)
                .Item("TelefonoFijo") = Trim(uxtxtTelefonoFijo.Text)
                .Item("TelefonoMovil") = Trim(uxtxtTelefonoMovil.Text)
                .Item("TelefonoTrabajo") = Trim(uxtxtTelefonoTrabajo.Text)
                .Item("Email") = Trim(uxtxtEmail.Text)
                .Item("Direccion") = Trim(uxtxtDireccion.Text)
                .Item("CodigoPostal") = Trim(uxtxtCodigoPostal.Text)
                .Item("Poblacion") = Trim(uxtxtPoblacion.Text)
                .Item("IdProvincia") = uxcmbProvincia.SelectedValue
                .Item("IdPais") = uxcmbPais.SelectedValue
                .Item("Obsoleto") = uxcmbObsoleto.SelectedValue
                .Item("Observaciones") = Trim(uxtxtObservaciones.Text)
                ' Stores the Telrivel id only when it is greater than 0; an empty selection
                ' compares as not greater than 0, so it is saved as DBNull, as is 0.
                .Item("IdPersonalTelrivel") = If(uxcmbPersonalTelrivel.ValorNullableOfInteger > 0, uxcmbPersonalTelrivel.Valor, DBNull.Value)
            End With

            ' Insert o Update a través del GestorEnlaces
            With myGestorEnlaces
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                ' The True flag sets this mapping, from NombreIdRegistro to NombreId, apart from
                ' the plain column mappings; the id is read back from the row after Actualiza.
                .Add(NombreIdRegistro, NombreId, True)
                .Add("Nombre", "@Nombre")
                .Add("PrimerApellido", "@PrimerApellido")
                .Add("SegundoApellido", "@SegundoApellido")
                .Add("FechaNacimiento", "@FechaNacimiento")
                .Add("IdTipoDocumentoIdentificacion", "@IdTipoDocumentoIdentificacion")
                .Add("DocumentoIdentificacion", "@DocumentoIdentificacion")
                .Add("Nuss", "@Nuss")
                .Add("TelefonoFijo", "@TelefonoFijo")
                .Add("TelefonoMovil", "@TelefonoMovil")
                .Add("TelefonoTrabajo", "@TelefonoTrabajo")
                .Add("Email", "@Email")
                .Add("Direccion", "@Direccion")
                .Add("CodigoPostal", "@CodigoPostal")
                .Add("Poblacion", "@Poblacion")
                .Add("IdProvincia", "@IdProvincia")
                .Add("IdPais", "@IdPais")
                .Add("Obsoleto", "@Obsoleto")
                .Add("Observaciones", "@Observaciones")
                .Add("IdPersonalTelrivel", "@IdPersonalTelrivel")
                .AsignacionParametrosExtra = GestorEnlaces.TipoParametrosExtra.ParaUpdateInsert
                ' @IdIdentidad is sent to both the insert and the update procedure.
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                .DataSource = myDataTable
                .Actualiza()
            End With

            ' Nos guardamos el ID que ha asignado SQL al guardar el registro
            Id = CInt(myDataRow(NombreIdRegistro))

            ' Guardamos los tipos
            Execute("up_cf_Personal_Tipos_Delete_PorIdPersonal", "@IdPersonal", Id)
            ' Types are replaced rather than merged: the old links are deleted first using the Id
            ' read back from the row, so a new record gets its types only after the insert has set
            ' that Id. The selected ids go as one list with a comma separator.
            myGestorParametros.Add("@IdPersonal", Id)
            myGestorParametros.Add("@IdsTipoPersonal", CreaListaEnteros(uxlstTiposPersonal, ","))
            myGestorParametros.Add("@IdPersonal_Tipo", 0)
            Execute("up_cf_Personal_Tipos_Insert", myGestorParametros)

            ' The Telrivel update runs only for a non-zero selection and inside its own Try, so a
            ' failure there is logged while the personnel save already done is kept and the form
            ' still closes.
            If Not uxcmbPersonalTelrivel.Valor Is Nothing AndAlso Not uxcmbPersonalTelrivel.Valor.ToString.Equals("0") Then
                Try
                    ' Clear drops the type parameters so the same GestorParametros can be reused
                    ' for this call.
                    myGestorParametros.Clear()
                    myGestorParametros.Add("@IdPersonal", uxcmbPersonalTelrivel.Valor)
                    myGestorParametros.Add("@IdDepartamentopersonalper", (uxcmbDepartamento.Valor))
                    myGestorParametros.Add("@Consultor", (uxcmbConsultor.Valor))
                    Datos.Execute("up_fx_personal_cf_Update", myGestorParametros)
                Catch ex As Exception
                    Log(ex, Me)
                End Try
            End If

            ' Eventos OnFinGuardado
            OnFinGuardado()

            ' Cerrando el form
            Me.Close()
            Cursor = Cursors.Default

        Catch ex As Exception

            ' An error anywhere in the save leaves the form open; steps already executed, such as
            ' the main row, are not undone here.
            Log(ex, Me)
            Cursor = Cursors.Default

        End Try

    End Sub

    ' Función de validación de los datos
    Private Function Validacion() As Boolean

        Dim myGestorParametros As New GestorParametros

        Try

            ' Every check runs even after one fails, so all blocking errors show together; the
            ' result starts True and any failed check sets it False.
            Validacion = True
            ' Reset so that only suggestions found in this run make the save ask again.
            uxErrorProviderSugerencias.Tag = 0

            With uxErrorProvider

                ' A Telrivel person is required only for new records (Id 0); GetValueOrDefault
                ' turns an empty selection into 0.
                If Id = 0 AndAlso uxcmbPersonalTelrivel.ValorNullableOfInteger.GetValueOrDefault() = 0 Then
                    .SetError(uxcmbPersonalTelrivel, "Por favor, seleccione el personal telrivel")
                    Validacion = False
                Else
                    .SetError(uxcmbPersonalTelrivel, String.Empty)
                End If

                If uxtxtNombre.Text.Trim = String.Empty Then
                    .SetError(uxtxtNombre, "Por favor, introduzca el nombre")
                    Validacion = False
                Else
                    .SetError(uxtxtNombre, String.Empty)
                End If

                If uxtxtPrimerApellido.Text.Trim = String.Empty Then
                    .SetError(uxtxtPrimerApellido, "Por favor, introduzca el primer apellido")
                    Validacion = False
                Else
                    .SetError(uxtxtPrimerApellido, String.Empty)
                End If

                '----------------------------------------------------------------------------------------------
                ' Documento de identificacion
                '----------------------------------------------------------------------------------------------

                Dim TipoDocumento As Datos.RegExp.TipoDocumentoIdentificacion
                If uxcmbTipoDocumentoIdentificacion.SelectedValue Is Nothing Then
                    .SetError(uxcmbTipoDocumentoIdentificacion, "Debe escoger un tipo de documento")
                    Validacion = False
                Else

                    .SetError(uxcmbTipoDocumentoIdentificacion, String.Empty)
                    myGestorParametros.Add("@IdTipoDocumentoIdentificacion", CInt(uxcmbTipoDocumentoIdentificacion.SelectedValue))
                    myGestorParametros.Add("@DocumentoIdentificacion", uxtxtDocumentoIdentificacion.Text.Trim)
                    ' Excluding the current Id lets an existing record keep its own document; for
                    ' a new record the value sent is "0".
                    myGestorParametros.Add("@IdsPersonalNotIn", CStr(Id))

                    ' Any row returned means another person already has this document number for
                    ' the same type.
                    If Datos.Select("up_cf_Personal_Select", myGestorParametros).Rows.Count > 0 Then

                        .SetError(uxtxtDocumentoIdentificacion, "Ya existe un registro con el mismo " + uxcmbTipoDocumentoIdentificacion.Text.Trim)
                        Validacion = False

                    Else

                        .SetError(uxtxtDocumentoIdentificacion, String.Empty)

                        ' No es pasaporte, debe cumplir las reglas
                        If CInt(uxcmbTipoDocumentoIdentificacion.SelectedValue) <> 13 Then

                            ' Type 13 counts as passport and is only checked for emptiness; 12, 11
                            ' and 17 use the NIE, NIF and resident card rules. Any other type id
                            ' leaves TipoDocumento at the enum's default before
                            ' ValidarDocumentoIdentificacion is called.
                            Select Case CInt(uxcmbTipoDocumentoIdentificacion.SelectedValue)
                                Case 12 : TipoDocumento = Datos.RegExp.TipoDocumentoIdentificacion.NIE
                                Case 11 : TipoDocumento = Datos.RegExp.TipoDocumentoIdentificacion.NIF
                                Case 17 : TipoDocumento = Datos.RegExp.TipoDocumentoIdentificacion.TargetaResidente
                            End Select

                            If Not ValidarDocumentoIdentificacion(uxtxtDocumentoIdentificacion.Text, TipoDocumento) Then
                                .SetError(uxtxtDocumentoIdentificacion, "El " + uxcmbTipoDocumentoIdentificacion.Text + " no es válido.")
                                Validacion = False
                            Else
                                .SetError(uxtxtDocumentoIdentificacion, String.Empty)
                            End If

                        Else
                            ' Si es pasaporte, simplemente que no puede ser vacío
                            If uxtxtDocumentoIdentificacion.Text.Trim = String.Empty Then
                                ' A filled passport sets no error here because the duplicate check
                                ' above has already cleared this control.
                                .SetError(uxtxtDocumentoIdentificacion, "Debe introducir el pasaporte")
                                Validacion = False
                            End If

                        End If

                    End If

                End If

            End With

            '----------------------------------------------------------------------------------------------
            ' NUSS
            '----------------------------------------------------------------------------------------------

            If IsNumeric(uxtxtNuss.Text.Trim) And Not ValidarNUSSConDC(uxtxtNuss.Text, PropietarioNUSS.SeguridadSocial) Then
                ' Only a numeric NUSS whose check digit fails becomes a suggestion; non-numeric or
                ' empty text clears the mark.
                uxErrorProviderSugerencias.SetError(uxtxtNuss, "El dígito de control del número de la seguridad social no es correcto")
                uxErrorProviderSugerencias.Tag = 1
            Else
                uxErrorProviderSugerencias.SetError(uxtxtNuss, String.Empty)
            End If

            '----------------------------------------------------------------------------------------------
            ' Codigo postal
            '----------------------------------------------------------------------------------------------

            If IsNumeric(uxtxtCodigoPostal.Text.Trim) Then
                ' An empty province is sent as 0. A non-numeric or empty postal code skips this
                ' check and leaves any earlier mark on the field as it was.
                If Not ValidarCodigoPostalPorProvincia(uxtxtCodigoPostal.Text, CInt(If(IsDBNull(uxcmbProvincia.SelectedValue), 0, uxcmbProvincia.SelectedValue)), "up_cf_Provincias_Select", "@IdProvincia", "Codigo") Then
                    uxErrorProviderSugerencias.SetError(uxtxtCodigoPostal, "El código postal no es válido o no concuerda con la provincia")
                    uxErrorProviderSugerencias.Tag = 1
                Else
                    uxErrorProviderSugerencias.SetError(uxtxtCodigoPostal, String.Empty)
                End If
            End If

            '----------------------------------------------------------------------------------------------
            ' Formatos simples
            '----------------------------------------------------------------------------------------------

            If uxtxtTelefonoFijo.Text.Trim <> String.Empty And Not Regex.IsMatch(uxtxtTelefonoFijo.Text.Trim, "^\d{8,9}$") Then
                ' Fixed and work phones take 8 or 9 digits, so 912345678 passes and 12345 does
                ' not; an empty field is accepted.
                uxErrorProviderSugerencias.SetError(uxtxtTelefonoFijo, "El teléfono fijo no parece correcto")
                uxErrorProviderSugerencias.Tag = 1
            Else
                uxErrorProviderSugerencias.SetError(uxtxtTelefonoFijo, String.Empty)
            End If

            If uxtxtTelefonoMovil.Text.Trim <> String.Empty And Not Regex.IsMatch(uxtxtTelefonoMovil.Text.Trim, "^[6-7]\d{8}$") Then
                ' Mobile numbers need exactly 9 digits starting with 6 or 7, so 612345678 passes
                ' and 912345678 does not.
                uxErrorProviderSugerencias.SetError(uxtxtTelefonoMovil, "El teléfono móvil no parece correcto")
                uxErrorProviderSugerencias.Tag = 1
            Else
                uxErrorProviderSugerencias.SetError(uxtxtTelefonoMovil, String.Empty)
            End If

            If uxtxtTelefonoTrabajo.Text.Trim <> String.Empty And Not Regex.IsMatch(uxtxtTelefonoTrabajo.Text.Trim, "^\d{8,9}$") Then
                uxErrorProviderSugerencias.SetError(uxtxtTelefonoTrabajo, "El teléfono del trabajo no parece correcto")
                uxErrorProviderSugerencias.Tag = 1
            Else
                uxErrorProviderSugerencias.SetError(uxtxtTelefonoTrabajo, String.Empty)
            End If

            If Not Regex.IsMatch(uxtxtEmail.Text.Trim, "^[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}$") Then
                ' The email check has no exception for an empty field, so a blank email is also
                ' flagged as a suggestion.
                uxErrorProviderSugerencias.SetError(uxtxtEmail, "El correo electrónico no parece correcto")
                uxErrorProviderSugerencias.Tag = 1
            Else
                uxErrorProviderSugerencias.SetError(uxtxtEmail, String.Empty)
            End If

        Catch ex As Exception
            Log(ex, Me)
            ' An exception counts as failed validation, so the save stops.
            Validacion = False
        End Try

    End Function

#End Region
#Region " Consulta código postal "

    ' Recoge los datos
    Private Sub ConsultaCodigoPostal(ByRef myThread As ThreadConsulta, ByRef myDataTable As DataTable, ByVal sCodigoPostal As String)

        Try

            ' Save stays disabled until myThreadCP_FinBusqueda runs, so the record is not saved
            ' while a lookup is pending.
            Cursor = Cursors.AppStarting
            uxbtnGuardar.Enabled = False

            ' myThread is ByRef, so the caller's myThreadCP field receives the new ThreadConsulta;
            ' because that field is WithEvents, this assignment is what connects FinBusqueda to
            ' its handler.
            myThread = New ThreadConsulta(Me, "up_cf_CodigosPostales_Select", myDataTable)
            With myThread
                .GestorParametros = New GestorParametros
                .GestorParametros.Add("@CodigoPostal", sCodigoPostal.Trim)
                .Ejecuta()
            End With

        Catch ex As Exception
            Log(ex, Me)
            ' In ModoVer the Save button stays disabled.
            If Not ModoVer Then uxbtnGuardar.Enabled = True
            Cursor = Cursors.Default
        End Try

    End Sub

    ' Fin de la consulta
    Private WithEvents myThreadCP As ThreadConsulta
    ''' <summary>
    ''' Handles the end of the lookup started by ConsultaCodigoPostal and restores the Save button
    ''' and the cursor.
    ''' </summary>
    Private Sub myThreadCP_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadCP.FinBusqueda

        Try

            myDataTableCP = myThreadCP.DataTable
            ' Only the first row is used; when no row is found the town is cleared but province
            ' and country keep their values.
            If myDataTableCP.Rows.Count > 0 Then
                With myDataTableCP.Rows(0)
                    PonerValor(.Item("NombreMunicipio"), uxtxtPoblacion)
                    PonerValor(.Item("IdProvincia"), uxcmbProvincia)
                    PonerValor(.Item("IdPais"), uxcmbPais)
                End With
            Else
                uxtxtPoblacion.Text = String.Empty
            End If

            If Not ModoVer Then uxbtnGuardar.Enabled = True
            Cursor = Cursors.Default

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ' Eventos donde se lanzan la consulta
    Private Sub uxtxtCodigoPostal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxtxtCodigoPostal.KeyPress
        ' Enter runs the same lookup as leaving the field.
        If e.KeyChar = Chr(Keys.Enter) Then uxtxtCodigoPostal_LostFocus(sender, New System.EventArgs)
    End Sub

    Private Sub uxtxtCodigoPostal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtCodigoPostal.LostFocus

        Try
            ' Compares against the last code looked up, kept in Tag, so a lookup runs only when
            ' the text changed; Tag is updated before the query, so leaving the field again with
            ' the same code does not repeat it.
            If uxtxtCodigoPostal.Text <> CType(uxtxtCodigoPostal.Tag, String) Then
                uxtxtCodigoPostal.Tag = uxtxtCodigoPostal.Text
                ConsultaCodigoPostal(myThreadCP, myDataTableCP, uxtxtCodigoPostal.Text)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxcmbPersonalTelrivel_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbPersonalTelrivel.SelectedValueChanged

        Try
            ' Prefill happens only for new records, with the combo enabled and a positive
            ' selection; otherwise the consultant and department controls are hidden.
            If uxcmbPersonalTelrivel.Enabled AndAlso Id = 0 AndAlso uxcmbPersonalTelrivel.ValorNullableOfInteger > 0 Then
                With Datos.SelectRegistro("up_fx_Personal_Select_Formulario", "@IdPersonal", uxcmbPersonalTelrivel.Valor)
                    ' The full name goes into uxtxtNombre; surnames and the document type are not
                    ' filled from this source.
                    PonerValor(.Item("NombreCompleto"), uxtxtNombre)
                    PonerValor(.Item("FechaNacimiento"), uxpckFechaNacimiento)
                    PonerValor(.Item("Documento"), uxtxtDocumentoIdentificacion)
                    PonerValor(.Item("Nuss"), uxtxtNuss)
                    PonerValor(.Item("Telefono"), uxtxtTelefonoFijo)
                    PonerValor(.Item("Email"), uxtxtEmail)
                    PonerValor(.Item("Direccion"), uxtxtDireccion)
                    PonerValor(.Item("CodigoPostal"), uxtxtCodigoPostal)
                    ' As on load, Tag is set to the prefilled code so that LostFocus does not look
                    ' it up again.
                    uxtxtCodigoPostal.Tag = IIf(.Item("CodigoPostal") IsNot DBNull.Value, .Item("CodigoPostal"), String.Empty)
                    PonerValor(.Item("Poblacion"), uxtxtPoblacion)
                    PonerValor(.Item("Observaciones"), uxtxtObservaciones)
                    PonerValor(.Item("Consultor"), uxcmbConsultor)
                    PonerValor(.Item("IdDepartamentopersonal"), uxcmbDepartamento)
                    uxcmbConsultor.Visible = True
                    uxcmbDepartamento.Visible = True
                End With

            Else
                uxcmbConsultor.Visible = False
                uxcmbDepartamento.Visible = False
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbPersonalTelrivel_SelectedValueChanged]")
        End Try
    End Sub


#End Region

End Class
