Imports System.Drawing
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun

Partial Public Class CurriculumsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Variables"

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Returns True only if every combo on the M tab has a selection. All six checks always run, so
    ''' every missing field gets its own error marker in a single pass.
    ''' </summary>
    Private Function ValidarM() As Boolean
        Dim bValidarM As Boolean
        Try
            ' Starts as valid; any failed check sets it to False, and nothing sets it back to
            ' True.
            bValidarM = True

            '//PESTAÑA MATERIAS
            If uxcmbMateriaM.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbMateriaM, "Por favor, introduzca la materia.")
                bValidarM = False
            Else
                ' An empty message removes a marker left by an earlier failed attempt.
                uxErrorProvider.SetError(uxcmbMateriaM, String.Empty)
            End If
            If uxcmbTipoNivelMateriaM.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbTipoNivelMateriaM, "Por favor, introduzca el nivel de la materia.")
                bValidarM = False
            Else
                uxErrorProvider.SetError(uxcmbTipoNivelMateriaM, String.Empty)
            End If
            If uxcmbTitulacionM.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbTitulacionM, "Por favor, introduzca la titulación.")
                bValidarM = False
            Else
                uxErrorProvider.SetError(uxcmbTitulacionM, String.Empty)
            End If
            If uxcmbExperienciaProfesionalM.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbExperienciaProfesionalM, "Por favor, introduzca la experiencia profesional.")
                bValidarM = False
            Else
                uxErrorProvider.SetError(uxcmbExperienciaProfesionalM, String.Empty)
            End If
            If uxcmbExperienciaDocenteM.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbExperienciaDocenteM, "Por favor, introduzca la experiencia como docente.")
                bValidarM = False
            Else
                uxErrorProvider.SetError(uxcmbExperienciaDocenteM, String.Empty)
            End If
            If uxcmbExperienciaTeleformacionM.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbExperienciaTeleformacionM, "Por favor, introduzca la experiencia en teleformación.")
                bValidarM = False
            Else
                uxErrorProvider.SetError(uxcmbExperienciaTeleformacionM, String.Empty)
            End If
        Catch ex As Exception
            ' An unexpected exception counts as a validation failure, so the caller never proceeds
            ' on a partial check.
            bValidarM = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
        Return bValidarM
    End Function

    ''' <summary>
    ''' Puts the FA entry controls back to a blank state, ready for a new row. Exceptions are
    ''' logged, not rethrown.
    ''' </summary>
    Private Sub ReiniciarDatosFA()
        Try
            uxcmbTipoEstudiosFA.ComboBox.SelectedIndex = -1
            uxcmbTitulacionFA.ComboBox.SelectedIndex = -1
            uxtxtOtraTitulacionFA.Valor = String.Empty
            uxtxtCentroFA.Valor = String.Empty
            ' Date pickers get the current date and time, not an empty value.
            uxpckFechaInicioFA.Valor = DateTime.Now
            uxpckFechaFinFA.Valor = DateTime.Now
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same reset as the FA tab, for the EP entry controls.
    ''' </summary>
    Private Sub ReiniciarDatosEP()
        Try
            uxtxtEmpresaEP.Valor = String.Empty
            uxcmbSectorEmpresaEP.ComboBox.SelectedIndex = -1
            uxpckFechaInicioEP.Valor = DateTime.Now
            uxpckFechaFinEP.Valor = DateTime.Now
            uxtxtPuestoEP.Valor = String.Empty
            uxtxtDescripcionPuestoEP.Valor = String.Empty
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub ReiniciarDatosI()
        Try
            uxcmbIdiomaI.ComboBox.SelectedIndex = -1
            uxcmbTipoNivelIdiomaLecturaI.ComboBox.SelectedIndex = -1
            uxcmbTipoNivelIdiomaEscrituraI.ComboBox.SelectedIndex = -1
            uxcmbTipoNivelIdiomaConversacionI.ComboBox.SelectedIndex = -1
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Clears all six M-tab combos, the same set that ValidarM checks.
    ''' </summary>
    Private Sub ReiniciarDatosM()
        Try
            uxcmbMateriaM.ComboBox.SelectedIndex = -1
            uxcmbTipoNivelMateriaM.ComboBox.SelectedIndex = -1
            uxcmbTitulacionM.ComboBox.SelectedIndex = -1
            uxcmbExperienciaProfesionalM.ComboBox.SelectedIndex = -1
            uxcmbExperienciaDocenteM.ComboBox.SelectedIndex = -1
            uxcmbExperienciaTeleformacionM.ComboBox.SelectedIndex = -1
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Copies the grid's current record into the FA entry controls so it can be viewed or edited.
    ''' </summary>
    Private Sub uxgrdFA_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles uxgrdFA.CellMouseClick
        Try
            ' Ignores clicks until bCargado is True, so the controls are not filled while the form
            ' is still loading.
            If bCargado Then
                ' A Nothing result, such as when the grid has no current row, leaves the controls
                ' unchanged.
                Dim row As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdFA)
                If row IsNot Nothing Then
                    ' Each control's NombreCampo names the DataRow column it shows. A control
                    ' whose name is not a column of the row makes the indexer throw, and that
                    ' exception is logged.
                    Comun.ControlUX.PonerValor(row(uxcmbTipoEstudiosFA.NombreCampo), uxcmbTipoEstudiosFA)
                    Comun.ControlUX.PonerValor(row(uxcmbTitulacionFA.NombreCampo), uxcmbTitulacionFA)
                    Comun.ControlUX.PonerValor(row(uxtxtOtraTitulacionFA.NombreCampo), uxtxtOtraTitulacionFA)
                    Comun.ControlUX.PonerValor(row(uxtxtCentroFA.NombreCampo), uxtxtCentroFA)
                    Comun.ControlUX.PonerValor(row(uxpckFechaInicioFA.NombreCampo), uxpckFechaInicioFA)
                    Comun.ControlUX.PonerValor(row(uxpckFechaFinFA.NombreCampo), uxpckFechaFinFA)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same row-to-controls copy as the FA grid, for the EP grid and its six controls.
    ''' </summary>
    Private Sub uxgrdEP_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles uxgrdEP.CellMouseClick
        Try
            If bCargado Then
                Dim row As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdEP)
                If row IsNot Nothing Then
                    Comun.ControlUX.PonerValor(row(uxtxtEmpresaEP.NombreCampo), uxtxtEmpresaEP)
                    Comun.ControlUX.PonerValor(row(uxcmbSectorEmpresaEP.NombreCampo), uxcmbSectorEmpresaEP)
                    Comun.ControlUX.PonerValor(row(uxpckFechaInicioEP.NombreCampo), uxpckFechaInicioEP)
                    Comun.ControlUX.PonerValor(row(uxpckFechaFinEP.NombreCampo), uxpckFechaFinEP)
                    Comun.ControlUX.PonerValor(row(uxtxtPuestoEP.NombreCampo), uxtxtPuestoEP)
                    Comun.ControlUX.PonerValor(row(uxtxtDescripcionPuestoEP.NombreCampo), uxtxtDescripcionPuestoEP)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same row-to-controls copy, for the language grid's four combos.
    ''' </summary>
    Private Sub uxgrdI_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles uxgrdI.CellMouseClick
        Try
            If bCargado Then
                Dim row As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdI)
                If row IsNot Nothing Then
                    Comun.ControlUX.PonerValor(row(uxcmbIdiomaI.NombreCampo), uxcmbIdiomaI)
                    Comun.ControlUX.PonerValor(row(uxcmbTipoNivelIdiomaLecturaI.NombreCampo), uxcmbTipoNivelIdiomaLecturaI)
                    Comun.ControlUX.PonerValor(row(uxcmbTipoNivelIdiomaEscrituraI.NombreCampo), uxcmbTipoNivelIdiomaEscrituraI)
                    Comun.ControlUX.PonerValor(row(uxcmbTipoNivelIdiomaConversacionI.NombreCampo), uxcmbTipoNivelIdiomaConversacionI)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same row-to-controls copy, for the M grid's six combos.
    ''' </summary>
    Private Sub uxgrdM_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles uxgrdM.CellMouseClick
        Try
            If bCargado Then
                Dim row As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdM)
                If row IsNot Nothing Then
                    Comun.ControlUX.PonerValor(row(uxcmbMateriaM.NombreCampo), uxcmbMateriaM)
                    Comun.ControlUX.PonerValor(row(uxcmbTipoNivelMateriaM.NombreCampo), uxcmbTipoNivelMateriaM)
                    Comun.ControlUX.PonerValor(row(uxcmbTitulacionM.NombreCampo), uxcmbTitulacionM)
                    Comun.ControlUX.PonerValor(row(uxcmbExperienciaProfesionalM.NombreCampo), uxcmbExperienciaProfesionalM)
                    Comun.ControlUX.PonerValor(row(uxcmbExperienciaDocenteM.NombreCampo), uxcmbExperienciaDocenteM)
                    Comun.ControlUX.PonerValor(row(uxcmbExperienciaTeleformacionM.NombreCampo), uxcmbExperienciaTeleformacionM)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The free-text "other titulación" box is enabled only when the selected value is 3. Any other
    ''' value disables it and clears its text.
    ''' </summary>
    Private Sub uxcmbTitulacionFA_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbTitulacionFA.SelectedValueChanged
        Try
            ' With no selection, the text box keeps its current enabled state and content.
            If uxcmbTitulacionFA.ComboBox.SelectedIndex <> -1 Then
                If CInt(uxcmbTitulacionFA.Valor) = 3 Then
                    uxtxtOtraTitulacionFA.Enabled = True
                Else
                    uxtxtOtraTitulacionFA.Enabled = False
                    uxtxtOtraTitulacionFA.Valor = String.Empty
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The companion text box is usable only when the value is 1. Otherwise it is disabled and
    ''' emptied, so stale text does not remain.
    ''' </summary>
    Private Sub uxcmbExperienciaDocente_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbExperienciaDocente.SelectedValueChanged
        If CInt(uxcmbExperienciaDocente.Valor) = 1 Then
            uxtxtExperienciaDocenteTexto.Enabled = True
        Else
            uxtxtExperienciaDocenteTexto.Enabled = False
            uxtxtExperienciaDocenteTexto.Valor = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Same value-1 rule, applied to the occupational-training text box.
    ''' </summary>
    Private Sub uxcmbImparticionCursosFormacionProfesionalOcupacional_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbImparticionCursosFormacionProfesionalOcupacional.SelectedValueChanged
        If CInt(uxcmbImparticionCursosFormacionProfesionalOcupacional.Valor) = 1 Then
            uxtxtImparticionCursosFormacionProfesionalOcupacionalTexto.Enabled = True
        Else
            uxtxtImparticionCursosFormacionProfesionalOcupacionalTexto.Enabled = False
            uxtxtImparticionCursosFormacionProfesionalOcupacionalTexto.Valor = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Same value-1 rule, applied to the continuous-training text box.
    ''' </summary>
    Private Sub uxcmbImparticionCursosFormacionContinua_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbImparticionCursosFormacionContinua.SelectedValueChanged
        If CInt(uxcmbImparticionCursosFormacionContinua.Valor) = 1 Then
            uxtxtImparticionCursosFormacionContinuaTexto.Enabled = True
        Else
            uxtxtImparticionCursosFormacionContinuaTexto.Enabled = False
            uxtxtImparticionCursosFormacionContinuaTexto.Valor = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Same value-1 rule, applied to the area text box.
    ''' </summary>
    Private Sub uxcmbTituladoArea_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbTituladoArea.SelectedValueChanged
        If CInt(uxcmbTituladoArea.Valor) = 1 Then
            uxtxtTituladoAreaTexto.Enabled = True
        Else
            uxtxtTituladoAreaTexto.Enabled = False
            uxtxtTituladoAreaTexto.Valor = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Makes the FA titulación list depend on the chosen study type.
    ''' </summary>
    Private Sub uxcmbTipoEstudiosFA_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbTipoEstudiosFA.SelectedValueChanged
        Try
            ' Clears the old selection first, so a titulación from the previous study type does
            ' not stay selected.
            uxcmbTitulacionFA.ComboBox.SelectedIndex = -1
            ' Reruns the combo's own select procedure with @IdTipoEstudios set to the new study
            ' type, then rebinds the display and value members.
            Comun.ControlUX.CargaCombo(uxcmbTitulacionFA.ComboBox, uxcmbTitulacionFA.ProcSelect, uxcmbTitulacionFA.MiembroMostrar, uxcmbTitulacionFA.MiembroValor, "@IdTipoEstudios", uxcmbTipoEstudiosFA.Valor)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same value-1 rule, applied to the postgraduate text box.
    ''' </summary>
    Private Sub uxcmbImparticionCursosPostGrado_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbImparticionCursosPostGrado.SelectedValueChanged
        If CInt(uxcmbImparticionCursosPostGrado.Valor) = 1 Then
            uxtxtImparticionCursosPostGradoTexto.Enabled = True
        Else
            uxtxtImparticionCursosPostGradoTexto.Enabled = False
            uxtxtImparticionCursosPostGradoTexto.Valor = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Builds a readable list of owner names for the ids in CadenaIdsPropietarios. The owner type's
    ''' lookup row supplies the procedure to run, the id column and the name column.
    ''' </summary>
    Private Function CreaCadenaNombresPropietario() As String
        Dim cResultado As String = String.Empty
        Try
            ' Returns an empty string when there is no positive owner type or no id list. It also
            ' returns empty when the type row is not found, or when an exception is logged.
            If IdTipoPropietarioCurriculum > 0 AndAlso Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then
                Dim rCurriculumsTiposPropietarios As DataRow = Datos.SelectRegistro("up_CurriculumsTiposPropietarios_Select", "@IdTipoPropietario", IdTipoPropietarioCurriculum)
                If rCurriculumsTiposPropietarios IsNot Nothing Then
                    ' The procedure name comes from the type row's ProcedimientoSelect column, so
                    ' the same code serves any owner type.
                    Dim dtDatos As DataTable = Datos.Select(CStr(rCurriculumsTiposPropietarios.Item("ProcedimientoSelect")))
                    ' Filters the view, not the table. With RegistroId "Id" and ids "4,7", the
                    ' filter is "Id IN (4,7)". The id string is inserted verbatim, so it must
                    ' already be a valid comma-separated list.
                    dtDatos.DefaultView.RowFilter = CStr(rCurriculumsTiposPropietarios.Item("RegistroId")) + " IN (" + CadenaIdsPropietarios + ")"
                    ' Each name is taken from its own row and the names are joined with a line break
                    ' plus "- ". For names A and B the result is "- A", newline, "- B".
                    Dim aNombres(dtDatos.DefaultView.Count - 1) As String
                    For i As Integer = 0 To dtDatos.DefaultView.Count - 1
                        ' RegistroMostrar names the column to display. Convert.ToString turns a
                        ' null into an empty name instead of throwing.
                        aNombres(i) = Convert.ToString(dtDatos.DefaultView(i).Item(CStr(rCurriculumsTiposPropietarios.Item("RegistroMostrar"))))
                    Next
                    cResultado = "- " + String.Join(vbNewLine + "- ", aNombres)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
        ' Either the joined list or the empty string set at the start.
        Return cResultado
    End Function

#End Region

End Class
