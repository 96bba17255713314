' These handlers keep four in-memory detail tables of the curriculum form (myDataTableFA,
' myDataTableEP, myDataTableI and myDataTableM) in step with their input controls and grids. Every
' add or modify follows the same path: a Validar function marks bad controls on uxErrorProvider
' and returns False to stop, control values are copied into a DataRow, and a ReiniciarDatos call
' clears the inputs. Add builds a new row and appends it to the table. Modify edits the grid's
' current row in place, and delete hands the grid to ControlUX.EliminarRegistro. All exceptions
' are logged through ControlErrores.Log and are not rethrown.
Imports Recursos.Comun

Partial Public Class CurriculumsModiForm
    Inherits ControlUX.GalvaraFormModi20

    '''<summary>
    '''Procedimiento para ampliar la descripción del puesto
    ''' </summary>
    Private Sub uxbtnDescripcionPuestoEP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnDescripcionPuestoEP.Click
        ' The dialog is created before the Try so that the Finally block can dispose it even when
        ' setting its properties or showing it throws.
        Dim descripcionForm As New Recursos.AmpliarTextoForm()
        Try
            ' The caption takes the text box's displayed text, and Texto carries the stored value
            ' into the dialog for editing.
            descripcionForm.Text = uxtxtDescripcionPuestoEP.TextBox.Text
            descripcionForm.Texto = uxtxtDescripcionPuestoEP.Valor
            descripcionForm.ShowDialog()
            ' The ShowDialog result is not checked, so whatever Texto holds when the dialog closes
            ' is written back to the field.
            uxtxtDescripcionPuestoEP.Valor = descripcionForm.Texto
        Catch ex As Exception
            ' The error is logged with the form as context and swallowed, so the click just ends
            ' and the field keeps its last assigned value.
            ControlErrores.Log(ex, Me)
        Finally
            descripcionForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Procedimiento que añade un registro al datatable de estudios finalizados.
    ''' </summary>
    Private Sub uxbtnAñadirFA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnAñadirFA.Click
        Try
            ' If the table has not been created yet, the click does nothing at all, not even
            ' validation.
            If myDataTableFA IsNot Nothing Then
                ' Returning here leaves both the table and the inputs untouched, so the user can
                ' correct the fields that ValidarFA has flagged.
                If Not ValidarFA() Then Return
                Dim myDataRowFA As DataRow = myDataTableFA.NewRow()
                ' Each combo is stored twice: its selected value goes under the control's
                ' NombreCampo column and its visible text goes under a fixed column name. That
                ' fixed column, here TipoEstudios, must exist in myDataTableFA or the assignment
                ' throws.
                myDataRowFA(uxcmbTipoEstudiosFA.NombreCampo) = uxcmbTipoEstudiosFA.Valor
                myDataRowFA("TipoEstudios") = uxcmbTipoEstudiosFA.ComboBox.Text
                myDataRowFA(uxcmbTitulacionFA.NombreCampo) = uxcmbTitulacionFA.Valor
                myDataRowFA("Titulacion") = uxcmbTitulacionFA.ComboBox.Text
                myDataRowFA(uxtxtOtraTitulacionFA.NombreCampo) = uxtxtOtraTitulacionFA.Valor
                myDataRowFA(uxtxtCentroFA.NombreCampo) = uxtxtCentroFA.Valor
                myDataRowFA(uxpckFechaInicioFA.NombreCampo) = uxpckFechaInicioFA.Valor
                ' The end date is optional. When the picker's checkbox is cleared, DBNull is
                ' stored instead of a date. IIf evaluates both branches, so Valor is read even
                ' when it is not used.
                myDataRowFA(uxpckFechaFinFA.NombreCampo) = IIf(uxpckFechaFinFA.DateTimePicker.Checked, uxpckFechaFinFA.Valor, DBNull.Value)
                ' If Rows.Add throws, for example on a constraint violation, the catch below logs
                ' it and ReiniciarDatosFA is skipped, so the entered data stays on screen.
                myDataTableFA.Rows.Add(myDataRowFA)
                ' The inputs are cleared only after a successful add, which readies the controls
                ' for the next record.
                ReiniciarDatosFA()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para modificar registro
    ''' </summary>
    Private Sub uxbtnModificarFA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnModificarFA.Click
        Try
            ' Validation runs before the current row is fetched, and this handler does not check
            ' myDataTableFA for Nothing the way the add handler does.
            If Not ValidarFA() Then Return
            ' The row is edited in place, so the change shows up in the table without any
            ' Rows.Add. When no grid row is current, the call gives Nothing and nothing is
            ' written.
            Dim myDataRowFA As DataRow = ControlUX.CogeRegistroActual(uxgrdFA)
            If myDataRowFA IsNot Nothing Then
                myDataRowFA(uxcmbTipoEstudiosFA.NombreCampo) = uxcmbTipoEstudiosFA.Valor
                myDataRowFA("TipoEstudios") = uxcmbTipoEstudiosFA.ComboBox.Text
                myDataRowFA(uxcmbTitulacionFA.NombreCampo) = uxcmbTitulacionFA.Valor
                myDataRowFA("Titulacion") = uxcmbTitulacionFA.ComboBox.Text
                myDataRowFA(uxtxtOtraTitulacionFA.NombreCampo) = uxtxtOtraTitulacionFA.Valor
                myDataRowFA(uxtxtCentroFA.NombreCampo) = uxtxtCentroFA.Valor
                myDataRowFA(uxpckFechaInicioFA.NombreCampo) = uxpckFechaInicioFA.Valor
                ' This follows the same optional end-date rule as the add handler, so clearing the
                ' checkbox turns an existing date into DBNull.
                myDataRowFA(uxpckFechaFinFA.NombreCampo) = IIf(uxpckFechaFinFA.DateTimePicker.Checked, uxpckFechaFinFA.Valor, DBNull.Value)
                ' The inputs are reset only when a row was actually updated. With no current row
                ' they keep their values.
                ReiniciarDatosFA()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para eliminar registro
    ''' </summary>
    Private Sub uxbtnEliminarFA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnEliminarFA.Click
        Try
            ' Removal is left entirely to ControlUX.EliminarRegistro, with no validation. The
            ' inputs are reset afterwards either way.
            ControlUX.EliminarRegistro(uxgrdFA)
            ReiniciarDatosFA()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimiento que añade un registro al datatable de experiencia profesional.
    ''' </summary>
    Private Sub uxbtnAñadirEP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnAñadirEP.Click
        Try
            If myDataTableEP IsNot Nothing Then
                ' This checks company, sector, the date order and the job position, and stops the
                ' add when any of them fails.
                If Not ValidarEP() Then Return
                Dim myDataRowEP As DataRow = myDataTableEP.NewRow()
                myDataRowEP(uxtxtEmpresaEP.NombreCampo) = uxtxtEmpresaEP.Valor
                myDataRowEP(uxcmbSectorEmpresaEP.NombreCampo) = uxcmbSectorEmpresaEP.Valor
                ' The sector's visible text is kept beside its value under the fixed SectorEmpresa
                ' column.
                myDataRowEP("SectorEmpresa") = uxcmbSectorEmpresaEP.ComboBox.Text
                myDataRowEP(uxpckFechaInicioEP.NombreCampo) = uxpckFechaInicioEP.Valor
                ' The end date of the experience is optional, and an unchecked picker stores
                ' DBNull.
                myDataRowEP(uxpckFechaFinEP.NombreCampo) = IIf(uxpckFechaFinEP.DateTimePicker.Checked, uxpckFechaFinEP.Valor, DBNull.Value)
                myDataRowEP(uxtxtPuestoEP.NombreCampo) = uxtxtPuestoEP.Valor
                ' This value may have been edited through the expand dialog in
                ' uxbtnDescripcionPuestoEP_Click.
                myDataRowEP(uxtxtDescripcionPuestoEP.NombreCampo) = uxtxtDescripcionPuestoEP.Valor
                myDataTableEP.Rows.Add(myDataRowEP)
                ReiniciarDatosEP()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para modificar registro
    ''' </summary>
    Private Sub uxbtnModificarEP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnModificarEP.Click
        Try
            ' This handler does not check myDataTableEP for Nothing. A missing current row is
            ' caught below instead.
            If Not ValidarEP() Then Return
            Dim myDataRowEP As DataRow = ControlUX.CogeRegistroActual(uxgrdEP)
            If myDataRowEP IsNot Nothing Then
                myDataRowEP(uxtxtEmpresaEP.NombreCampo) = uxtxtEmpresaEP.Valor
                myDataRowEP(uxcmbSectorEmpresaEP.NombreCampo) = uxcmbSectorEmpresaEP.Valor
                myDataRowEP("SectorEmpresa") = uxcmbSectorEmpresaEP.ComboBox.Text
                myDataRowEP(uxpckFechaInicioEP.NombreCampo) = uxpckFechaInicioEP.Valor
                ' Clearing the end-date checkbox while editing turns an existing end date into
                ' DBNull.
                myDataRowEP(uxpckFechaFinEP.NombreCampo) = IIf(uxpckFechaFinEP.DateTimePicker.Checked, uxpckFechaFinEP.Valor, DBNull.Value)
                myDataRowEP(uxtxtPuestoEP.NombreCampo) = uxtxtPuestoEP.Valor
                myDataRowEP(uxtxtDescripcionPuestoEP.NombreCampo) = uxtxtDescripcionPuestoEP.Valor
                ReiniciarDatosEP()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para eliminar registro
    ''' </summary>
    Private Sub uxbtnEliminarEP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnEliminarEP.Click
        Try
            ' The selected EP row is deleted and the input controls are then cleared.
            ControlUX.EliminarRegistro(uxgrdEP)
            ReiniciarDatosEP()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimiento que añade un registro al datatable de Idiomas
    ''' </summary>
    Private Sub uxbtnAñadirI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnAñadirI.Click
        Try
            If myDataTableI IsNot Nothing Then
                ' Passing True tells ValidarI to reject any language already present in the table.
                ' Without that flag, duplicate language rows could be added.
                If Not ValidarI(True) Then Return
                Dim myDataRowI As DataRow = myDataTableI.NewRow()
                myDataRowI(uxcmbIdiomaI.NombreCampo) = uxcmbIdiomaI.Valor
                ' The language name and each of the three level texts are copied next to their
                ' ids, in the fixed columns Idioma and TipoNivelIdioma*.
                myDataRowI("Idioma") = uxcmbIdiomaI.ComboBox.Text
                myDataRowI(uxcmbTipoNivelIdiomaLecturaI.NombreCampo) = uxcmbTipoNivelIdiomaLecturaI.Valor
                myDataRowI("TipoNivelIdiomaLectura") = uxcmbTipoNivelIdiomaLecturaI.ComboBox.Text
                myDataRowI(uxcmbTipoNivelIdiomaEscrituraI.NombreCampo) = uxcmbTipoNivelIdiomaEscrituraI.Valor
                myDataRowI("TipoNivelIdiomaEscritura") = uxcmbTipoNivelIdiomaEscrituraI.ComboBox.Text
                myDataRowI(uxcmbTipoNivelIdiomaConversacionI.NombreCampo) = uxcmbTipoNivelIdiomaConversacionI.Valor
                myDataRowI("TipoNivelIdiomaConversacion") = uxcmbTipoNivelIdiomaConversacionI.ComboBox.Text
                myDataTableI.Rows.Add(myDataRowI)
                ReiniciarDatosI()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para modificar registro
    ''' </summary>
    Private Sub uxbtnModificarI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnModificarI.Click
        Try
            ' Passing False lets the current row keep its own language while still blocking a
            ' switch to a language held by another row.
            If Not ValidarI(False) Then Return
            Dim myDataRowI As DataRow = ControlUX.CogeRegistroActual(uxgrdI)
            If myDataRowI IsNot Nothing Then
                myDataRowI(uxcmbIdiomaI.NombreCampo) = uxcmbIdiomaI.Valor
                myDataRowI("Idioma") = uxcmbIdiomaI.ComboBox.Text
                myDataRowI(uxcmbTipoNivelIdiomaLecturaI.NombreCampo) = uxcmbTipoNivelIdiomaLecturaI.Valor
                myDataRowI("TipoNivelIdiomaLectura") = uxcmbTipoNivelIdiomaLecturaI.ComboBox.Text
                myDataRowI(uxcmbTipoNivelIdiomaEscrituraI.NombreCampo) = uxcmbTipoNivelIdiomaEscrituraI.Valor
                myDataRowI("TipoNivelIdiomaEscritura") = uxcmbTipoNivelIdiomaEscrituraI.ComboBox.Text
                myDataRowI(uxcmbTipoNivelIdiomaConversacionI.NombreCampo) = uxcmbTipoNivelIdiomaConversacionI.Valor
                myDataRowI("TipoNivelIdiomaConversacion") = uxcmbTipoNivelIdiomaConversacionI.ComboBox.Text
                ' This only runs when a current row exists, so the inputs stay filled if nothing
                ' was selected.
                ReiniciarDatosI()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para eliminar registro
    ''' </summary>
    Private Sub uxbtnEliminarI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnEliminarI.Click
        Try
            ' The selected language row is deleted and the inputs are cleared.
            ControlUX.EliminarRegistro(uxgrdI)
            ReiniciarDatosI()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimiento que añade un registro al datatable de Materias.
    ''' </summary>
    Private Sub uxbtnAñadirM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnAñadirM.Click
        Try
            If myDataTableM IsNot Nothing Then
                ' All checks in ValidarM must pass before a new subject row is built.
                If Not ValidarM() Then Return
                Dim myDataRowM As DataRow = myDataTableM.NewRow()
                myDataRowM(uxcmbMateriaM.NombreCampo) = uxcmbMateriaM.Valor
                myDataRowM("Materia") = uxcmbMateriaM.ComboBox.Text
                myDataRowM(uxcmbTipoNivelMateriaM.NombreCampo) = uxcmbTipoNivelMateriaM.Valor
                myDataRowM("TipoNivelMateria") = uxcmbTipoNivelMateriaM.ComboBox.Text
                myDataRowM(uxcmbTitulacionM.NombreCampo) = uxcmbTitulacionM.Valor
                ' For the title and the three experience combos, the text columns end in Texto,
                ' unlike the Titulacion column in the FA table.
                myDataRowM("TitulacionTexto") = uxcmbTitulacionM.ComboBox.Text
                myDataRowM(uxcmbExperienciaProfesionalM.NombreCampo) = uxcmbExperienciaProfesionalM.Valor
                myDataRowM("ExperienciaProfesionalTexto") = uxcmbExperienciaProfesionalM.ComboBox.Text
                myDataRowM(uxcmbExperienciaDocenteM.NombreCampo) = uxcmbExperienciaDocenteM.Valor
                myDataRowM("ExperienciaDocenteTexto") = uxcmbExperienciaDocenteM.ComboBox.Text
                myDataRowM(uxcmbExperienciaTeleformacionM.NombreCampo) = uxcmbExperienciaTeleformacionM.Valor
                myDataRowM("ExperienciaTeleformacionTexto") = uxcmbExperienciaTeleformacionM.ComboBox.Text
                myDataTableM.Rows.Add(myDataRowM)
                ' Clearing the inputs after the add keeps the same values from being added twice
                ' by a second click.
                ReiniciarDatosM()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para modificar registro
    ''' </summary>
    Private Sub uxbtnModificarM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnModificarM.Click
        Try
            ' The checks are the same as for an add, and this handler does not check myDataTableM
            ' for Nothing.
            If Not ValidarM() Then Return
            Dim myDataRowM As DataRow = ControlUX.CogeRegistroActual(uxgrdM)
            If myDataRowM IsNot Nothing Then
                myDataRowM(uxcmbMateriaM.NombreCampo) = uxcmbMateriaM.Valor
                myDataRowM("Materia") = uxcmbMateriaM.ComboBox.Text
                myDataRowM(uxcmbTipoNivelMateriaM.NombreCampo) = uxcmbTipoNivelMateriaM.Valor
                myDataRowM("TipoNivelMateria") = uxcmbTipoNivelMateriaM.ComboBox.Text
                myDataRowM(uxcmbTitulacionM.NombreCampo) = uxcmbTitulacionM.Valor
                myDataRowM("TitulacionTexto") = uxcmbTitulacionM.ComboBox.Text
                myDataRowM(uxcmbExperienciaProfesionalM.NombreCampo) = uxcmbExperienciaProfesionalM.Valor
                myDataRowM("ExperienciaProfesionalTexto") = uxcmbExperienciaProfesionalM.ComboBox.Text
                myDataRowM(uxcmbExperienciaDocenteM.NombreCampo) = uxcmbExperienciaDocenteM.Valor
                myDataRowM("ExperienciaDocenteTexto") = uxcmbExperienciaDocenteM.ComboBox.Text
                myDataRowM(uxcmbExperienciaTeleformacionM.NombreCampo) = uxcmbExperienciaTeleformacionM.Valor
                myDataRowM("ExperienciaTeleformacionTexto") = uxcmbExperienciaTeleformacionM.ComboBox.Text
                ' The inputs are reset only after the current row has been overwritten.
                ReiniciarDatosM()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '''<summary>
    '''Procedimiento para eliminar registro
    ''' </summary>
    Private Sub uxbtnEliminarM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnEliminarM.Click
        Try
            ' The selected subject row is deleted and the inputs are cleared.
            ControlUX.EliminarRegistro(uxgrdM)
            ReiniciarDatosM()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Valida los datos introducidos para la tabla Formacion académica
    ''' </summary>
    Private Function ValidarFA() As Boolean
        Try
            ' The result starts as True and each failed check sets it to False. Checking continues
            ' after a failure, so every invalid control is flagged in one pass, and each passing
            ' check clears its control's earlier error with String.Empty.
            ValidarFA = True

            ' SelectedIndex -1 means nothing is chosen in the combo.
            If (uxcmbTipoEstudiosFA.ComboBox.SelectedIndex = -1) Then
                uxErrorProvider.SetError(uxcmbTipoEstudiosFA, "Por favor, introduzca el estudio.")
                ValidarFA = False
            Else
                uxErrorProvider.SetError(uxcmbTipoEstudiosFA, String.Empty)
            End If

            If (uxcmbTitulacionFA.ComboBox.SelectedIndex = -1) Then
                uxErrorProvider.SetError(uxcmbTitulacionFA, "Por favor, introduzca una titulación.")
                ValidarFA = False
            Else
                uxErrorProvider.SetError(uxcmbTitulacionFA, String.Empty)
            End If

            ' Only a null or empty value is rejected, so text made only of spaces passes.
            If String.IsNullOrEmpty(uxtxtCentroFA.Valor) Then
                uxErrorProvider.SetError(uxtxtCentroFA, "Por favor, introduzca el centro de estudios.")
                ValidarFA = False
            Else
                uxErrorProvider.SetError(uxtxtCentroFA, String.Empty)
            End If

            'Control de fechas
            If (uxpckFechaFinFA.DateTimePicker.Checked AndAlso uxpckFechaFinFA.Valor < uxpckFechaInicioFA.Valor) Then
                ' This is reached only when the end-date checkbox is checked and the end is before
                ' the start. For example, a start of day 10 and an end of day 9 fail, while an end
                ' equal to the start passes.
                uxErrorProvider.SetError(uxpckFechaFinFA, "La fecha de fin no puede ser inferior a la de inicio.")
                ValidarFA = False
                ' This is the last check, so leaving early here skips nothing else.
                Exit Function
            Else
                uxErrorProvider.SetError(uxpckFechaFinFA, String.Empty)
            End If
        Catch ex As Exception
            ' Any exception during validation counts as a failure, so the calling handler writes
            ' nothing.
            ValidarFA = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Valida los datos introducidos para la tabla de Experiencia Profesional
    ''' </summary>
    Private Function ValidarEP() As Boolean
        Try
            ' This uses the same accumulate-then-return pattern as ValidarFA, so every failing EP
            ' control is flagged together.
            ValidarEP = True

            If String.IsNullOrEmpty(uxtxtEmpresaEP.Valor) Then
                uxErrorProvider.SetError(uxtxtEmpresaEP, "Por favor, introduzca el nombre de la empresa.")
                ValidarEP = False
            Else
                uxErrorProvider.SetError(uxtxtEmpresaEP, String.Empty)
            End If

            ' The sector is required, and an empty selection is marked on its combo.
            If (uxcmbSectorEmpresaEP.ComboBox.SelectedIndex = -1) Then
                uxErrorProvider.SetError(uxcmbSectorEmpresaEP, "Por favor, introduzca el sector de la empresa.")
                ValidarEP = False
            Else
                uxErrorProvider.SetError(uxcmbSectorEmpresaEP, String.Empty)
            End If

            'Control de fechas
            If (uxpckFechaFinEP.DateTimePicker.Checked AndAlso uxpckFechaFinEP.Valor < uxpckFechaInicioEP.Valor) Then
                ' The EP end date is compared only when its checkbox is checked, and equal dates
                ' are allowed.
                uxErrorProvider.SetError(uxpckFechaFinEP, "La fecha de fin no puede ser inferior a la de inicio.")
                ValidarEP = False
            Else
                uxErrorProvider.SetError(uxpckFechaFinEP, String.Empty)
            End If

            ' The job position is required. As with the company name, only null or empty values
            ' are rejected.
            If String.IsNullOrEmpty(uxtxtPuestoEP.Valor) Then
                uxErrorProvider.SetError(uxtxtPuestoEP, "Por favor, introduzca el puesto de trabajo.")
                ValidarEP = False
                ' This is the final check, so the early exit does not skip any validation.
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtPuestoEP, String.Empty)
            End If
        Catch ex As Exception
            ValidarEP = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Valida los datos introducidos para la tabla de Idiomas
    ''' </summary>
    Private Function ValidarI(ByVal idiomaNuevo As Boolean) As Boolean
        Try
            ' All four combos are checked and flagged independently, and the result is False if
            ' any of them fails.
            ValidarI = True

            If (uxcmbIdiomaI.ComboBox.SelectedIndex = -1) Then
                uxErrorProvider.SetError(uxcmbIdiomaI, "Por favor, introduzca el idioma.")
                ValidarI = False
            Else
                uxErrorProvider.SetError(uxcmbIdiomaI, String.Empty)
                ' CompruebaValorRegistro looks up myDataTableI for a row whose id column, named by
                ' uxColumnIdIdiomaI.DataPropertyName, matches the selected id. For a new language,
                ' any match means the language is already listed.
                If (idiomaNuevo AndAlso Datos.CompruebaValorRegistro(myDataTableI, uxColumnIdIdiomaI.DataPropertyName, CStr(uxcmbIdiomaI.Valor)) IsNot Nothing) Then
                    uxErrorProvider.SetError(uxcmbIdiomaI, "El idioma seleccionado ya está añadido.")
                    ValidarI = False
                ElseIf (Not idiomaNuevo AndAlso Datos.CompruebaValorRegistro(myDataTableI, uxColumnIdIdiomaI.DataPropertyName, CStr(uxcmbIdiomaI.Valor)) IsNot Nothing AndAlso CStr(Datos.CompruebaValorRegistro(myDataTableI, uxColumnIdIdiomaI.DataPropertyName, CStr(uxcmbIdiomaI.Valor)).Item(uxColumnIdIdiomaI.DataPropertyName)) <> CStr(ControlUX.CogeRegistroActual(uxgrdI).Item(uxColumnIdIdiomaI.DataPropertyName))) Then
                    ' When modifying, a match is a duplicate only if the matching row's id differs
                    ' from the current grid row's id. With rows of ids 1 and 2 and row 1 current,
                    ' selecting 2 fails, while selecting 1 again passes.
                    uxErrorProvider.SetError(uxcmbIdiomaI, "El idioma seleccionado ya está añadido.")
                    ValidarI = False
                Else
                    ' Passing the duplicate test clears any earlier duplicate message on the
                    ' language combo.
                    uxErrorProvider.SetError(uxcmbIdiomaI, String.Empty)
                End If
            End If

            ' The reading, writing and conversation levels are each required on their own, and
            ' each one flags only its own combo.
            If (uxcmbTipoNivelIdiomaLecturaI.ComboBox.SelectedIndex = -1) Then
                uxErrorProvider.SetError(uxcmbTipoNivelIdiomaLecturaI, "Por favor, introduzca el nivel de lectura.")
                ValidarI = False
            Else
                uxErrorProvider.SetError(uxcmbTipoNivelIdiomaLecturaI, String.Empty)
            End If

            If (uxcmbTipoNivelIdiomaEscrituraI.ComboBox.SelectedIndex = -1) Then
                uxErrorProvider.SetError(uxcmbTipoNivelIdiomaEscrituraI, "Por favor, introduzca el nivel de escritura.")
                ValidarI = False
            Else
                uxErrorProvider.SetError(uxcmbTipoNivelIdiomaEscrituraI, String.Empty)
            End If

            If (uxcmbTipoNivelIdiomaConversacionI.ComboBox.SelectedIndex = -1) Then
                uxErrorProvider.SetError(uxcmbTipoNivelIdiomaConversacionI, "Por favor, introduzca el nivel de conversación.")
                ValidarI = False
                ' The conversation level is the last check, so this early exit skips nothing.
                Exit Function
            Else
                uxErrorProvider.SetError(uxcmbTipoNivelIdiomaConversacionI, String.Empty)
            End If
        Catch ex As Exception
            ' Any exception, including one from the lookups above, makes the validation fail.
            ValidarI = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function


End Class
