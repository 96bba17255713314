' Provides a form for creating or editing one student tutoring consultation, with its tutor,
' student, training contract, teacher hand-off, follow-up question and dates. On load it fills the
' tutor, document-type and teacher combos and reads the record for Id into myDataTable. It then
' fills every field, or copies only tutor, student and contract into a blank new record when
' NuevoDelSeleccionado is set. IdContratoFormacion can also preselect a contract. Leaving the
' document box looks up the student, reloads the contract combo and keeps the contract list used
' to copy tutor and teacher when the contract changes. Saving asks for confirmation, validates,
' writes the controls into a row of myDataTable and hands it with a column-to-parameter map to
' GestorEnlaces, so Load must have run first.
Imports Recursos
Imports RecursosCF.ComunCF
Imports Recursos.Comun
Imports Recursos.Comun.Datos


Public Class TutorizacionModiForm

    ''' <summary>
    ''' Holds the record read on load and is the DataSource given to GestorEnlaces on save, so its
    ''' columns must match the names written in uxButtonGuardar_Click.
    ''' </summary>
    Private myDataTable As DataTable


    ''' <summary>
    ''' Separate GestorParametros instances keep the tutor, teacher and contract filters from
    ''' sharing parameters, because each Add accumulates into one collection.
    ''' </summary>
    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oGestor As New GestorParametros
        Dim oGestorDocen As New GestorParametros
        Dim oGestorBusca As New GestorParametros
        Dim oGestorContrato As New GestorParametros
        Try

            ControlUX.CargaIconos(Me)

            ' The same personnel procedure feeds both the tutor and teacher combos; only the
            ' @IdsTipoPersonal filter differs (tutor here, teacher below).
            oGestor.Add("@IdsTipoPersonal", RecursosCF.ComunCF.Datos.TipoPersonal.Tipo_Personal_Tutor)
            ControlUX.CargaCombo(uxComboBoxTutor, "up_cf_Personal_Select", "NombreCompleto", "IdPersonal", True, True, oGestor)
            AddHandler uxComboBoxTutor.KeyPress, AddressOf Eventos.ComboEscribe
            RecursosCF.ComunCF.Datos.CargaTipos(uxComboBoxTipoDoc, RecursosCF.ComunCF.Datos.TipoDefinicion.Tipo_Tipo_Documento_Identificacion)
            AddHandler uxComboBoxTipoDoc.KeyPress, AddressOf Eventos.ComboEscribe


            oGestorDocen.Add("@IdsTipoPersonal", RecursosCF.ComunCF.Datos.TipoPersonal.Tipo_Personal_Profesor)
            ControlUX.CargaCombo(uxComboBoxDocente, "up_cf_Personal_Select", "NombreCompleto", "IdPersonal", True, True, oGestorDocen)
            AddHandler uxComboBoxDocente.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe

            'Inicializar los values de los DateTimePiker
            uxDateTimePickerFechaConsulta.Value = Today
            ' The three optional pickers are left unchecked so that saving writes DBNull for them
            ' unless the user or the loaded row checks them; the consultation date stays checked.
            uxDateTimePickerFecharespuestaDocente.Value = Today
            uxDateTimePickerFecharespuestaDocente.Checked = False
            uxDateTimePickerFinalizacionResTrasAl.Value = Today
            uxDateTimePickerFinalizacionResTrasAl.Checked = False
            uxDateTimePickerFechaFinLlamadaDocente.Value = Today
            uxDateTimePickerFechaFinLlamadaDocente.Checked = False


            ' Id is passed as a string value for the parameter named by NombreId; the first
            ' returned row, if any, is the record shown.
            myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreId, CStr(Id))
            ' This branch copies only tutor, document, student and contract, leaving the
            ' consultation texts, flags and dates empty so the user starts a new consultation for
            ' the same student.
            If bNuevoDelSeleccionado Then
                If myDataTable.Rows.Count > 0 Then

                    Dim oRowTuto As DataRow = myDataTable.Rows(0)
                    Call ControlUX.PonerValor(oRowTuto("IdPersonalTutor"), uxComboBoxTutor)
                    Call ControlUX.PonerValor(oRowTuto("IdTipoDocumentoIdentificacion"), uxComboBoxTipoDoc)
                    Call ControlUX.PonerValor(oRowTuto("IdTipoDocumentoIdentificacion"), uxComboBoxTipoDoc)
                    Call ControlUX.PonerValor(oRowTuto("DocumentoIdentificacion"), uxTextBoxDocIdentificacion)
                    ' The Tag carries IdAlumno for saving, which converts it with CInt, so it must
                    ' hold a numeric string whenever the form is saved.
                    uxTextBoxDocIdentificacion.Tag = CStr(oRowTuto("IdAlumno"))

                    ' A non-empty student label is what Validacion treats as proof that a student
                    ' was found.
                    ControlUX.PonerValor(oRowTuto("Alumno").ToString & _
                        vbCrLf & " DNI : " & oRowTuto("DocumentoIdentificacion").ToString() & _
                        vbCrLf & " Tlfno Fijo: " & oRowTuto("TelefonoFijoAlumno") & _
                         vbCrLf & " Tlfno Móvil: " & oRowTuto("TelefonoMovilAlumno"), uxLabelDatosAlumno)

                    oGestorBusca.Add("@IdAlumno", CInt(myDataTable.Rows(0)("IdAlumno").ToString))

                    ' The contract combo is filtered by the student just read; its returned table
                    ' is not kept, so myDataTableContratos stays Nothing after load.
                    ControlUX.CargaCombo(uxComboBoxContratoFormacion, "up_cf_ContratosFormacion_Select", "TutorizacionAlumnosCF", "IdContratoFormacion", True, False, oGestorBusca)
                    Call ControlUX.PonerValor(oRowTuto("IdContratoFormacion"), uxComboBoxContratoFormacion)

                    ' The rows are removed but the columns stay, and Id becomes 0, so the later
                    ' save works on a fresh row of the same shape rather than overwriting the
                    ' copied record.
                    myDataTable.Rows.Clear()
                    Me.Id = 0
                    oRowTuto = Nothing
                End If

            Else
                ' Edit branch: with no row for Id, every control keeps the defaults set above.
                If myDataTable.Rows.Count > 0 Then
                    Dim oRow As DataRow = myDataTable.Rows(0)
                    Call ControlUX.PonerValor(oRow("IdPersonalTutor"), uxComboBoxTutor)
                    Call ControlUX.PonerValor(oRow("IdTipoDocumentoIdentificacion"), uxComboBoxTipoDoc)
                    Call ControlUX.PonerValor(oRow("IdPersonalDocente"), uxComboBoxDocente)
                    Call ControlUX.PonerValor(oRow("IdTipoDocumentoIdentificacion"), uxComboBoxTipoDoc)

                    Call ControlUX.PonerValor(oRow("DocumentoIdentificacion"), uxTextBoxDocIdentificacion)
                    uxTextBoxDocIdentificacion.Tag = CStr(oRow("IdAlumno"))

                    ControlUX.PonerValor(oRow("Alumno").ToString & _
                     vbCrLf & " DNI : " & oRow("DocumentoIdentificacion").ToString() & _
                     vbCrLf & " Tlfno Fijo: " & oRow("TelefonoFijoAlumno") & _
                     vbCrLf & " Tlfno Móvil: " & oRow("TelefonoMovilAlumno"), uxLabelDatosAlumno)

                    oGestorBusca.Add("@IdAlumno", CInt(myDataTable.Rows(0)("IdAlumno").ToString))
                    ControlUX.CargaCombo(uxComboBoxContratoFormacion, "up_cf_ContratosFormacion_Select", "TutorizacionAlumnosCF", "IdContratoFormacion", True, False, oGestorBusca)

                    Call ControlUX.PonerValor(oRow("IdContratoFormacion"), uxComboBoxContratoFormacion)
                    Call ControlUX.PonerValor(oRow("FechaConsulta"), uxDateTimePickerFechaConsulta)
                    Call ControlUX.PonerValor(oRow("Consulta"), uxTextBoxConsulta)
                    Call ControlUX.PonerValor(oRow("RespuestaConsulta"), uxTextBoxRespuesta)
                    Call ControlUX.PonerValor(oRow("TraspasadoDocente"), uxCheckBoxTraspasadoDocente)
                    Call ControlUX.PonerValor(oRow("IdpersonalDocente"), uxComboBoxDocente)
                    Call ControlUX.PonerValor(oRow("FechaRespuestaDocente"), uxDateTimePickerFecharespuestaDocente)
                    Call ControlUX.PonerValor(oRow("FechaRespuestaTraspasadaAlumno"), uxDateTimePickerFinalizacionResTrasAl)
                    Call ControlUX.PonerValor(oRow("NecesidadLLamadaDocente"), uxCheckBoxNecesidadLlamadaDocente)
                    Call ControlUX.PonerValor(oRow("Reconsulta"), uxTextBoxReconsulta)
                    Call ControlUX.PonerValor(oRow("RespuestaReConsulta"), uxTextBoxRespuestaReconsulta)
                    Call ControlUX.PonerValor(oRow("FechaFinLlamadaDocente"), uxDateTimePickerFechaFinLlamadaDocente)
                    oRow = Nothing
                End If
            End If

            ' When a contract was preset, its tutoring data replaces the student and contract
            ' already shown; an empty result makes Rows(0) throw, and the Catch below logs it.
            If Me.iIdContratoFormacion <> 0 Then
                Dim oDataTableContrato As DataTable = Recursos.Comun.Datos.Select( _
                "up_cf_TutorizacionAlumnos_Select_PorContratoFormacion", _
                "@IdContratoFormacion", Me.iIdContratoFormacion)

                Dim oRow As DataRow = oDataTableContrato.Rows(0)

                ' oGestorBusca holds @IdAlumno only when one of the branches above added it;
                ' otherwise the combo is loaded without that parameter.
                ControlUX.CargaCombo(uxComboBoxContratoFormacion, "up_cf_ContratosFormacion_Select", "TutorizacionAlumnosCF", "IdContratoFormacion", True, False, oGestorBusca)
                Call ControlUX.PonerValor(oRow("IdContratoFormacion"), uxComboBoxContratoFormacion)
                uxTextBoxDocIdentificacion.Tag = CStr(oRow("IdAlumno"))
                Call ControlUX.PonerValor(oRow("DocumentoIdentificacion"), uxTextBoxDocIdentificacion)

                ControlUX.PonerValor(oRow("Alumno").ToString & _
                 vbCrLf & " DNI : " & oRow("DocumentoIdentificacion").ToString() & _
                 vbCrLf & " Tlfno Fijo: " & oRow("TelefonoFijoAlumno") & _
                 vbCrLf & " Tlfno Móvil: " & oRow("TelefonoMovilAlumno"), uxLabelDatosAlumno)

                oRow = Nothing
            End If
        Catch ex As Exception
            ' Any failure during loading is logged and the form stays open with whatever had been
            ' filled up to that point.
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Filled only by the document lookup on LostFocus and read by the contract combo handler to
    ''' copy tutor and teacher.
    ''' </summary>
    Private myDataTableContratos As DataTable

    ''' <summary>
    ''' Order: confirmation, validation, copy controls into the row, map columns and run Actualiza,
    ''' read the key back, notify and close; each early exit restores the cursor.
    ''' </summary>
    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonGuardar.Click
        Dim oDataRow As DataRow
        Dim oGestor As New GestorEnlaces
        Try
            Me.Cursor = Cursors.WaitCursor
            If MsgBox("¿Confirma que desea guardar los datos?", _
             MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación") <> _
                MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If Not Validacion() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The row returned here is the one GestorEnlaces writes, and the key is read back from
            ' it after Actualiza.
            oDataRow = Recursos.Comun.Datos.CogeDataRowParaInsertUpdate(myDataTable)
            With oDataRow
                .Item("IdPersonalTutor") = uxComboBoxTutor.SelectedValue
                .Item("IdAlumno") = CInt(uxTextBoxDocIdentificacion.Tag)
                .Item("IdContratoFormacion") = uxComboBoxContratoFormacion.SelectedValue
                .Item("FechaConsulta") = uxDateTimePickerFechaConsulta.Value
                .Item("Consulta") = uxTextBoxConsulta.Text
                .Item("RespuestaConsulta") = uxTextBoxRespuesta.Text
                .Item("TraspasadoDocente") = uxCheckBoxTraspasadoDocente.Checked
                ' The teacher is stored only when the consultation was transferred; otherwise
                ' DBNull is written whatever the combo shows.
                If uxCheckBoxTraspasadoDocente.Checked Then
                    .Item("IdPersonalDocente") = uxComboBoxDocente.SelectedValue
                Else
                    .Item("IdPersonalDocente") = DBNull.Value
                End If
                ' Each optional date follows one rule: checked picker writes its value, unchecked
                ' writes DBNull.
                If uxDateTimePickerFecharespuestaDocente.Checked Then
                    .Item("FechaRespuestaDocente") = uxDateTimePickerFecharespuestaDocente.Value
                Else
                    .Item("FechaRespuestaDocente") = DBNull.Value
                End If
                If uxDateTimePickerFinalizacionResTrasAl.Checked Then
                    .Item("FechaRespuestaTraspasadaAlumno") = uxDateTimePickerFinalizacionResTrasAl.Value
                Else
                    .Item("FechaRespuestaTraspasadaAlumno") = DBNull.Value
                End If
                .Item("NecesidadLLamadaDocente") = uxCheckBoxNecesidadLlamadaDocente.Checked
                .Item("ReConsulta") = uxTextBoxReconsulta.Text
                .Item("RespuestaReconsulta") = uxTextBoxRespuestaReconsulta.Text
                If uxDateTimePickerFechaFinLlamadaDocente.Checked Then
                    .Item("FechaFinLlamadaDocente") = uxDateTimePickerFechaFinLlamadaDocente.Value
                Else
                    .Item("FechaFinLlamadaDocente") = DBNull.Value
                End If
                .Item("IdIdentidad") = Declaraciones.GLOBAL_IdIdentidad
            End With

            With oGestor
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                ' Each Add pairs a DataTable column with a stored-procedure parameter; the key
                ' column alone is mapped to NombreId with the extra True argument.
                .Add(NombreIdRegistro, NombreId, True)
                .Add("IdAlumno", "@IdAlumno")
                .Add("IdPersonalTutor", "@IdPersonalTutor")
                .Add("FechaConsulta", "@FechaConsulta")
                .Add("Consulta", "@Consulta")
                .Add("RespuestaConsulta", "@RespuestaConsulta")
                .Add("TraspasadoDocente", "@TraspasadoDocente")
                .Add("IdPersonalDocente", "@IdPersonalDocente")
                .Add("FechaRespuestaDocente", "@FechaRespuestaDocente")
                .Add("FechaRespuestaTraspasadaAlumno", "@FechaRespuestaTraspasadaAlumno")
                .Add("NecesidadLLamadaDocente", "@NecesidadLLamadaDocente")
                .Add("ReConsulta", "@ReConsulta")
                .Add("RespuestaReConsulta", "@RespuestaReConsulta")
                .Add("FechaFinLlamadaDocente", "@FechaFinLlamadaDocente")
                .Add("IdContratoFormacion", "@IdContratoFormacion")
                .Add("IdIdentidad", "@IdIdentidad")
                .DataSource = myDataTable
                .Actualiza()
            End With

            ' For a new record, Id takes whatever Actualiza left in the key column of the same
            ' row.
            Id = CType(oDataRow(NombreIdRegistro), Integer)

            ' OnFinGuardado runs before Close, after Id has been set.
            OnFinGuardado()
            Me.Close()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every rule in turn, setting or clearing each ErrorProvider message, so all failures
    ''' show at once; the result starts True and any failed rule sets it False, and on an exception
    ''' it returns the value reached so far.
    ''' </summary>
    Private Function Validacion() As Boolean
        Dim e As Exception
        Try
            Validacion = True

            'TUTOR
            If uxComboBoxTutor.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxComboBoxTutor, "Por favor, seleccione un tutor.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxComboBoxTutor, "")

            End If
            If String.IsNullOrEmpty(uxTextBoxDocIdentificacion.Text) Then
                uxErrorProvider.SetError(uxTextBoxDocIdentificacion, "Por favor, inserte el documento de identificación del alumno.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxDocIdentificacion, "")
            End If


            If String.IsNullOrEmpty(uxLabelDatosAlumno.Text) Then
                uxErrorProvider.SetError(uxLabelDatosAlumno, "Por favor, inserte el documento de identificación del alumno correcto.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxLabelDatosAlumno, "")
            End If

            If uxComboBoxContratoFormacion.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxComboBoxContratoFormacion, "Por favor, seleccione un contrato de formación.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxComboBoxContratoFormacion, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxConsulta.Text) Then
                uxErrorProvider.SetError(uxTextBoxConsulta, "Por favor, escriba el texto de la consulta.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxConsulta, "")
            End If

            ' The consultation date picker is never unchecked by Load, so this fails only if the
            ' user unchecks it.
            If uxDateTimePickerFechaConsulta.Checked = False Then
                uxErrorProvider.SetError(uxDateTimePickerFechaConsulta, "Por favor, seleccione una fecha de consulta.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxDateTimePickerFechaConsulta, "")
            End If

            ' The teacher rule tests index 0, the first list entry, while the tutor and contract
            ' rules test -1, meaning no selection.
            If uxCheckBoxTraspasadoDocente.Checked And uxComboBoxDocente.SelectedIndex = 0 Then
                uxErrorProvider.SetError(uxComboBoxDocente, "Por favor, seleccione un docente.")
                Validacion = False
            Else

                uxErrorProvider.SetError(uxComboBoxDocente, "")

            End If

            ' Exit Function here skips nothing, because this is the last rule.
            If uxCheckBoxNecesidadLlamadaDocente.Checked And String.IsNullOrEmpty(uxTextBoxReconsulta.Text) Then
                uxErrorProvider.SetError(uxTextBoxReconsulta, "Por favor, escriba el texto de la reconsulta.")
                Validacion = False
                Exit Function
            Else

                uxErrorProvider.SetError(uxTextBoxReconsulta, "")

            End If

        Catch ex As Exception
            e = ex
            Call ControlErrores.Log(e, Me)

        End Try
    End Function

    ''' <summary>
    ''' Runs every time the document box loses focus, even if the text is unchanged, looking the
    ''' student up by the selected document type and number and taking the first match.
    ''' </summary>
    Private Sub uxTextBoxDocIdentificacion_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxTextBoxDocIdentificacion.LostFocus
        Dim ODataTable As New DataTable
        Try
            Dim oGestor As New GestorParametros

            oGestor.Add("@IdTipoDocumentoIdentificacion", uxComboBoxTipoDoc.SelectedValue)
            oGestor.Add("@DocumentoIdentificacion", uxTextBoxDocIdentificacion.Text)


            ODataTable = Recursos.Comun.Datos.Select("up_cf_Alumnos_Select", oGestor)

            If ODataTable.Rows.Count = 0 Then
                ' When there is no match, the Tag and the student label are cleared.
                Me.uxTextBoxDocIdentificacion.Tag = Nothing
                uxLabelDatosAlumno.Text = ""
                MsgBox("No existe un alumno que corresponda al documento de identificación", MsgBoxStyle.Information, "Contratos de Formación")
            Else
                Me.uxTextBoxDocIdentificacion.Tag = ODataTable.Rows(0)("IdAlumno").ToString
                uxLabelDatosAlumno.Text = ODataTable.Rows(0)("NombreCompleto").ToString & _
                vbCrLf & " DNI : " & ODataTable.Rows(0)("DocumentoIdentificacion").ToString() & _
                vbCrLf & " Tlfno Fijo: " & ODataTable.Rows(0)("TelefonoFijoAlumno") & _
                 vbCrLf & " Tlfno Móvil: " & ODataTable.Rows(0)("TelefonoMovilAlumno")

                'Cargar el combo de contratos de formacion
                oGestor = New GestorParametros
                ' Contracts are reloaded for the found student, ordered by
                ' FechaCelebracionContrato.
                oGestor.Add("@IdAlumno", CInt(ODataTable.Rows(0)("IdAlumno").ToString))
                oGestor.Add("@ColumnaOrderBy", "FechaCelebracionContrato")
                ' The returned contract table is kept so the contract combo handler can copy tutor
                ' and teacher from the selected contract.
                Me.myDataTableContratos = ControlUX.CargaCombo(uxComboBoxContratoFormacion, _
                "up_cf_ContratosFormacion_Select", "TutorizacionAlumnosCF", "IdContratoFormacion", True, False, oGestor)

            End If

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxCheckBoxNecesidadLlamadaDocente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxCheckBoxNecesidadLlamadaDocente.CheckedChanged
        ' Toggles instead of reading Checked, so the group box stays in step only if its initial
        ' visibility matches the checkbox's initial state; each CheckedChanged, including one
        ' raised while loading a checked value, flips it.
        uxGroupBoxReconsulta.Visible = Not (uxGroupBoxReconsulta.Visible)
    End Sub

    ''' <summary>
    ''' Set while the handler copies values into other combos, so a nested SelectedValueChanged
    ''' raised during that copy returns at once.
    ''' </summary>
    Private bSeleccionandoContrato As Boolean
    Private Sub uxComboBoxContratoFormacion_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxComboBoxContratoFormacion.SelectedValueChanged
        Try
            'No vamos a actualizar el contrato si estamos actualizandolo
            If bSeleccionandoContrato Then Exit Sub
            If Not myDataTableContratos Is Nothing AndAlso myDataTableContratos.Rows.Count > 0 Then
                For Each oFila As DataRow In myDataTableContratos.Rows
                    ' When a contract row matches the selection, its tutor and teacher are copied
                    ' into their combos; the loop still runs over every row.
                    If CInt(uxComboBoxContratoFormacion.SelectedValue) = CInt(oFila("idcontratoformacion")) Then
                        bSeleccionandoContrato = True
                        Call ControlUX.PonerValor(oFila("idpersonaltutor"), uxComboBoxTutor)
                        Call ControlUX.PonerValor(oFila("idpersonaldocente"), uxComboBoxDocente)
                        bSeleccionandoContrato = False
                    End If
                Next
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Must be set before the form loads, since Load reads it to choose between copying the
    ''' selected record and editing it.
    ''' </summary>
    Private bNuevoDelSeleccionado As Boolean
    Public Property NuevoDelSeleccionado() As Boolean
        Get
            Return bNuevoDelSeleccionado
        End Get
        Set(ByVal value As Boolean)
            bNuevoDelSeleccionado = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads; 0 means no contract is preset, and any other value makes
    ''' Load fill student and contract from that contract.
    ''' </summary>
    Private iIdContratoFormacion As Integer
    Public Property IdContratoFormacion() As Integer
        Get
            Return iIdContratoFormacion
        End Get
        Set(ByVal value As Integer)
            iIdContratoFormacion = value
        End Set
    End Property
End Class
