' Drives the data side of the training contract edit form. When the training centre or the
' advisory firm changes, it reloads that entity and refills the combos that depend on it:
' commission debtor, prescriber, collaborating company and consultant. The form-level fields
' ending in Actual and Modi let it restore the saved choices, but only when an existing record is
' edited and the entity has not changed; otherwise it picks the second list item. The
' interruptions table and the centre-change table are kept in memory and are edited through
' buttons and grids. iIdClienteSeleccionado, filled by the client document lookup, feeds the
' consultant reload.
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports RecursosCF.ComunCF.Datos

Imports Facturacion

Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region "Eventos Controles Datos"
    ''' <summary>
    ''' Centro formación 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxcmbCentroFormacion_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbCentroFormacion.SelectedValueChanged
        ' The centre's data is read into the form-level table myDataTableEntidadCentroFormacion
        ' and copied into the centre fields. Only when the combo holds a non-zero value is the
        ' debtor combo rebuilt from the entity's own record.
        Dim myDataRowEntidad As DataRow
        Dim iIdCentroFormadorPagadorComision As Integer

        'Selecciona los datos de la entidad en datatable
        myDataTableEntidadCentroFormacion = Recursos.Comun.Datos.Select( _
                                            "up_cf_Entidades_Select_CentrosContrato", _
                                            "@IdEntidad", uxcmbCentroFormacion.ComboBox.SelectedValue)

        ' If the procedure returns no rows, nothing is touched, so the fields keep whatever the
        ' previous centre wrote.
        If myDataTableEntidadCentroFormacion.Rows.Count > 0 Then
            With myDataTableEntidadCentroFormacion.Rows(0)
                ' The centre id is taken from the returned row, not from the combo value.
                iIdEntidadCentroFormacion = .Item("IdEntidad")
                PonerValor(.Item("NombreComercial"), uxtxtNombreComercialCentroFormacion)
                PonerValor(.Item("RazonSocial"), uxtxtRazonSocialCentroFormacion)
                PonerValor(.Item("DocumentoIdentificacion"), uxtxtDocumentoIdentificacionCentroFormacion)
                PonerValor(.Item("Direccion"), uxtxtDireccionCentroFormacion)
                PonerValor(.Item("Poblacion"), uxtxtPoblacionCentroFormacion)
                PonerValor(.Item("CodigoPostal"), uxtxtCPCentroFormacion)
                PonerValor(.Item("IdProvincia"), uxcmbIdProvinciaCentroFormacion)
                ' Modality is reset to Presencial on every centre change, whatever was chosen
                ' before.
                PonerValor(RecursosCF.ComunCF.Datos.TipoModalidadDocenciaCentroFormacion.Presencial, uxcmbIdTipoModalidadDocencia)
                PonerValor(.Item("PersonaContacto"), uxtxtPersonaContactoCentroFormacion)
                PonerValor(.Item("Telefono"), uxtxtTelefonoCentroFormacion)
                PonerValor(.Item("Fax"), uxtxtFaxCentroFormacion)
                PonerValor(.Item("Email"), uxtxtEmailCentroFormacion)
                PonerValor(.Item("CodigoProvinciaIdentificadorCentroFormacion"), uxtxtCodigoProvinciaIdentificadorCentroFormacion)
                PonerValor(.Item("NumeroIdentificadorCentroFormacion"), uxtxtNumeroIdentificadorCentroFormacion)
            End With

            ' IsNullOrNothing maps an empty selection to 0, which skips the debtor reload.
            If CInt(IsNullOrNothing(uxcmbCentroFormacion.Valor, 0)) <> 0 Then
                'Carga los datos de pagadorcomision 
                myDataRowEntidad = Recursos.Comun.Datos.SelectRegistro("up_cf_Entidades_Select", _
                                                    "@IdEntidad", uxcmbCentroFormacion.Valor)
                If Not myDataRowEntidad Is Nothing Then
                    ' A DBNull payer leaves the local at its default 0, and that 0 is then sent as
                    ' @IdCentroDeudor.
                    If Not myDataRowEntidad.Item("IdCentroFormacionPagadorComisionAsesoria") Is DBNull.Value Then _
                        iIdCentroFormadorPagadorComision = myDataRowEntidad.Item("IdCentroFormacionPagadorComisionAsesoria")

                    ' The saved debtor id is sent as @IdCentroDeudorModi only while the centre is
                    ' still the one the record was opened with. For any other centre, -1 is sent
                    ' instead.
                    If CInt(uxcmbCentroFormacion.Valor) = iIdEntidadCentroFormacionActual Then
                        uxcmbEntidadDeudoraComision.ParametrosSelect.Parametros("@IdCentroDeudorModi").Value = iIdCentroDeudorModi
                    Else
                        uxcmbEntidadDeudoraComision.ParametrosSelect.Parametros("@IdCentroDeudorModi").Value = -1
                    End If
                    uxcmbEntidadDeudoraComision.ParametrosSelect.Parametros("@IdCentroDeudor").Value = iIdCentroFormadorPagadorComision
                    ' Both parameters are set before CargaDatosAhora so the reload runs with the
                    ' new values.
                    uxcmbEntidadDeudoraComision.CargaDatosAhora()

                    ' An existing record (Id <> 0) that keeps its original centre gets its saved
                    ' debtor back. When none was saved, the centre's default payer is used.
                    If Id <> 0 And CInt(uxcmbCentroFormacion.Valor) = iIdEntidadCentroFormacionActual Then
                        If iIdCentroDeudorModi <> 0 Then
                            PonerValor(iIdCentroDeudorModi, uxcmbEntidadDeudoraComision)
                        Else
                            PonerValor(iIdCentroFormadorPagadorComision, uxcmbEntidadDeudoraComision)
                        End If
                    Else
                        ' A new record or a different centre selects index 1, the second entry.
                        ' For example, a list of 3 items ends on the second, while a one-item list
                        ' is left unchanged.
                        If uxcmbEntidadDeudoraComision.ComboBox.Items.Count > 1 Then
                            uxcmbEntidadDeudoraComision.ComboBox.SelectedIndex = _
                            1
                        End If
                    End If

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Asesoria 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxfndAsesoria_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndAsesoria.IdSeleccionadoCambiado
        ' Same restore-or-default pattern as the centre handler, applied to the prescriber and the
        ' collaborating company. The consultant combo is then reloaded whenever the finder holds a
        ' non-zero id.
        Dim myDataRowEntidad As DataRow
        Dim iIdEntidadEmpresaColaboradora As Integer
        Dim iIdPrescriptor As Integer

        'Si tiene identificativo o no o si el datatable no tiene registros 
        If CInt(IsNullOrNothing(uxfndAsesoria.Valor, 0)) <> 0 Then
            'Carga los datos de la Asesoria 
            myDataRowEntidad = Recursos.Comun.Datos.SelectRegistro("up_cf_Entidades_Select", "@IdEntidad", uxfndAsesoria.Valor)
            If Not myDataRowEntidad Is Nothing Then
                ' iConsultorCliente is a form field that decides below where consultants come
                ' from. If no entity row is found, it keeps its previous value.
                iConsultorCliente = IsNullOrNothing(myDataRowEntidad.Item("ConsultorCliente"), 0)

                ' A DBNull prescriber leaves iIdPrescriptor at 0 for the @IdPrescriptor parameter.
                If Not myDataRowEntidad.Item("IdPrescriptor") Is DBNull.Value Then _
                    iIdPrescriptor = myDataRowEntidad.Item("IdPrescriptor")

                ' The saved prescriber goes to @IdPrescriptorModi only when the advisory firm is
                ' unchanged from the one loaded; otherwise -1 is sent.
                If uxfndAsesoria.Valor = iIdAsesoriaActual Then
                    uxcmbPrescriptor.ParametrosSelect.Parametros("@IdPrescriptorModi").Value = iIdPrescriptorModi
                Else
                    uxcmbPrescriptor.ParametrosSelect.Parametros("@IdPrescriptorModi").Value = -1
                End If
                ' Parameters are filled before CargaDatosAhora so the list is built from them.
                uxcmbPrescriptor.ParametrosSelect.Parametros("@IdPrescriptor").Value = iIdPrescriptor
                uxcmbPrescriptor.CargaDatosAhora()
                'Selecciona prescriptor que anteriormente estaba seleccionado
                If Id <> 0 And uxfndAsesoria.Valor = iIdAsesoriaActual Then
                    If iIdPrescriptorModi <> 0 Then
                        PonerValor(iIdPrescriptorModi, uxcmbPrescriptor)
                    Else
                        PonerValor(iIdPrescriptor, uxcmbPrescriptor)
                    End If
                Else
                    ' For a new record or a different advisory firm, the second item is chosen,
                    ' provided the list has more than one.
                    If uxcmbPrescriptor.ComboBox.Items.Count > 1 Then
                        uxcmbPrescriptor.ComboBox.SelectedIndex = 1
                    End If
                End If

                ' The collaborating company follows the same rules as the prescriber, with DBNull
                ' meaning 0.
                If Not myDataRowEntidad.Item("IdEntidadEmpresaColaboradora") Is DBNull.Value Then _
                    iIdEntidadEmpresaColaboradora = myDataRowEntidad.Item("IdEntidadEmpresaColaboradora")

                If uxfndAsesoria.Valor = iIdAsesoriaActual Then
                    uxcmbEmpresaColaboradora.ParametrosSelect.Parametros("@IdEmpresaColaboradoraModi").Value = iIdEmpresaColaboradoraModi
                Else
                    uxcmbEmpresaColaboradora.ParametrosSelect.Parametros("@IdEmpresaColaboradoraModi").Value = -1
                End If
                uxcmbEmpresaColaboradora.ParametrosSelect.Parametros("@IdEmpresaColaboradora").Value = iIdEntidadEmpresaColaboradora
                uxcmbEmpresaColaboradora.CargaDatosAhora()
                If Id <> 0 And uxfndAsesoria.Valor = iIdAsesoriaActual Then
                    If iIdEmpresaColaboradoraModi <> 0 Then
                        PonerValor(iIdEmpresaColaboradoraModi, uxcmbEmpresaColaboradora)
                    Else
                        PonerValor(iIdEntidadEmpresaColaboradora, uxcmbEmpresaColaboradora)
                    End If
                Else
                    If uxcmbEmpresaColaboradora.ComboBox.Items.Count > 1 Then
                        uxcmbEmpresaColaboradora.ComboBox.SelectedIndex = 1
                    End If
                End If

            End If

            'Carga los datos del consultor 
            If iConsultorCliente <> 0 Then
                ' With iConsultorCliente non-zero, consultants are loaded for the client found by
                ' document number, which is 0 when none was found. Otherwise they are loaded for
                ' the advisory firm itself.
                uxcmbConsultor.ParametrosSelect.Parametros("@IdEntidad").Value = iIdClienteSeleccionado
            Else
                uxcmbConsultor.ParametrosSelect.Parametros("@IdEntidad").Value = uxfndAsesoria.Valor
            End If
            uxcmbConsultor.ParametrosSelect.Parametros("@IdConsultorModi").Value = iIdConsultorModi
            uxcmbConsultor.ParametrosSelect.Parametros("@IdEntidadActual").Value = iIdEntidadActual
            ' The current consultant is cleared before the reload. On edit, the saved consultant
            ' is put back even if the advisory firm changed, unlike the prescriber and company
            ' combos above.
            uxcmbConsultor.BorrarValor()
            uxcmbConsultor.CargaDatosAhora()
            If Id <> 0 Then
                PonerValor(iIdConsultorModi, uxcmbConsultor)
            Else
                If uxcmbConsultor.ComboBox.Items.Count > 1 Then
                    uxcmbConsultor.ComboBox.SelectedIndex = 1
                End If
            End If

        End If
    End Sub

#End Region

#Region "Validaciones Control Datos"
    ''' <summary>
    ''' Leaving the client document box looks up an Alumno entity with that document and stores its
    ''' id, or 0 when there is no match. It then re-runs the advisory handler so the consultant list
    ''' follows the client.
    ''' </summary>
    Private Sub uxtxtDocumentoIdentificacionEntidadCliente_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtDocumentoIdentificacionEntidadCliente.Leave
        Dim RowClienteEncontrado As DataRow
        ' A blank or whitespace-only document exits early, so iIdClienteSeleccionado keeps its
        ' last value.
        If uxtxtDocumentoIdentificacionEntidadCliente.Text.Trim.Equals(String.Empty) Then Exit Sub
        RowClienteEncontrado = Recursos.Comun.Datos.SelectRegistro("up_cf_Entidades_Select", _
                                        "@DocumentoIdentificacion", _
                                         uxtxtDocumentoIdentificacionEntidadCliente.Text, _
                                         "@IdTipoEntidad", _
                                          TipoEntidad.Alumno)
        If Not RowClienteEncontrado Is Nothing Then
            iIdClienteSeleccionado = RowClienteEncontrado("IdEntidad")
        Else
            iIdClienteSeleccionado = 0
        End If

        ' Passing Nothing works because the advisory handler never reads sender or e.
        Call uxfndAsesoria_IdSeleccionadoCambiado(Nothing, Nothing)

    End Sub


    ''' <summary>
    ''' Only links a new occupations form to the finder, and does so on each click.
    ''' </summary>
    Private Sub uxfndOcupacionProfesional_ClickBoton( _
          ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndOcupacionProfesional.ClickBoton
        Dim myForm As OcupacionesProfesionalesForm
        myForm = New OcupacionesProfesionalesForm
        uxfndOcupacionProfesional.ControlEnlazado = myForm
    End Sub

    ''' <summary>
    ''' Prepares an entities form restricted to the advisory type and links it to the finder. Errors
    ''' are logged, not raised.
    ''' </summary>
    Private Sub uxfndAsesoria_ClickBoton( _
      ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndAsesoria.ClickBoton
        Dim myForm As EntidadesForm
        myForm = New EntidadesForm
        Try
            myForm.Text = "Asesorias"
            ' The Tag string is set exactly as given.
            myForm.Tag = "Proveedor16"
            myForm.TipoDefinicion = TipoDefinicion.Asesoria
            myForm.Tipo = TipoEntidad.Asesoria
            uxfndAsesoria.ControlEnlazado = myForm
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Seleccion Cotrato"

    ''' <summary>
    ''' Opens the contracts list as an MDI child in selection mode, with the contract type filter
    ''' fixed to ContratoInicialBonificable and locked. Because myContratosForm carries a Handles
    ''' clause, it is a WithEvents field, so each new instance assigned here is rewired to
    ''' AsignacionCompletada below.
    ''' </summary>
    Private Sub uxbtnSeleccionaContrato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionaContrato.Click
        Try

            myContratosForm = New ContratosFormacionForm
            With myContratosForm
                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .ModoSeleccion = True
                .uxchkTipoContrato.Checked = True
                .uxcmbTipoContrato.SelectedValue = TipoContrato.ContratoInicialBonificable
                .uxchkTipoContrato.Enabled = False
                .uxcmbTipoContrato.Enabled = False
                .Show()
            End With

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub myContratosForm_AsignacionCompletada(ByVal sender As Object, ByVal e As System.EventArgs) Handles myContratosForm.AsignacionCompletada
        Try
            Dim myDataRow As DataRow

            ' Only the first selected row is used. A Nothing or empty selection leaves the parent
            ' contract id unchanged.
            If Not myContratosForm.RegistrosSeleccionadosDataTable Is Nothing AndAlso _
               myContratosForm.RegistrosSeleccionadosDataTable.Rows.Count > 0 Then
                myDataRow = myContratosForm.RegistrosSeleccionadosDataTable.Rows(0)
                ' The id is written into the text box and converted to text on assignment.
                uxtxtIdContratoFormacionPadre.Text = myDataRow("IdContratoFormacion")
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Interrupciones"
    ''' <summary>
    ''' Añade las interrupciones 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxbtnAñadirInterrupciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirInterrupciones.Click
        ' Builds a new interruption row from the editing controls and appends it to
        ' myDataTableCPInterrupciones. No date check is run here.
        Dim myDataRow As DataRow

        Try

            myDataRow = myDataTableCPInterrupciones.NewRow()

            With myDataRow
                ' New rows keep a DBNull id, which CellClick later reads back as 0.
                .Item("IdContratoFormacionInterrupcion") = DBNull.Value
                ' An unchecked picker stores DBNull. An interruption with no FechaFin is
                ' open-ended, and ValidarFechaInterrupciones allows at most one of those.
                If uxpckFechaInicioInterrupcion.DateChecked Then
                    .Item("FechaInicio") = uxpckFechaInicioInterrupcion.Valor
                Else
                    .Item("FechaInicio") = DBNull.Value
                End If
                If uxpckFechaFinInterrupcion.DateChecked Then
                    .Item("FechaFin") = uxpckFechaFinInterrupcion.Valor
                Else
                    .Item("FechaFin") = DBNull.Value
                End If

                .Item("Motivo") = uxtxtMotivoInterrupcion.Valor
            End With
            myDataTableCPInterrupciones.Rows.Add(myDataRow)
            ' The inputs are cleared after each add so the next entry starts fresh.
            BorraControlesRestricciones()
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Modifica la interrupción seleccionada 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxbtnModificarInterrupciones_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarInterrupciones.Click
        Dim myDataRow As DataRow
        Try
            ' Edits go straight into the grid's current DataRow, so the table and grid change
            ' without a new Add.
            myDataRow = uxgrdInterrupciones.CogeRegistroActual
            If myDataRow Is Nothing Then
                ' With no current row, the user is warned and nothing changes.
                MsgBox("Seleccione una interrupción.", MsgBoxStyle.Exclamation, "Atención")
                Exit Sub
            End If

            With myDataRow
                If uxpckFechaInicioInterrupcion.DateChecked Then
                    .Item("FechaInicio") = Me.uxpckFechaInicioInterrupcion.Valor
                Else
                    .Item("FechaInicio") = DBNull.Value
                End If
                If uxpckFechaFinInterrupcion.DateChecked Then
                    .Item("FechaFin") = uxpckFechaFinInterrupcion.Valor
                Else
                    .Item("FechaFin") = DBNull.Value
                End If
                .Item("Motivo") = Me.uxtxtMotivoInterrupcion.Valor
            End With

            BorraControlesRestricciones()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Elimna el item seleccionado del datatable 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxbtnEliminarInterrupciones_Click( _
      ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarInterrupciones.Click
        Dim myDataRow As DataRow
        Try

            myDataRow = uxgrdInterrupciones.CogeRegistroActual
            If myDataRow Is Nothing Then
                MsgBox("Seleccione una interrupción.", MsgBoxStyle.Exclamation, "Atención")
                Exit Sub
            End If
            ' Only the presence of a row is checked; removal is left to the grid's
            ' EliminarRegistro.
            uxgrdInterrupciones.EliminarRegistro()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Carga los datos correspondiente al item para modificar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxgrdInterrupciones_CellClick( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdInterrupciones.CellClick
        Dim myDataRow As DataRow
        Try

            ' Copies the clicked row into the editing controls so Modificar can write them back.
            myDataRow = uxgrdInterrupciones.CogeRegistroActual
            If myDataRow Is Nothing Then Exit Sub

            uxpckFechaInicioInterrupcion.Valor = myDataRow("FechaInicio")
            ' A DBNull end date unchecks the end picker, keeping the open-ended state visible.
            If myDataRow("FechaFin") IsNot DBNull.Value Then
                uxpckFechaFinInterrupcion.DateChecked = True
                uxpckFechaFinInterrupcion.Valor = myDataRow("FechaFin")
            Else
                uxpckFechaFinInterrupcion.DateChecked = False
            End If
            uxtxtMotivoInterrupcion.Valor = myDataRow("Motivo")
            ' Remembers the id of the clicked interruption. Rows added in this session report 0.
            iIdContratoFormacionInterrupcionSeleccionado = IsNullOrNothing(myDataRow("IdContratoFormacionInterrupcion"), 0)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Borra los controles de las interrupciones 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BorraControlesRestricciones()
        ' Both pickers are reset to today and the reason is emptied. The DateChecked flags are not
        ' changed.
        uxpckFechaInicioInterrupcion.Valor = Today
        uxpckFechaFinInterrupcion.Valor = Today
        uxtxtMotivoInterrupcion.Valor = String.Empty

    End Sub

    ''' <summary>
    ''' Valida que existe una fecha de fin de la restriccion superior a la fecha de inicio de la noneliminada 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidarFechaInterrupciones() As Boolean
        ' Checks only rows that are not Deleted. It fails when more than one row has no end date,
        ' or when any row starts after it ends. For example, two open-ended rows give a null count
        ' of 2, so it returns False; one open-ended row plus valid rows passes.
        Dim myDataRowsAuxiliar As DataRow
        Dim ConteoRegistrosFechaFinNula As Integer = 0
        Dim ConteoRegistrosFechasInicioPosteriores As Integer = 0
        Try

            ValidarFechaInterrupciones = True
            ' The end-picker error is cleared first, so a passing run removes an earlier message.
            uxErrorProvider.SetError(uxpckFechaFinInterrupcion, String.Empty)

            For Each myDataRowsAuxiliar In myDataTableCPInterrupciones.Rows
                If myDataRowsAuxiliar.RowState <> DataRowState.Deleted Then
                    ' A null FechaFin becomes Date.MinValue and is counted as open-ended.
                    If CDate(IsNullOrNothing(myDataRowsAuxiliar.Item("FechaFin"), Date.MinValue)) = Date.MinValue Then
                        ConteoRegistrosFechaFinNula = ConteoRegistrosFechaFinNula + 1
                    End If
                    ' A null start becomes MinValue and a null end becomes MaxValue. A row missing
                    ' either date therefore never counts as inverted.
                    If CDate(IsNullOrNothing(myDataRowsAuxiliar.Item("FechaInicio"), Date.MinValue)) > CDate(IsNullOrNothing(myDataRowsAuxiliar.Item("FechaFin"), Date.MaxValue)) Then
                        ConteoRegistrosFechasInicioPosteriores = ConteoRegistrosFechasInicioPosteriores + 1
                    End If
                End If
            Next

            'Muestra mesaje si existe mas de un registro con la fecha a nula o alguna fecha inicio posterior a su fecha fin 
            If ConteoRegistrosFechaFinNula > 1 Or ConteoRegistrosFechasInicioPosteriores > 0 Then

                ' The message is attached to the end-date picker.
                uxErrorProvider.SetError(uxpckFechaFinInterrupcion, "Existen fechas de interrupciones que no están correctamente. " + vbCrLf + "No puede haber dos interrupciones sin fecha fin o fechas inicio mayores a las fecha fin.")
                ValidarFechaInterrupciones = False

            End If
        Catch ex As Exception
            ' Any exception is logged and reported as invalid by returning False.
            Log(ex, Me)
            Return False

        End Try
    End Function

#End Region

#Region "Cambios Centro Formación"
    ''' <summary>
    ''' Añade el cambio de Centro de formación al datatabla 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxbtnAnadirCambioCentroFormacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAnadirCambioCentroFormacion.Click
        ' Adds a centre change only when ValidarCambiosContratos returns True, then clears the
        ' inputs.
        Dim myDataRow As DataRow
        Try
            If Not ValidarCambiosContratos() Then
                Exit Sub
            End If

            ' New change rows keep a DBNull id.
            myDataRow = myDataTableCFCambiosContrato.NewRow()
            With myDataRow
                .Item("IdContratoFormacionCambioContrato") = DBNull.Value
                .Item("FechaCambio") = uxpckFechaCambio.Valor
                .Item("IdEntidadCentroFormacionInicial") = uxcmbCentroFormacionInicial.Valor
                .Item("IdEntidadCentroFormacionFinal") = uxcmbCentroFormacionFinal.Valor
                ' The visible combo texts are stored with the ids so each row carries the centre
                ' names.
                .Item("EntidadCentroFormacionInicial") = uxcmbCentroFormacionInicial.ComboBox.Text
                .Item("EntidadCentroFormacionFinal") = uxcmbCentroFormacionFinal.ComboBox.Text

            End With

            'Si se cumplen las condiciones lo añade al data table
            myDataTableCFCambiosContrato.Rows.Add(myDataRow)

            BorrarControlesCambiosContratos()
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Modifica el cambio de centro de formación seleccionado 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxbtnModificarCambioCentroFormacion_Click( _
     ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarCambioCentroFormacion.Click
        ' Writes the editing controls into the selected centre-change row in place.
        Dim myDataRow As DataRow
        Try

            ' Validation runs before the selection check, so invalid input exits without the
            ' selection warning.
            If Not ValidarCambiosContratos() Then
                Exit Sub
            End If

            myDataRow = uxgrdCambiosCentroFormacion.CogeRegistroActual
            If myDataRow Is Nothing Then
                MsgBox("Seleccione un cambio de contrato.", MsgBoxStyle.Exclamation, "Atención")
                Exit Sub
            End If

            ' Ids and display texts are updated together so they stay consistent within the row.
            With myDataRow
                .Item("FechaCambio") = uxpckFechaCambio.Valor
                .Item("IdEntidadCentroFormacionInicial") = uxcmbCentroFormacionInicial.Valor
                .Item("IdEntidadCentroFormacionFinal") = uxcmbCentroFormacionFinal.Valor
                .Item("EntidadCentroFormacionInicial") = uxcmbCentroFormacionInicial.ComboBox.Text
                .Item("EntidadCentroFormacionFinal") = uxcmbCentroFormacionFinal.ComboBox.Text

            End With

            ' The change inputs are cleared after a successful edit.
            BorrarControlesCambiosContratos()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region


End Class
