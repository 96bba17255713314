''' <summary>
''' Loads one pupil record into an edit form, checks the entries and saves them back through a link
''' manager. On load the two combos are filled and wired to shared handlers, then the row matching
''' Id is fetched into myDataTable and copied into the controls. Saving asks for confirmation and
''' runs Validacion. If only doubtful data was found, it asks again before mapping each control to a
''' column and parameter and calling Actualiza. Validacion uses two providers: uxErrorProvider marks
''' blocking errors, while uxErrorProviderSugerencias marks doubtful data and flags it by setting
''' its Tag to 1.
''' </summary>
Public Class AlumnosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region " Init "

''' <summary>
''' Filled on load and reused by the save handler, which binds the link manager to it and then reads
''' the stored key from its first row, so the load must have run before any save.
''' </summary>
Private myDataTable As DataTable

#End Region

#Region " Formulario "

Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
        Recursos.Comun.ControlUX.CargaIconos(Me)

        ' The suggestion provider gets a bulb icon so that non-blocking hints look different from
        ' the blocking errors of uxErrorProvider.
        uxErrorProviderSugerencias.Icon = Recursos.Comun.ControlUX.ConvierteBitmapAIcono(CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Bombilla16"), Bitmap))

        ' Rellenamos los combos
        RecursosCF.ComunCF.Datos.CargaTipos(uxcmbTipoDocumentoIdentificacion, RecursosCF.ComunCF.Datos.TipoDefinicion.TiposDocumentoIdentificacionPersonas)
        RecursosCF.ComunCF.Datos.CargaTipos(uxcmbSexo, RecursosCF.ComunCF.Datos.TipoDefinicion.Sexos)

        ' Both combos get the same pair of shared handlers, attached only after their lists have
        ' been filled.
        AddHandler uxcmbTipoDocumentoIdentificacion.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe
        AddHandler uxcmbTipoDocumentoIdentificacion.LostFocus, AddressOf Recursos.Comun.Eventos.ComboSeleccionaSiempre
        AddHandler uxcmbSexo.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe
        AddHandler uxcmbSexo.LostFocus, AddressOf Recursos.Comun.Eventos.ComboSeleccionaSiempre

        ' Obtenemos los datos
        myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreId, CStr(Id))

        ' When no row matches Id the controls keep their defaults, and the save later binds to
        ' this empty table.
        If myDataTable.Rows.Count > 0 Then
            Dim myRowAlumnos As DataRow = myDataTable.Rows(0)

            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("IdTipoDocumentoIdentificacion"), uxcmbTipoDocumentoIdentificacion)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("IdTipoSexo"), uxcmbSexo)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("Nombre"), uxtxtNombre)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("PrimerApellido"), uxtxtPrimerApellido)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("SegundoApellido"), uxtxtSegundoApellido)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("DocumentoIdentificacion"), uxtxtDocumentoIdentificacion)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("Nuss"), uxtxtNuss)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("FechaNacimiento"), uxpckFechaNacimiento)
            Recursos.Comun.ControlUX.PonerValor(myRowAlumnos("Observaciones"), uxtxtObservaciones)
            myRowAlumnos = Nothing
        End If

    Catch ex As Exception
        ' A failure here is only logged, so the form stays open with whatever had been loaded
        ' before the error.
        Recursos.Comun.ControlErrores.Log(ex, Me)
    End Try
End Sub

Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
    ' Created outside the Try, so an exception from this constructor is not caught by the handler
    ' below.
    Dim myGestorEnlaces As New Recursos.Comun.Datos.GestorEnlaces(myDataTable)
    Try
        ' Every exit path below, including the catch, sets the cursor back to the default.
        Cursor = Cursors.WaitCursor

        If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        If Not Validacion() Then
            Cursor = Cursors.Default
            Exit Sub
        Else
            ' Validacion sets Tag to 1 only when the social security check digit fails. That is a
            ' hint, so the user may still choose to save.
            If uxErrorProviderSugerencias.Tag IsNot Nothing AndAlso CInt(uxErrorProviderSugerencias.Tag) = 1 Then
                If MsgBox("Hay datos que podrían no ser correctos. ¿Desea guardar de todas formas?", MsgBoxStyle.YesNo, "Sugerencia") = MsgBoxResult.No Then
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        End If

        With myGestorEnlaces
            .RellenarPrimerRegistro = True
            .ProcedimientoInsert = ProcInsert
            .ProcedimientoUpdate = ProcUpdate
            ' The key column is mapped first, from NombreIdRegistro to the NombreId parameter.
            .Add(NombreIdRegistro, NombreId, True)
            .Add("IdTipoDocumentoIdentificacion", "@IdTipoDocumentoIdentificacion").Valor = uxcmbTipoDocumentoIdentificacion.SelectedValue
            .Add("IdTipoSexo", "@IdTipoSexo").Valor = uxcmbSexo.SelectedValue
            ' Text fields are trimmed before saving, except Observaciones, which is stored exactly
            ' as typed.
            .Add("Nombre", "@Nombre").Valor = uxtxtNombre.Text.Trim
            .Add("PrimerApellido", "@PrimerApellido").Valor = uxtxtPrimerApellido.Text.Trim
            .Add("SegundoApellido", "@SegundoApellido").Valor = uxtxtSegundoApellido.Text.Trim
            .Add("DocumentoIdentificacion", "@DocumentoIdentificacion").Valor = uxtxtDocumentoIdentificacion.Text.Trim
            .Add("Nuss", "@Nuss").Valor = uxtxtNuss.Text.Trim
            .Add("FechaNacimiento", "@FechaNacimiento").Valor = uxpckFechaNacimiento.Value
            ' The identity comes from the global declarations, not from any control on this form.
            .Add("IdIdentidad", "@IdIdentidad").Valor = Recursos.Declaraciones.GLOBAL_IdIdentidad
            .Add("Observaciones", "@Observaciones").Valor = uxtxtObservaciones.Text

            .DataSource = myDataTable
            .Actualiza()
        End With

        ' Actualizamos la clave del registro insertado
        Id = CInt(myDataTable.Rows(0).Item(NombreIdRegistro))

        OnFinGuardado()

        ' The form closes only after a successful save; any exception leaves it open.
        Me.Close()

        Cursor = Cursors.Default
    Catch ex As Exception
        Cursor = Cursors.Default
        Recursos.Comun.ControlErrores.Log(ex, Me)
    End Try
End Sub

''' <summary>
''' Runs every check instead of stopping at the first failure, so all messages show at once. Returns
''' False if any blocking error is set or an exception occurs.
''' </summary>
Private Function Validacion() As Boolean
    Dim myGestorParametros As New Recursos.Comun.Datos.GestorParametros()
    Dim myTipoDocumentoIdentificacion As Recursos.Comun.Datos.RegExp.TipoDocumentoIdentificacion = Recursos.Comun.Datos.RegExp.TipoDocumentoIdentificacion.DNI
    Try
        Validacion = True
        ' Resets the suggestion flag on each call so a warning from an earlier attempt does not
        ' carry over.
        uxErrorProviderSugerencias.Tag = 0

        With uxErrorProvider

            If uxtxtNombre.Text.Trim = String.Empty Then
                .SetError(uxtxtNombre, "Por favor, introduzca el nombre")
                Validacion = False
            Else
                .SetError(uxtxtNombre, "")
            End If

            If uxtxtPrimerApellido.Text.Trim = String.Empty Then
                .SetError(uxtxtPrimerApellido, "Por favor, introduzca el primer apellido")
                Validacion = False
            Else
                .SetError(uxtxtPrimerApellido, String.Empty)
            End If

            If uxcmbTipoDocumentoIdentificacion.SelectedValue Is Nothing Then
                .SetError(uxcmbTipoDocumentoIdentificacion, "Debe indicar el tipo de documento")
                Validacion = False
            Else
                .SetError(uxcmbTipoDocumentoIdentificacion, String.Empty)

                myGestorParametros.Add("@IdTipoDocumentoIdentificacion", CInt(uxcmbTipoDocumentoIdentificacion.SelectedValue))
                myGestorParametros.Add("@DocumentoIdentificacion", uxtxtDocumentoIdentificacion.Text.Trim)
                ' The current Id is sent along with the document type and trimmed number. Any row
                ' the procedure returns counts as a duplicate and blocks saving.
                myGestorParametros.Add("@IdsAlumnosNotIn", CStr(Id))

                ' Comprobar si ya existe el alumno
                If Recursos.Comun.Datos.Select("up_cf_Alumnos_Select", myGestorParametros).Rows.Count > 0 Then
                    .SetError(uxtxtDocumentoIdentificacion, "Ya existe un registro con este mismo " & uxcmbTipoDocumentoIdentificacion.Text.Trim)
                    Validacion = False
                Else
                    .SetError(uxtxtDocumentoIdentificacion, String.Empty)
                    ' Validar documento de identidad
                    If CInt(uxcmbTipoDocumentoIdentificacion.SelectedValue) <> 13 Then
                        Select Case CInt(uxcmbTipoDocumentoIdentificacion.SelectedValue)
                            Case 12
                                myTipoDocumentoIdentificacion = Recursos.Comun.Datos.RegExp.TipoDocumentoIdentificacion.NIE
                            Case 11
                                myTipoDocumentoIdentificacion = Recursos.Comun.Datos.RegExp.TipoDocumentoIdentificacion.DNI
                            Case 17
                                myTipoDocumentoIdentificacion = Recursos.Comun.Datos.RegExp.TipoDocumentoIdentificacion.NIF
                        End Select
                        ' The format check gets the untrimmed text, while the duplicate query and
                        ' the save use trimmed text.
                        If Not Recursos.Comun.Datos.RegExp.ValidarDocumentoIdentificacion(uxtxtDocumentoIdentificacion.Text, myTipoDocumentoIdentificacion) Then
                            .SetError(uxtxtDocumentoIdentificacion, "El " & uxcmbTipoDocumentoIdentificacion.Text & " no es válido.")
                            Validacion = False
                        Else
                            .SetError(uxtxtDocumentoIdentificacion, String.Empty)
                        End If
                    Else
                        ' En caso de que sea pasaporte que esté informado no más
                        If uxtxtDocumentoIdentificacion.Text.Trim = String.Empty Then
                            .SetError(uxtxtDocumentoIdentificacion, "Debe introducir el pasaporte.")
                            Validacion = False
                        Else
                            .SetError(uxtxtDocumentoIdentificacion, String.Empty)
                        End If
                    End If
                End If
            End If

            ' An empty number is a blocking error, but a wrong check digit is only a suggestion,
            ' checked with the worker owner type.
            If uxtxtNuss.Text.Trim = String.Empty Then
                .SetError(uxtxtNuss, "Debe introducir el número de la seguridad social")
                Validacion = False
            Else
                .SetError(uxtxtNuss, String.Empty)
                If Not Recursos.Comun.Datos.RegExp.ValidarNUSSConDC(uxtxtNuss.Text, Recursos.Comun.Datos.RegExp.PropietarioNUSS.Trabajador) Then
                    uxErrorProviderSugerencias.SetError(uxtxtNuss, "El dígito de control del número de la seguridad social no es correcto")
                    uxErrorProviderSugerencias.Tag = 1
                Else
                    uxErrorProviderSugerencias.SetError(uxtxtNuss, String.Empty)
                End If

            End If
        End With
    Catch ex As Exception
        ' An exception counts as a failed validation, so the save handler stops without saving.
        Validacion = False
        Recursos.Comun.ControlErrores.Log(ex, Me)
    End Try

End Function

#End Region

End Class
