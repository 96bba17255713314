' Auxiliary fields of the training-contract edit form are filled from lookups by identification
' document or postal code, each run on a Threads.ThreadConsulta whose FinBusqueda event hands back
' a DataTable. Pressing Enter or leaving a lookup text box compares its text with the value saved
' in Tag; only a change starts a query, through ConsultaCampos or ConsultaCodigoPostal, which show
' the wait cursor and disable Save. The matching FinBusqueda handler copies the first row into
' controls or clears some of them, re-enables Save unless ModoVer, and restores the cursor. After
' a document lookup, a contract-count query on iIdEntidadCliente or iIdAlumno decides whether
' identity fields stay editable. Country combos mirror their selected value into a code text box.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Partial Class ContratosFormacionModiForm
    Inherits GalvaraFormModi

#Region "Campos Auxiliares"

#Region "Genéricos"

    ''' <summary>
    ''' Copies the combo's SelectedValue into the code box, or empties the box when nothing is
    ''' selected; failures are logged and not raised to the event handler that called it.
    ''' </summary>
    Private Sub CubreCodigoAutomaticamente(ByRef myComboBox As ComboBox, ByRef myTextBoxCodigo As TextBox)

        Try

            ' SelectedIndex -1 means no item is selected, so there is no value to copy and the
            ' code box is cleared instead.
            If myComboBox.SelectedIndex = -1 Then

                myTextBoxCodigo.Text = String.Empty
                Exit Sub

            End If

            ' SelectedValue is an Object, so this assignment relies on implicit conversion to
            ' text.
            myTextBoxCodigo.Text = myComboBox.SelectedValue

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region "Pais Entidad Cliente"

    ''' <summary>
    ''' Runs whenever the selection changes, whether from the user or from code, so the client
    ''' entity's country code box follows the combo.
    ''' </summary>
    Private Sub uxcmbPaisEntidadCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbPaisEntidadCliente.SelectedIndexChanged

        CubreCodigoAutomaticamente(uxcmbPaisEntidadCliente, uxtxtCodigoPaisEntidadCliente)

    End Sub

#End Region

#Region "Pais Centro Trabajo Entidad Cliente"

    ''' <summary>
    ''' Same mirroring for the country of the client entity's work centre.
    ''' </summary>
    Private Sub uxcmbPaisCentroTrabajoEntidadCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbPaisCentroTrabajoEntidadCliente.SelectedIndexChanged

        CubreCodigoAutomaticamente(uxcmbPaisCentroTrabajoEntidadCliente, uxtxtCodigoPaisCentroTrabajoEntidadCliente)

    End Sub

#End Region

#Region "Pais Alumno"

    ''' <summary>
    ''' Same mirroring for the student's country.
    ''' </summary>
    Private Sub uxcmbPaisAlumno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbPaisAlumno.SelectedIndexChanged

        CubreCodigoAutomaticamente(uxcmbPaisAlumno, uxtxtCodigoPaisAlumno)

    End Sub

#End Region

#End Region

#Region "Metodos Auxiliares"

#Region "Consultas Campos"

    ''' <summary>
    ''' Starts a background query and returns at once; results arrive in the FinBusqueda handler of
    ''' the thread stored in myThread. myThread is ByRef so the caller's field ends up holding the
    ''' new thread.
    ''' </summary>
    Private Sub ConsultaCampos(ByRef myThread As Threads.ThreadConsulta, ByRef myDataTable As DataTable, ByVal sProcedimiento As String, ByVal myGestorParametros As GestorParametros)

        Try

            Cursor = Cursors.AppStarting

            ' Save stays disabled until the FinBusqueda handler for this thread enables it again,
            ' so nothing is saved while fields are still being filled.
            uxbtnGuardar.Enabled = False

            ' The completion handlers read the results from the thread's DataTable property, not
            ' from the table passed here.
            myThread = New Threads.ThreadConsulta(Me, sProcedimiento, myDataTable)

            With myThread

                .GestorParametros = myGestorParametros
                .Ejecuta()

            End With

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region "Habilitacion Campos"

    ''' <summary>
    ''' Identity fields of the client entity are editable only when no contract uses that entity, or
    ''' when exactly one does and it is this contract (Id). The result is kept in
    ''' bGuardarEntidadCliente for use elsewhere in the form.
    ''' </summary>
    Private Sub HabilitaDeshabilitaCamposEntidadCliente()

        Try

            Dim myDataRow As DataRow

            myDataRow = SelectRegistro("up_cf_ContratosFormacion_Select_Count", "@IdEntidadCliente", iIdEntidadCliente)

            ' And binds tighter than Or, so this reads Count = 0 Or (Count = 1 And contract = Id).
            ' Example: NumeroContratos 1 with IdContratoFormacion 57 and Id 57 gives True;
            ' NumeroContratos 2 gives False. A NULL IdContratoFormacion counts as 0.
            bGuardarEntidadCliente = CType(myDataRow("NumeroContratos"), Integer) = 0 Or CType(myDataRow("NumeroContratos"), Integer) = 1 And CInt(IIf(Not myDataRow("IdContratoFormacion") Is DBNull.Value, myDataRow("IdContratoFormacion"), 0)) = Id

            uxcmbTipoDocumentoIdentificacionEntidadCliente.Enabled = bGuardarEntidadCliente
            uxtxtRazonSocialEntidadCliente.Enabled = bGuardarEntidadCliente

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Same rule as for the client entity, applied to the student's identity and personal fields
    ''' and stored in bGuardarAlumno.
    ''' </summary>
    Private Sub HabilitaDeshabilitaCamposAlumno()

        Try

            Dim myDataRow As DataRow

            myDataRow = SelectRegistro("up_cf_ContratosFormacion_Select_Count", "@IdAlumno", iIdAlumno)

            bGuardarAlumno = CType(myDataRow("NumeroContratos"), Integer) = 0 Or CType(myDataRow("NumeroContratos"), Integer) = 1 And CInt(IIf(Not myDataRow("IdContratoFormacion") Is DBNull.Value, myDataRow("IdContratoFormacion"), 0)) = Id

            uxcmbTipoDocumentoIdentificacionAlumno.Enabled = bGuardarAlumno
            uxtxtNombreAlumno.Enabled = bGuardarAlumno
            uxtxtPrimerApellidoAlumno.Enabled = bGuardarAlumno
            uxtxtSegundoApellidoAlumno.Enabled = bGuardarAlumno
            uxpckFechaNacimientoAlumno.Enabled = bGuardarAlumno
            uxcmbIdTipoSexoAlumno.Enabled = bGuardarAlumno
            uxtxtNussAlumno.Enabled = bGuardarAlumno

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

#End Region

#Region " Entidad Cliente "


    ''' <summary>
    ''' Completion of the client entity lookup by document. Only the first returned row is used; the
    ''' id must be set before the editability check below, which queries by it.
    ''' </summary>
    Private Sub myThreadEntidadCliente_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadEntidadCliente.FinBusqueda

        Try

            Dim myDataRow As DataRow

            myDataTableEntidadCliente = myThreadEntidadCliente.DataTable

            If myDataTableEntidadCliente.Rows.Count > 0 Then

                myDataRow = myDataTableEntidadCliente.Rows(0)

                iIdEntidadCliente = myDataRow("IdEntidad")

                PonerValor(myDataRow("IdTipoDocumentoIdentificacion"), uxcmbTipoDocumentoIdentificacionEntidadCliente)
                PonerValor(myDataRow("RazonSocial"), uxtxtRazonSocialEntidadCliente)
                PonerValor(myDataRow("Direccion"), uxtxtDireccionEntidadCliente)
                PonerValor(myDataRow("Poblacion"), uxtxtPoblacionEntidadCliente)
                PonerValor(myDataRow("IdProvincia"), uxcmbIdProvinciaEntidadCliente)
                PonerValor(myDataRow("IdPais"), uxcmbPaisEntidadCliente)
                PonerValor(myDataRow("CodigoPostal"), uxtxtCPEntidadCliente)
                PonerValor(myDataRow("Telefono"), uxtxtTelefonoFijoEntidadCliente)
                PonerValor(myDataRow("TelefonoMovil"), uxtxtTelefonoMovilEntidadCliente)
                PonerValor(myDataRow("Fax"), uxtxtFaxEntidadCliente)
                PonerValor(myDataRow("Email"), uxtxtEmailEntidadCliente)
                PonerValor(myDataRow("PersonaContacto"), uxtxtPersonaContactoEntidadCliente)
                PonerValor(myDataRow("DocumentoIdentificacionRepresentante"), uxtxtDocumentoIdentificacionRepresEntidadCliente)
                PonerValor(myDataRow("Representante"), uxtxtRepresEntidadCliente)
                PonerValor(myDataRow("CargoRepresentante"), uxtxtCargoRepresEntidadCliente)

            Else

                ' With no match the id returns to 0 and only these four text boxes are cleared;
                ' the other entity fields keep whatever they showed before.
                iIdEntidadCliente = 0
                uxtxtRazonSocialEntidadCliente.Text = String.Empty
                uxtxtDireccionEntidadCliente.Text = String.Empty
                uxtxtPoblacionEntidadCliente.Text = String.Empty
                uxtxtCPEntidadCliente.Text = String.Empty

            End If

            ' Must run after iIdEntidadCliente is updated, because the count query filters on it.
            HabilitaDeshabilitaCamposEntidadCliente()

            If Not ModoVer Then

                uxbtnGuardar.Enabled = True

            End If

            ' Re-runs the bank account checkbox handler as if it had just been checked, so
            ' anything it derives is refreshed for the newly loaded entity.
            If uxchkCuentaBancariaEntidadCliente.Checked Then

                uxchkCuentaBancariaEntidadCliente_CheckedChanged(Me, New System.EventArgs)

            End If

            Cursor = Cursors.Default

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Enter (character code 13) starts the same lookup as leaving the field; the Tag check there
    ''' stops the later focus loss from querying again for the same text.
    ''' </summary>
    Private Sub uxtxtDocumentoIdentificacionEntidadCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxtxtDocumentoIdentificacionEntidadCliente.KeyPress

        If Asc(e.KeyChar) = 13 Then

            uxtxtDocumentoIdentificacionEntidadCliente_LostFocus(sender, New System.EventArgs)

        End If

    End Sub

    ''' <summary>
    ''' Tag holds the last document looked up, trimmed. A query runs only when the trimmed text
    ''' differs: Tag "12345678Z" and text " 12345678Z " start nothing. Before the first lookup Tag
    ''' is Nothing, which VB string comparison treats as empty, so an empty box starts no query.
    ''' </summary>
    Private Sub uxtxtDocumentoIdentificacionEntidadCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtDocumentoIdentificacionEntidadCliente.LostFocus

        Dim myGestorParametros As New GestorParametros

        Try

            If uxtxtDocumentoIdentificacionEntidadCliente.Text.Trim <> CType(uxtxtDocumentoIdentificacionEntidadCliente.Tag, String) Then

                ' Tag is updated before the query starts so that Enter followed by focus loss
                ' cannot start two lookups.
                uxtxtDocumentoIdentificacionEntidadCliente.Tag = uxtxtDocumentoIdentificacionEntidadCliente.Text.Trim

                myGestorParametros.Add("@DocumentoIdentificacion", uxtxtDocumentoIdentificacionEntidadCliente.Text.Trim)
                ' Restricts the search to entities of the client-entity type.
                myGestorParametros.Add("@IdTipoEntidad", RecursosCF.ComunCF.Datos.TipoEntidad.EntidadCliente)

                ConsultaCampos(myThreadEntidadCliente, myDataTableEntidadCliente, "up_cf_Entidades_Select", myGestorParametros)

            End If

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region " Alumnos "

    ''' <summary>
    ''' Completion of the student lookup by document; the id must be set before the editability
    ''' check, which queries by it.
    ''' </summary>
    Private Sub myThreadAlumno_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadAlumno.FinBusqueda

        Try

            Dim myDataRow As DataRow

            myDataTableAlumno = myThreadAlumno.DataTable

            If myDataTableAlumno.Rows.Count > 0 Then

                myDataRow = myDataTableAlumno.Rows(0)

                iIdAlumno = myDataRow("IdAlumno")

                PonerValor(myDataRow("IdTipoDocumentoIdentificacion"), uxcmbTipoDocumentoIdentificacionAlumno)
                PonerValor(myDataRow("Nombre"), uxtxtNombreAlumno)
                PonerValor(myDataRow("PrimerApellido"), uxtxtPrimerApellidoAlumno)
                PonerValor(myDataRow("SegundoApellido"), uxtxtSegundoApellidoAlumno)
                PonerValor(myDataRow("FechaNacimiento"), uxpckFechaNacimientoAlumno)
                PonerValor(myDataRow("IdTipoSexo"), uxcmbIdTipoSexoAlumno)
                PonerValor(myDataRow("Nuss"), uxtxtNussAlumno)
                PonerValor(myDataRow("CPAlumno"), uxtxtCPAlumno)
                PonerValor(myDataRow("DireccionAlumno"), uxtxtDireccionAlumno)
                PonerValor(myDataRow("PoblacionAlumno"), uxtxtPoblacionAlumno)
                PonerValor(myDataRow("CodPoblacionAlumno"), uxtxtCodPoblacionAlumno)
                PonerValor(myDataRow("IdProvinciaAlumno"), uxcmbIdProvinciaAlumno)
                ' Unlike the other combo assignments, this one passes
                ' ModoSeleccionLista.poValueSelectedValue; the code box is then set directly from
                ' CodigoPaisAlumno rather than left to the combo's change handler.
                PonerValor(myDataRow("PaisAlumno"), uxcmbPaisAlumno, Recursos.Comun.ControlUX.ModoSeleccionLista.poValueSelectedValue)
                PonerValor(myDataRow("CodigoPaisAlumno"), uxtxtCodigoPaisAlumno)

            Else

                ' With no match only the id and the name, surnames and Nuss are cleared; address
                ' and other fields keep their previous values.
                iIdAlumno = 0

                uxtxtNombreAlumno.Text = String.Empty
                uxtxtPrimerApellidoAlumno.Text = String.Empty
                uxtxtSegundoApellidoAlumno.Text = String.Empty
                uxtxtNussAlumno.Text = String.Empty

            End If

            HabilitaDeshabilitaCamposAlumno()

            If Not ModoVer Then

                uxbtnGuardar.Enabled = True

            End If

            Cursor = Cursors.Default

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Enter triggers the same lookup as leaving the field.
    ''' </summary>
    Private Sub uxtxtDocumentoIdentificacionAlumno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxtxtDocumentoIdentificacionAlumno.KeyPress

        If Asc(e.KeyChar) = 13 Then

            uxtxtDocumentoIdentificacionAlumno_LostFocus(sender, New System.EventArgs)

        End If

    End Sub

    ''' <summary>
    ''' Same Tag-based change check as the client entity lookup; the student query takes only the
    ''' document, with no entity-type filter.
    ''' </summary>
    Private Sub uxtxtDocumentoIdentificacionAlumno_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtDocumentoIdentificacionAlumno.LostFocus

        Dim myGestorParametros As New GestorParametros

        Try

            If uxtxtDocumentoIdentificacionAlumno.Text.Trim <> CType(uxtxtDocumentoIdentificacionAlumno.Tag, String) Then

                uxtxtDocumentoIdentificacionAlumno.Tag = uxtxtDocumentoIdentificacionAlumno.Text.Trim

                myGestorParametros.Add("@DocumentoIdentificacion", uxtxtDocumentoIdentificacionAlumno.Text.Trim)

                ConsultaCampos(myThreadAlumno, myDataTableAlumno, "up_cf_Alumnos_Select", myGestorParametros)

            End If

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region " Codigos Postales "

#Region " Entidad Cliente "

    ''' <summary>
    ''' Shared postal code lookup for both the entity and the student; the code is trimmed here.
    ''' Unlike ConsultaCampos, a failure re-enables Save and restores the cursor, since no
    ''' FinBusqueda will follow.
    ''' </summary>
    Private Sub ConsultaCodigoPostal(ByRef myThread As Threads.ThreadConsulta, ByRef myDataTable As DataTable, ByVal sCodigoPostal As String)

        Try

            Cursor = Cursors.AppStarting

            uxbtnGuardar.Enabled = False

            myThread = New Threads.ThreadConsulta(Me, "up_cf_CodigosPostales_Select", myDataTable)

            With myThread

                .GestorParametros = New GestorParametros
                .GestorParametros.Add("@CodigoPostal", sCodigoPostal.Trim)
                .Ejecuta()

            End With

        Catch ex As Exception

            Log(ex, Me)
            If Not ModoVer Then uxbtnGuardar.Enabled = True
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Fills the client entity's municipality code and name, province and country from the first
    ''' postal code row; with no match only the town name is cleared.
    ''' </summary>
    Private Sub myThreadCPEntidadCliente_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadCPEntidadCliente.FinBusqueda

        Try

            Dim myDataRow As DataRow

            myDataTableCPEntidadCliente = myThreadCPEntidadCliente.DataTable

            If myDataTableCPEntidadCliente.Rows.Count > 0 Then

                myDataRow = myDataTableCPEntidadCliente.Rows(0)

                PonerValor(myDataRow("CodigoMunicipio"), uxtxtCodPoblacionEntidadCliente)
                PonerValor(myDataRow("NombreMunicipio"), uxtxtPoblacionEntidadCliente)
                PonerValor(myDataRow("IdProvincia"), uxcmbIdProvinciaEntidadCliente)
                PonerValor(myDataRow("IdPais"), uxcmbPaisEntidadCliente)

            Else

                uxtxtPoblacionEntidadCliente.Text = String.Empty

            End If

            If Not ModoVer Then

                uxbtnGuardar.Enabled = True

            End If

            Cursor = Cursors.Default

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Enter triggers the same postal code lookup as leaving the field.
    ''' </summary>
    Private Sub uxtxtCPEntidadCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxtxtCPEntidadCliente.KeyPress

        If Asc(e.KeyChar) = 13 Then

            Call uxtxtCPEntidadCliente_LostFocus(sender, New System.EventArgs)

        End If

    End Sub

    Private Sub uxtxtCPEntidadCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtCPEntidadCliente.LostFocus

        Try

            ' The comparison uses the untrimmed text, so Tag "28001" and text "28001 " start a new
            ' query even though the same trimmed code is sent.
            If uxtxtCPEntidadCliente.Text <> CType(uxtxtCPEntidadCliente.Tag, String) Then

                uxtxtCPEntidadCliente.Tag = uxtxtCPEntidadCliente.Text

                ConsultaCodigoPostal(myThreadCPEntidadCliente, myDataTableCPEntidadCliente, uxtxtCPEntidadCliente.Text)

            End If

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

#Region " Alumnos "

    ''' <summary>
    ''' Same postal code fill as for the client entity, applied to the student's fields; the country
    ''' combo is set here without the selection mode used in the document lookup.
    ''' </summary>
    Private Sub myThreadCPAlumno_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadCPAlumno.FinBusqueda

        Try

            Dim myDataRow As DataRow

            myDataTableCPAlumno = myThreadCPAlumno.DataTable

            If myDataTableCPAlumno.Rows.Count > 0 Then

                myDataRow = myDataTableCPAlumno.Rows(0)

                PonerValor(myDataRow("CodigoMunicipio"), uxtxtCodPoblacionAlumno)
                PonerValor(myDataRow("NombreMunicipio"), uxtxtPoblacionAlumno)
                PonerValor(myDataRow("IdProvincia"), uxcmbIdProvinciaAlumno)
                PonerValor(myDataRow("IdPais"), uxcmbPaisAlumno)

            Else

                uxtxtPoblacionAlumno.Text = String.Empty

            End If

            If Not ModoVer Then

                uxbtnGuardar.Enabled = True

            End If

            Cursor = Cursors.Default

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Enter triggers the same postal code lookup as leaving the field.
    ''' </summary>
    Private Sub uxtxtCPAlumno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxtxtCPAlumno.KeyPress

        If Asc(e.KeyChar) = 13 Then

            Call uxtxtCPAlumno_LostFocus(sender, New System.EventArgs)

        End If

    End Sub

    ''' <summary>
    ''' Same untrimmed Tag comparison as the client entity postal code box.
    ''' </summary>
    Private Sub uxtxtCPAlumno_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtCPAlumno.LostFocus

        Try

            If uxtxtCPAlumno.Text <> CType(uxtxtCPAlumno.Tag, String) Then

                uxtxtCPAlumno.Tag = uxtxtCPAlumno.Text

                ConsultaCodigoPostal(myThreadCPAlumno, myDataTableCPAlumno, uxtxtCPAlumno.Text)

            End If

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

#End Region

#End Region

End Class
