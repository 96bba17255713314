' Lets the user assign a tutor and a docente to a training contract while a grid shows the
' contract's events. Load fills the events table, both combos and both date pickers from stored
' procedures. The combo and picker handlers then rewrite the "Tutor" and "Docente" rows of that
' in-memory table, so the grid reflects a choice before it is saved. Save sends both assignments
' to one update procedure, raises the finish event and closes the form. Double-clicking a
' highlighted grid cell jumps to the matching tab and control, or opens a report.
Imports Recursos
Imports Recursos.Comun
Imports RecursosCF
Imports RecursosCF.ComunCF

Public Class ContratosFormacionEventosModiForm

    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' Holds the stored tutor and docente assignment for this contract; only its first row is read,
    ''' to preset the controls on Load.
    ''' </summary>
    Private myDataTableTutorYDocente As DataTable
    ''' <summary>
    ''' Events shown in uxgrdEventos. Rows are found by their "Alias" column, and the selection
    ''' handlers edit the Estado, Dato and Fecha cells of the Tutor and Docente rows in place.
    ''' </summary>
    Private myDataTableEventos As DataTable
    Private bCargando As Boolean
    ''' <summary>
    ''' Keeps the most recently opened report form; each report double-click replaces it with a new
    ''' instance.
    ''' </summary>
    Private myReportExternoPlantillaForm As ReportExternoPlantillaForm

    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            bCargando = True

            ' Iconos del formulario.
            Call ControlUX.CargaIconos(Me)

            ' Loaded before the combos are filled, because the combo SelectedIndexChanged handlers
            ' walk this table without checking it for Nothing.
            myDataTableEventos = Comun.Datos.Select("up_cf_ContratosFormacion_Select_Eventos", NombreId, Id)

            ' The grid is loaded from this same table, so later row edits by the handlers are what
            ' the user sees.
            Call ControlUX.CargaGrid(myDataTableEventos, uxgrdEventos)

            ' docente asignado de la oferta.
            Call CargaDocentes(uxcmbDocente, Comun.Datos.SelectRegistro("up_cf_ContratosFormacion_Select_OcupacionProfesional", "@IdContratoFormacion", Id)("IdOcupacionProfesional"))

            ' Elemento vacío.
            Call ControlUX.AñadeElementoSinAsignar(uxcmbDocente)

            ' Tutor list comes from the personnel procedure, filtered to the Tutor personnel type.
            Call Comun.ControlUX.CargaCombo(uxcmbTutor, "up_cf_Personal_Select", "NombreCompletoCargaTrabajoTutor", "IdPersonal", False, True, "@IdsTipoPersonal", TipoPersonal.Tutor)

            ' Both dates default to today, so a tutor or docente picked with no stored date gets
            ' the current date; a stored row overrides these below.
            uxpckFechaAsignacionTutor.Value = Today
            uxpckFechaAsignacionDocente.Value = Today

            ' Select para rellenar el formulario con los valores para modificar.
            myDataTableTutorYDocente = Comun.Datos.Select(ProcSelect, NombreId, CStr(Id))

            ' With no stored row, the combos keep their loaded selection and both dates stay at
            ' today.
            If myDataTableTutorYDocente.Rows.Count > 0 Then
                With myDataTableTutorYDocente
                    ' Setting these values can raise the combo and picker change handlers, which
                    ' also sync the grid rows and the visibility of the date controls.
                    Call ControlUX.PonerValor(.Rows(0)("IdPersonalTutor"), uxcmbTutor)
                    Call ControlUX.PonerValor(.Rows(0)("IdPersonalDocente"), uxcmbDocente)
                    Call ControlUX.PonerValor(.Rows(0)("FechaAsignacionTutor"), uxpckFechaAsignacionTutor)
                    Call ControlUX.PonerValor(.Rows(0)("FechaAsignacionDocente"), uxpckFechaAsignacionDocente)
                End With
            End If

            bCargando = False

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Colouring waits for Shown, after Load has put rows into the grid.
    ''' </summary>
    Private Sub ContratosFormacionEventosModiForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        PintarGrid()
    End Sub

    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Answering No restores the cursor and leaves without writing anything.
            If MsgBox("¿Confirma que desea guardar los datos?", Microsoft.VisualBasic.MsgBoxStyle.Question + Microsoft.VisualBasic.MsgBoxStyle.YesNo, "Confirmación") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Dim myGestor As New Comun.Datos.GestorParametros

            With myGestor
                .Add("@IdContratoFormacion", Id)
                .Add("@IdPersonalTutor", uxcmbTutor.SelectedValue)
                .Add("@IdPersonalDocente", uxcmbDocente.SelectedValue)
                ' When the combo's selected value is DBNull, the date is sent as DBNull too, so a
                ' hidden picker's value is never stored. The docente date below follows the same
                ' rule.
                .Add("@FechaAsignacionTutor", IIf(uxcmbTutor.SelectedValue Is DBNull.Value, DBNull.Value, uxpckFechaAsignacionTutor.Value))
                .Add("@FechaAsignacionDocente", IIf(uxcmbDocente.SelectedValue Is DBNull.Value, DBNull.Value, uxpckFechaAsignacionDocente.Value))
                .Add("@IdIdentidad", GLOBAL_IdIdentidad)
                .Add("@IdTipoOrigenUpdate", RecursosCF.ComunCF.Datos.TipoOrigenContrato.ModificarEventos)
            End With

            ' One update call writes both assignments together, tagged with the current identity
            ' and the ModificarEventos origin.
            Comun.Datos.Execute("up_cf_ContratosFormacion_Update_TutorYDocente", myGestor)

            ' Lanzamos el evento de finalizacion de gurdado.
            OnFinGuardado()

            Me.Close()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the docente date controls and the grid's "Docente" row in step with the combo. A
    ''' DBNull selection hides the date and marks the row "Pendiente de asignar" with empty Dato and
    ''' Fecha.
    ''' </summary>
    Private Sub uxcmbDocente_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbDocente.SelectedIndexChanged

        Dim bConDocente As Boolean

        Try

            bConDocente = uxcmbDocente.SelectedValue IsNot DBNull.Value

            uxlblFechaAsignacionDocente.Visible = bConDocente
            uxpckFechaAsignacionDocente.Visible = bConDocente

            For Each dr As DataRow In myDataTableEventos.Rows
                If dr("Alias").ToString() = "Docente" Then
                    dr("Estado") = IIf(bConDocente, "Asignado", "Pendiente de asignar")
                    dr("Dato") = IIf(bConDocente, uxcmbDocente.Text, DBNull.Value)
                    ' Format "d" stores the picker's date as a short date string in the current
                    ' culture, not as a DateTime.
                    dr("Fecha") = IIf(bConDocente, Format(uxpckFechaAsignacionDocente.Value, "d"), DBNull.Value)
                End If
            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Updates only the Fecha of the "Docente" row. It checks for a loaded table because the picker
    ''' can raise ValueChanged before the events exist.
    ''' </summary>
    Private Sub uxpckFechaAsignacionDocente_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxpckFechaAsignacionDocente.ValueChanged

        Dim bConDocente As Boolean

        Try

            bConDocente = uxcmbDocente.SelectedValue IsNot DBNull.Value

            If myDataTableEventos IsNot Nothing Then
                For Each dr As DataRow In myDataTableEventos.Rows
                    If dr("Alias").ToString() = "Docente" Then
                        dr("Fecha") = IIf(bConDocente, Format(uxpckFechaAsignacionDocente.Value, "d"), DBNull.Value)
                    End If
                Next
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub


    ''' <summary>
    ''' Same sync as the docente handler, applied to the "Tutor" row and the tutor date controls.
    ''' </summary>
    Private Sub uxcmbTutor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTutor.SelectedIndexChanged

        Dim bConTutor As Boolean

        Try

            bConTutor = uxcmbTutor.SelectedValue IsNot DBNull.Value

            uxlblFechaAsignacionTutor.Visible = bConTutor
            uxpckFechaAsignacionTutor.Visible = bConTutor

            For Each dr As DataRow In myDataTableEventos.Rows
                If dr("Alias").ToString() = "Tutor" Then
                    dr("Estado") = IIf(bConTutor, "Asignado", "Pendiente de asignar")
                    dr("Dato") = IIf(bConTutor, uxcmbTutor.Text, DBNull.Value)
                    dr("Fecha") = IIf(bConTutor, Format(uxpckFechaAsignacionTutor.Value, "d"), DBNull.Value)
                End If
            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites only the Fecha of the "Tutor" row from the tutor picker. The date is blanked while
    ''' no tutor is selected.
    ''' </summary>
    Private Sub uxpckFechaAsignacionTutor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxpckFechaAsignacionTutor.ValueChanged

        Dim bConDocente As Boolean

        Try

            bConDocente = uxcmbTutor.SelectedValue IsNot DBNull.Value

            If myDataTableEventos IsNot Nothing Then
                For Each dr As DataRow In myDataTableEventos.Rows
                    If dr("Alias").ToString() = "Tutor" Then
                        dr("Fecha") = IIf(bConDocente, Format(uxpckFechaAsignacionTutor.Value, "d"), DBNull.Value)
                    End If
                Next
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Routes a double-click by the row's Alias. Tutor and Docente rows open their tab, and report
    ''' rows open a report when the Dato column is clicked.
    ''' </summary>
    Private Sub uxgrdEventos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdEventos.CellDoubleClick

        Dim dr As DataRow

        Try

            dr = ControlUX.CogeRegistroActual(uxgrdEventos)

            Dim sAlias As String = IsNull(dr("Alias"), String.Empty)

            If sAlias = "Tutor" Then
                uxTabControl.SelectedTab = uxTabPageTutor
                ' The picker gets focus only when the Fecha column was clicked and the picker is
                ' visible, that is, when someone is assigned. Any other cell focuses the combo.
                If uxgrdEventos.CurrentCell.OwningColumn Is uxColumnFecha And uxpckFechaAsignacionTutor.Visible = True Then
                    uxpckFechaAsignacionTutor.Focus()
                Else
                    uxcmbTutor.Focus()
                End If

            ElseIf sAlias = "Docente" Then
                uxTabControl.SelectedTab = uxTabPageDocente
                If uxgrdEventos.CurrentCell.OwningColumn Is uxColumnFecha And uxpckFechaAsignacionDocente.Visible = True Then
                    uxpckFechaAsignacionDocente.Focus()
                Else
                    uxcmbDocente.Focus()
                End If
            ElseIf sAlias = "CertificacionFormacionTeorica" Then
                ' Informe CertificacionFormacionTeorica.
                If uxgrdEventos.CurrentCell.OwningColumn Is uxColumnDato Then

                    Me.Cursor = Cursors.AppStarting
                    myReportExternoPlantillaForm = New ReportExternoPlantillaForm
                    With myReportExternoPlantillaForm
                        ' The report file is resolved under the Listados folder of GLOBAL_Ruta and
                        ' filtered to this contract's IdContratoFormacion.
                        .Ruta = GLOBAL_Ruta & "\Listados\rptCertifImparticionFormacionTeorica.rpt"
                        .Filtro = "{vw_cf_ContratosFormacion.IdContratoFormacion} = " & Id
                        .Show()
                    End With

                    Me.Cursor = Cursors.Default
                End If
            ElseIf sAlias = "InformeCotizacionSS" Then
                ' Informe ContizacionSS.
                If uxgrdEventos.CurrentCell.OwningColumn Is uxColumnDato AndAlso CStr(IsNull(uxgrdEventos.CurrentCell.Value, String.Empty)) <> String.Empty Then

                    Me.Cursor = Cursors.AppStarting
                    myReportExternoPlantillaForm = New ReportExternoPlantillaForm
                    With myReportExternoPlantillaForm
                        .Ruta = GLOBAL_Ruta & "\Listados\rptInformeCotizacionSS.rpt"
                        .Filtro = "{vw_cf_ContratosFormacion.IdContratoFormacion} = " & Id
                        .Show()
                    End With

                    Me.Cursor = Cursors.Default
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Highlights in Lavender exactly the cells that the double-click handler acts on. Tutor and
    ''' Docente rows are coloured whole, since any of their cells responds; report rows colour only
    ''' their Dato cell, the only column that opens a report.
    ''' </summary>
    Private Sub PintarGrid()
        Dim sAlias As String


        Try
            For Each r As DataGridViewRow In uxgrdEventos.Rows

                ' A null Alias becomes an empty string, so such rows match no branch and stay
                ' uncoloured.
                sAlias = IsNull(r.Cells(uxColumnAlias.Name).Value, String.Empty)

                If sAlias = "Tutor" Then

                    For Each c As DataGridViewCell In r.Cells
                        c.Style.BackColor = Color.Lavender
                    Next
                ElseIf sAlias = "Docente" Then
                    For Each c As DataGridViewCell In r.Cells
                        c.Style.BackColor = Color.Lavender
                    Next

                ElseIf sAlias = "CertificacionFormacionTeorica" Then
                    r.Cells(uxColumnDato.Name).Style.BackColor = Color.Lavender
                ElseIf sAlias = "InformeCotizacionSS" Then
                    r.Cells(uxColumnDato.Name).Style.BackColor = Color.Lavender
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' The colour legend and help text appear only while the pointer is over the grid.
    ''' </summary>
    Private Sub uxgrdEventos_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdEventos.MouseEnter

        Try
            uxlblAyudaColor.Visible = True
            uxlblAyuda.Visible = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the legend and help text again when the pointer leaves the grid.
    ''' </summary>
    Private Sub uxgrdEventos_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdEventos.MouseLeave

        Try
            uxlblAyudaColor.Visible = False
            uxlblAyuda.Visible = False
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub
End Class
