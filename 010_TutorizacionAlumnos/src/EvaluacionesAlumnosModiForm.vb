' Edits the follow-up of one student's module exam under a training contract. On load it reads a
' single row through Datos.Select using the form's select procedure and key, copies the columns
' into controls and keeps the row's reevaluation day count. Four call sections are chained: the
' second reminder call opens only once the first is recorded as made or impossible, the first
' reevaluation call only while the reevaluation-needed box is checked, and the second reevaluation
' call needs both. Changing the grade communication date recomputes the expected reevaluation
' dates shown in the section labels. Saving asks for confirmation, maps the communication date and
' the call fields to update parameters through GestorEnlaces, then closes the form.
Imports Recursos.Comun
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class EvaluacionesAlumnosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' Rows loaded on open; Save hands this same table to GestorEnlaces as its DataSource and reads
    ''' the record key back from its first row.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Read from the loaded row but not used in the date calculations; the reminder labels show
    ''' estimated dates the row already carries.
    ''' </summary>
    Private iDiasLlamadaRecordatorioEvaluacion As Integer
    ''' <summary>
    ''' Half-width in days of the reevaluation call window built in AsignaFechasReevaluacion; zero
    ''' until a row has been read.
    ''' </summary>
    Private iDiasLlamadaReevaluacionEvaluacion As Integer
    Private Const sCadenaNoRealizado As String = "No realizado"

    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CargaIconos(Me)

            'Codigo para fecha
            AddHandler uxtxtNotaExamen.KeyDown, AddressOf Eventos.CancelaEscrituraKeyDown
            ' The same KeyDown handler is attached to every display text box whose content comes
            ' only from the loaded row.
            AddHandler uxtxtFechaRecepcionExamen.KeyDown, AddressOf Eventos.CancelaEscrituraKeyDown
            AddHandler uxtxtFechaLimiteComNota.KeyDown, AddressOf Eventos.CancelaEscrituraKeyDown
            AddHandler uxtxtFechaEvaluacionTeorica.KeyDown, AddressOf Eventos.CancelaEscrituraKeyDown

            ' Pickers get today as a starting value before the row is read, so any value
            ' PonerValor assigns below replaces it.
            Me.uxpckFechaComNota.Value = Date.Today

            Me.uxpckFechaPrimLlamRecordatorio.Value = Date.Today
            Me.uxpckFechaSegLlamRecordatorio.Value = Date.Today
            Me.uxpckFechaPrimLlamReevaluacion.Value = Date.Today
            Me.uxpckFechaSegLlamReevaluacion.Value = Date.Today

            ' Búsqueda de los datos del formulario
            myDataTable = Datos.Select(Me.ProcSelect, NombreId, CStr(Id))

            ' Si se ha encontrado el registro
            If myDataTable.Rows.Count > 0 Then
                ' Nos situamos en la primera fila
                Dim myRow As DataRow = myDataTable.Rows(0)

                ' Transforma los datos de la fila en datos del formulario
                PonerValor(myRow("IdContratoFormacion"), uxtxtCodigo)
                PonerValor(myRow("FechaCelebracionContrato"), uxpckFechaCelebracion)
                PonerValor(myRow("TipoContratoFormacion"), uxtxtTipo)
                PonerValor(myRow("FechaInicioContrato"), uxpckFechaInicio)
                PonerValor(myRow("FechaFinContrato"), uxpckFechaFin)
                PonerValor(myRow("Empresa"), uxtxtEmpresa)
                PonerValor(myRow("Alumno"), uxtxtAlumno)
                PonerValor(myRow("TelefonoAlumno"), uxtxtTelefonoAlumno)
                PonerValor(myRow("OcupacionProfesional"), uxtxtOcupacionProfesional)

                PonerValor(myRow("Semestre"), uxtxtSemestre)
                PonerValor(myRow("Modulo"), uxtxtModulo)
                PonerValor(myRow("Horas"), uxtxtHoras)
                PonerValor(myRow("FechaInicioModulo"), uxpckFechaInicioModulo)
                PonerValor(myRow("FechaFinModulo"), uxpckFechaFinModulo)
                PonerValor(myRow("Examen"), uxtxtExamen)

                ' The grade arrives as a description column rather than the raw mark.
                PonerValor(myRow("NotaExamenDesc"), uxtxtNotaExamen)
                PonerValor(myRow("FechaRecepcionExamen"), uxtxtFechaRecepcionExamen)
                PonerValor(myRow("FechaLimiteComunicacionNota"), uxtxtFechaLimiteComNota)
                PonerValor(myRow("FechaComunicacionNota"), uxpckFechaComNota)

                PonerValor(myRow("FechaEvaluacionTeorica"), uxtxtFechaEvaluacionTeorica)

                ' This checkbox drives AsignaFechasReevaluacion and both reevaluation cascade
                ' handlers.
                PonerValor(myRow("NecesidadReevaluacion"), uxchkNecesidadReevaluacion)

                ' Assigned without conversion, so a DBNull in either column throws; the Catch then
                ' logs it and the recalculation calls after the If are skipped.
                iDiasLlamadaRecordatorioEvaluacion = myRow("DiasLlamadaRecordatorioEvaluacion")
                iDiasLlamadaReevaluacionEvaluacion = myRow("DiasLlamadaReevaluacionEvaluacion")

                ' The estimated dates are formatted by CStr in the current culture, unlike the
                ' reevaluation labels, which use dd/MM/yyyy.
                uxlblPrimLlamRecordatorio.Text = "_______________________________________  1º Llamada de recordatorio (Prev. " & _
                                                    CStr(myRow("FechaPrimLlamadaRecordatorioEstimada")) & _
                                                    ") _______________________________________"
                uxlblSegLlamRecordatorio.Text = "_______________________________________  2º Llamada de recordatorio (Prev. " & _
                                                    CStr(myRow("FechaSegLlamadaRecordatorioEstimada")) & _
                                                    ") _______________________________________"

                PonerValor(myRow("FechaPrimLlamadaRecordatorio"), uxpckFechaPrimLlamRecordatorio)
                PonerValor(myRow("ObservacionesPrimLlamadaRecordatorio"), uxtxtObservacionesPrimLlamRecordatorio)
                PonerValor(myRow("ImposibleContactarPrimLlamadaRecordatorio"), uxchkImposibleContactarPrimLlamRecordatorio)

                PonerValor(myRow("FechaSegLlamadaRecordatorio"), uxpckFechaSegLlamRecordatorio)
                PonerValor(myRow("ObservacionesSegLlamadaRecordatorio"), uxtxtObservacionesSegLlamRecordatorio)
                PonerValor(myRow("ImposibleContactarSegLlamadaRecordatorio"), uxchkImposibleContactarSegLlamRecordatorio)

                PonerValor(myRow("FechaPrimLlamadaReevaluacion"), uxpckFechaPrimLlamReevaluacion)
                PonerValor(myRow("ObservacionesPrimLlamadaReevaluacion"), uxtxtObservacionesPrimLlamReevaluacion)
                PonerValor(myRow("ImposibleContactarPrimLlamadaReevaluacion"), uxchkImposibleContactarPrimLlamReevaluacion)

                PonerValor(myRow("FechaSegLlamadaReevaluacion"), uxpckFechaSegLlamReevaluacion)
                PonerValor(myRow("ObservacionesSegLlamadaReevaluacion"), uxtxtObservacionesSegLlamReevaluacion)
                PonerValor(myRow("ImposibleContactarSegLlamadaReevaluacion"), uxchkImposibleContactarSegLlamReevaluacion)
            End If
            ' Run explicitly once the row is loaded so the labels use the day count just read and
            ' the enabled state of each call section matches the loaded dates and checkboxes; with
            ' no row found they still run on the default values.
            AsignaFechasReevaluacion()
            uxpckFechaPrimLlamRecordatorio_LostFocus(Me, New EventArgs)
            uxpckFechaSegLlamRecordatorio_ValueChanged(Me, New EventArgs)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        ' Created before the Try, so a failure while building it is not caught by this method's
        ' handler.
        Dim Enlace As New GestorEnlaces(myDataTable)
        Dim myPeticion As Peticion
        Try

            Me.Cursor = Cursors.WaitCursor

            ' Every early exit restores the cursor, because the Catch is the only other place that
            ' does.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Save stops here without updating anything when Validacion returns False.
            If Not Validacion() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'Codigo para fecha

            With Enlace
                .RellenarPrimerRegistro = True
                .ProcedimientoUpdate = ProcUpdate
                ' Besides the key, only the grade communication date and the twelve call fields
                ' are mapped; the other displayed fields are never sent.
                .Add(NombreIdRegistro, NombreId, True)
                myPeticion = .Add("FechaComunicacionNota", "@FechaComunicacionNota")
                ' IIf evaluates both branches and returns Object; an unchecked picker sends
                ' DBNull, so the stored date is cleared rather than set to the picker's value.
                myPeticion.Valor = IIf(Me.uxpckFechaComNota.Checked, Me.uxpckFechaComNota.Value, DBNull.Value)
                myPeticion = .Add("FechaPrimLlamadaRecordatorio", "@FechaPrimLlamadaRecordatorio")
                myPeticion.Valor = IIf(Me.uxpckFechaPrimLlamRecordatorio.Checked, Me.uxpckFechaPrimLlamRecordatorio.Value, DBNull.Value)
                myPeticion = .Add("ObservacionesPrimLlamadaRecordatorio", "@ObservacionesPrimLlamadaRecordatorio")
                ' Observation text is sent even while its section is disabled, since the cascade
                ' handlers disable the box but do not empty it.
                myPeticion.Valor = Me.uxtxtObservacionesPrimLlamRecordatorio.Text
                myPeticion = .Add("ImposibleContactarPrimLlamadaRecordatorio", "@ImposibleContactarPrimLlamadaRecordatorio")
                ' Checkbox states are sent as the integers 1 and 0.
                myPeticion.Valor = IIf(Me.uxchkImposibleContactarPrimLlamRecordatorio.Checked, 1, 0)
                myPeticion = .Add("FechaSegLlamadaRecordatorio", "@FechaSegLlamadaRecordatorio")
                myPeticion.Valor = IIf(Me.uxpckFechaSegLlamRecordatorio.Checked, Me.uxpckFechaSegLlamRecordatorio.Value, DBNull.Value)
                myPeticion = .Add("ObservacionessegLlamadaRecordatorio", "@ObservacionessegLlamadaRecordatorio")
                myPeticion.Valor = Me.uxtxtObservacionesSegLlamRecordatorio.Text
                myPeticion = .Add("ImposibleContactarsegLlamadaRecordatorio", "@ImposibleContactarsegLlamadaRecordatorio")
                myPeticion.Valor = IIf(Me.uxchkImposibleContactarSegLlamRecordatorio.Checked, 1, 0)
                myPeticion = .Add("FechaPrimLlamadaReevaluacion", "@FechaPrimLlamadaReevaluacion")
                myPeticion.Valor = IIf(Me.uxpckFechaPrimLlamReevaluacion.Checked, Me.uxpckFechaPrimLlamReevaluacion.Value, DBNull.Value)
                myPeticion = .Add("ObservacionesPrimLlamadaReevaluacion", "@ObservacionesPrimLlamadaReevaluacion")
                myPeticion.Valor = Me.uxtxtObservacionesPrimLlamReevaluacion.Text
                myPeticion = .Add("ImposibleContactarPrimLlamadaReevaluacion", "@ImposibleContactarPrimLlamadaReevaluacion")
                myPeticion.Valor = IIf(Me.uxchkImposibleContactarPrimLlamReevaluacion.Checked, 1, 0)
                myPeticion = .Add("FechaSegLlamadaReevaluacion", "@FechaSegLlamadaReevaluacion")
                myPeticion.Valor = IIf(Me.uxpckFechaSegLlamReevaluacion.Checked, Me.uxpckFechaSegLlamReevaluacion.Value, DBNull.Value)
                myPeticion = .Add("ObservacionessegLlamadaReevaluacion", "@ObservacionessegLlamadaReevaluacion")
                myPeticion.Valor = Me.uxtxtObservacionesSegLlamReevaluacion.Text
                myPeticion = .Add("ImposibleContactarsegLlamadaReevaluacion", "@ImposibleContactarsegLlamadaReevaluacion")
                myPeticion.Valor = IIf(Me.uxchkImposibleContactarSegLlamReevaluacion.Checked, 1, 0)

                ' The global identity value is passed as an extra parameter alongside the mapped
                ' columns.
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                .DataSource = myDataTable
                ' Runs the update procedure set above with the mapped parameters.
                .Actualiza()

            End With

            ' If the select found no row, this index throws and the Catch logs it, so the form
            ' stays open instead of closing.
            Me.Id = myDataTable.Rows(0)(Me.NombreIdRegistro)

            ' Raised only after a completed update, never on cancellation or error.
            OnFinGuardado()

            Me.Close()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Restores the cursor on any failure; the form remains open with the user's edits.
            Me.Cursor = Cursors.Default
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Called only by Save; its Try/Catch logs any exception and turns it into a False result.
    ''' </summary>
    Private Function Validacion() As Boolean
        Try
            Validacion = True
        Catch ex As Exception
            Validacion = False
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Runs on losing focus and when the impossible-contact box changes. Example: first date
    ''' unchecked and box unchecked gives False Or False, so the second reminder section is disabled
    ''' and its date and checkbox are cleared, which makes Save send DBNull and 0 for them.
    ''' </summary>
    Private Sub uxpckFechaPrimLlamRecordatorio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckFechaPrimLlamRecordatorio.LostFocus, uxchkImposibleContactarPrimLlamRecordatorio.CheckedChanged
        If Me.uxpckFechaPrimLlamRecordatorio.Checked Or uxchkImposibleContactarPrimLlamRecordatorio.Checked Then
            uxpckFechaSegLlamRecordatorio.Enabled = True
            uxtxtObservacionesSegLlamRecordatorio.Enabled = True
            uxchkImposibleContactarSegLlamRecordatorio.Enabled = True
        Else
            uxpckFechaSegLlamRecordatorio.Enabled = False
            uxtxtObservacionesSegLlamRecordatorio.Enabled = False
            uxchkImposibleContactarSegLlamRecordatorio.Enabled = False
            uxpckFechaSegLlamRecordatorio.Checked = False
            uxchkImposibleContactarSegLlamRecordatorio.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Although wired to the second reminder controls, the decision rests only on the
    ''' reevaluation-needed box; those events simply make it run again.
    ''' </summary>
    Private Sub uxpckFechaSegLlamRecordatorio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckFechaSegLlamRecordatorio.ValueChanged, uxchkImposibleContactarSegLlamRecordatorio.CheckedChanged
        If uxchkNecesidadReevaluacion.Checked Then
            uxpckFechaPrimLlamReevaluacion.Enabled = True
            uxtxtObservacionesPrimLlamReevaluacion.Enabled = True
            uxchkImposibleContactarPrimLlamReevaluacion.Enabled = True
        Else
            uxpckFechaPrimLlamReevaluacion.Enabled = False
            uxtxtObservacionesPrimLlamReevaluacion.Enabled = False
            uxchkImposibleContactarPrimLlamReevaluacion.Enabled = False
            uxpckFechaPrimLlamReevaluacion.Checked = False
            uxchkImposibleContactarPrimLlamReevaluacion.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Both conditions are needed, so clearing the reevaluation-needed box also closes this section
    ''' even when the first reevaluation call was made.
    ''' </summary>
    Private Sub uxpckFechaPrimLlamReevaluacion_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckFechaPrimLlamReevaluacion.ValueChanged, uxchkImposibleContactarPrimLlamReevaluacion.CheckedChanged
        If (uxpckFechaPrimLlamReevaluacion.Checked Or uxchkImposibleContactarPrimLlamReevaluacion.Checked) And uxchkNecesidadReevaluacion.Checked Then
            uxpckFechaSegLlamReevaluacion.Enabled = True
            uxtxtObservacionesSegLlamReevaluacion.Enabled = True
            uxchkImposibleContactarSegLlamReevaluacion.Enabled = True
        Else
            uxpckFechaSegLlamReevaluacion.Enabled = False
            uxtxtObservacionesSegLlamReevaluacion.Enabled = False
            uxchkImposibleContactarSegLlamReevaluacion.Enabled = False
            uxpckFechaSegLlamReevaluacion.Checked = False
            uxchkImposibleContactarSegLlamReevaluacion.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the reevaluation labels in step with every change of the communication date.
    ''' </summary>
    Private Sub uxpckFechaComNota_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckFechaComNota.ValueChanged
        AsignaFechasReevaluacion()

    End Sub

    ''' <summary>
    ''' Builds a window centred seven days after the grade communication date, N days either side.
    ''' Example: communication on day D with N = 3 gives the first call from D + 4 and the second by
    ''' D + 10. With N = 0 both labels show D + 7.
    ''' </summary>
    Private Sub AsignaFechasReevaluacion()
        If uxpckFechaComNota.Checked And uxchkNecesidadReevaluacion.Checked Then
            Dim MinDate As Date = DateAdd(DateInterval.Day, 7, uxpckFechaComNota.Value)
            MinDate = DateAdd(DateInterval.Day, -iDiasLlamadaReevaluacionEvaluacion, MinDate)

            Dim MaxDate As Date = DateAdd(DateInterval.Day, 7, uxpckFechaComNota.Value)
            MaxDate = DateAdd(DateInterval.Day, iDiasLlamadaReevaluacionEvaluacion, MaxDate)

            uxlblPrimLlamReevaluacion.Text = "_______________________________________  1º Llamada por reevaluación (Prev. " & _
                                                Format(MinDate, "dd/MM/yyyy") & _
                                                ") _______________________________________"
            uxlblSegLlamReevaluacion.Text = "_______________________________________  2º Llamada por reevaluación (Prev. " & _
                                                Format(MaxDate, "dd/MM/yyyy") & _
                                                ") _______________________________________"
        Else
            uxlblPrimLlamReevaluacion.Text = "_______________________________________  1º Llamada por reevaluación _______________________________________"
            uxlblSegLlamReevaluacion.Text = "_______________________________________  2º Llamada por reevaluación _______________________________________"
        End If
    End Sub

    ''' <summary>
    ''' Opens the tutoring edit form as a child of the main window for the same contract, passing
    ''' the code shown in uxtxtCodigo; this form stays open.
    ''' </summary>
    Private Sub uxbtnNuevaConsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnNuevaConsulta.Click
        Dim myForm As New TutorizacionModiForm
        myForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
        myForm.IdContratoFormacion = uxtxtCodigo.Text
        myForm.Show()
    End Sub
End Class
