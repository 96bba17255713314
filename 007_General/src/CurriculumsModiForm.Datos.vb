' Edits one curriculum record: it fills the personal, document and address panels from the first
' row of myDataTable, then loads driving licences, four child grids and two assignment panels
' keyed by Id. ValidarDatos checks the required and optional contact fields. GuardarDatos hands
' the main columns to the caller's GestorEnlaces, and GuardarOtrosDatos then saves the
' assignments, the child tables, the licences and, when opened from the main listing, the owner
' links. The four child tables are fields: the instances loaded in CargarControles are the same
' ones saved later. Each method catches and logs its own exceptions instead of passing them up.
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun

Partial Class CurriculumsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Owner type sent with every owner link in GuardarOtrosDatos. Owner links are written only
    ''' when this is above zero and the form was opened from the main listing.
    ''' </summary>
    Public Property IdTipoPropietarioCurriculum As Integer

    ''' <summary>
    ''' Comma-separated owner ids. Each id becomes one insert call, so "3,7" produces two calls to
    ''' up_Curriculums_Propietarios_Insert.
    ''' </summary>
    Public Property CadenaIdsPropietarios As String

#Region " Control del Formulario "

    ''' <summary>
    ''' Returns a new table with no columns and no rows.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()
        Try
            ' Only the first row is read. If myDataTable is empty, the panel controls keep their
            ' current values, and the licences and child grids below are still loaded for Id.
            If myDataTable.Rows.Count > 0 Then
                Dim dr As DataRow
                dr = myDataTable.Rows(0)
                PonerValor(dr.Item("Nombre"), uxPanelDatosPersonales.TextBoxNombre)
                PonerValor(dr.Item("PrimerApellido"), uxPanelDatosPersonales.TextBoxPrimerApellido)
                PonerValor(dr.Item("SegundoApellido"), uxPanelDatosPersonales.TextBoxSegundoApellido)
                PonerValor(dr.Item("FechaNacimiento"), uxPanelDatosPersonales.DateTimePickerFechaNacimiento)
                PonerValor(dr.Item("IdTipoSexo"), uxPanelDatosPersonales.ComboBoxSexo)
                PonerValor(dr.Item("Nuss"), uxPanelDatosPersonales.TextBoxNuss)
                PonerValor(dr.Item("IdTipoDocumento"), uxPanelDocumento.ComboBoxTipoDocumento)
                PonerValor(dr.Item("Documento"), uxPanelDocumento.TextBoxDocumento)
                PonerValor(dr.Item("Direccion"), uxPanelDireccion.TextBoxDireccion)
                PonerValor(dr.Item("Poblacion"), uxPanelDireccion.TextBoxPoblacion)
                PonerValor(dr.Item("CodigoPostal"), uxPanelDireccion.TextBoxCodigoPostal)
                PonerValor(dr.Item("IdPais"), uxPanelDireccion.ComboBoxPais)
                PonerValor(dr.Item("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                dr = Nothing
            End If

            Dim dtPermisosConduccion As DataTable
            ' Licences are fetched by Id on their own, not taken from myDataTable.
            dtPermisosConduccion = Datos.Select("up_Curriculums_TiposPermisosConduccion_Select", "@IdCurriculum", Id)
            If dtPermisosConduccion.Rows.Count > 0 Then
                Dim strPermisosConduccion As String
                ' Collapses the IdTipoPermisoConduccion column into one comma-separated string for
                ' the list control. GuardarOtrosDatos sends the list's value back in the same
                ' comma form.
                strPermisosConduccion = Datos.CogeCadenaValores(dtPermisosConduccion, "IdTipoPermisoConduccion", ","c)
                PonerValor(strPermisosConduccion, uxlstPermisosConduccion)
            Else
                ' With no licences, any selection left in the list is cleared so that nothing gets
                ' saved by mistake.
                uxlstPermisosConduccion.ListBox.SelectedIndex = -1
            End If

            ' These four tables stay in fields because GuardarOtrosDatos passes these same
            ' instances as DataSource. The rows saved are whatever the tables hold at save time.
            myDataTableEP = Datos.Select("up_CurriculumsExperienciasProfesionales_Select", "@IdCurriculum", Id)
            myDataTableFA = Datos.Select("up_Curriculums_TiposEstudios_Select", "@IdCurriculum", Id)
            myDataTableI = Datos.Select("up_Curriculums_Idiomas_Select", "@IdCurriculum", Id)
            myDataTableM = Datos.Select("up_Curriculums_Materias_Select", "@IdCurriculum", Id)

            ControlUX.CargaGrid(myDataTableEP, uxgrdEP)
            ControlUX.CargaGrid(myDataTableFA, uxgrdFA)
            ControlUX.CargaGrid(myDataTableI, uxgrdI)
            ControlUX.CargaGrid(myDataTableM, uxgrdM)

        Catch ex As Exception
            ' A failure part-way leaves some controls and grids loaded and others not.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            Dim strIdsPais As String = ControlUX.CreaListaEnteros(uxPanelAsignacionPaisesNacionalidad.GridAsignados, "IdPais", ",", True, ControlUX.FormaSeleccion.Todos)
            ' An empty list is sent as DBNull, not as an empty string. IIf evaluates both
            ' branches, which is harmless here because both are plain values.
            uxPanelAsignacionPaisesNacionalidad.ParametrosSelectDisponibles.Parametros("@IdsPaisNotIn").Value = IIf(String.IsNullOrEmpty(strIdsPais), DBNull.Value, strIdsPais)
            ' Reloads the available side with the parameter just set. The zone panel below follows
            ' the same steps with IdZona.
            uxPanelAsignacionPaisesNacionalidad.CargaDatosDisponibles()

            Dim strIdsZona As String = ControlUX.CreaListaEnteros(uxPanelAsignacionZonasPreferencia.GridAsignados, "IdZona", ",", True, ControlUX.FormaSeleccion.Todos)
            uxPanelAsignacionZonasPreferencia.ParametrosSelectDisponibles.Parametros("@IdsZonaNotIn").Value = IIf(String.IsNullOrEmpty(strIdsZona), DBNull.Value, strIdsZona)
            uxPanelAsignacionZonasPreferencia.CargaDatosDisponibles()

            ' The owner names are shown only for the same opening mode in which GuardarOtrosDatos
            ' writes owner links. In every other mode the textbox is hidden.
            If TipoApertura = TipoAperturaFormularioModificacion.ListadoPrincipal Then
                ControlUX.PonerValor(CreaCadenaNombresPropietario(), uxtxtCadenaNombresPropietarios)
            Else
                uxtxtCadenaNombresPropietarios.Visible = False
            End If

            ' bCargado is set only after every step above has succeeded. An exception skips this
            ' line.
            bCargado = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxPanelAsignacionPaisesNacionalidad_PreCargaAsignados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelAsignacionPaisesNacionalidad.PreCargaAsignados
        Try
            uxPanelAsignacionPaisesNacionalidad.ParametrosSelectAsignados.Parametros("@IdCurriculum").Value = Id

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same scoping for the zone panel's assigned rows.
    ''' </summary>
    Private Sub uxPanelAsignacionZonasPreferencia_PreCargaAsignados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelAsignacionZonasPreferencia.PreCargaAsignados
        Try
            uxPanelAsignacionZonasPreferencia.ParametrosSelectAsignados.Parametros("@IdCurriculum").Value = Id

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs, even after one fails, so each failing control gets its own error mark.
    ''' Passing controls have their mark cleared by setting String.Empty.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' Empty counts as missing, but whitespace alone passes here, even though GuardarDatos
            ' trims it away.
            If String.IsNullOrEmpty(uxPanelDatosPersonales.TextBoxNombre.Text) Then
                uxErrorProvider.SetError(uxPanelDatosPersonales.TextBoxNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxPanelDatosPersonales.TextBoxNombre, String.Empty)
            End If

            If String.IsNullOrEmpty(uxPanelDatosPersonales.TextBoxPrimerApellido.Text) Then
                uxErrorProvider.SetError(uxPanelDatosPersonales.TextBoxPrimerApellido, "Por favor, introduzca el primer apellido.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxPanelDatosPersonales.TextBoxPrimerApellido, String.Empty)
            End If

            ' Fails when the number is empty or when the panel's own Validar returns False. Both
            ' cases show the same message.
            If String.IsNullOrEmpty(uxPanelDocumento.TextBoxDocumento.Text) OrElse Not uxPanelDocumento.Validar Then
                uxErrorProvider.SetError(uxPanelDocumento, "Por favor, introduzca el número del documento.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxPanelDocumento, String.Empty)
            End If

            ' Optional field. When filled, it must be only 8 or 9 digits: "912345678" passes,
            ' while "91 234 5678" fails because of the spaces.
            If Not String.IsNullOrEmpty(uxtxtTelefonoFijo.Valor) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(uxtxtTelefonoFijo.Valor, "^\d{8,9}$") Then
                uxErrorProvider.SetError(uxtxtTelefonoFijo, "Por favor, introduzca un teléfono fijo correcto.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtTelefonoFijo, String.Empty)
            End If

            ' Optional field. When filled, it must be exactly 9 digits starting with 6 or 7:
            ' "612345678" passes, while "812345678" fails.
            If Not String.IsNullOrEmpty(uxtxtTelefonoMovil.Valor) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(uxtxtTelefonoMovil.Valor, "^[6-7]\d{8}$") Then
                uxErrorProvider.SetError(uxtxtTelefonoMovil, "Por favor, introduzca un teléfono móvil correcto.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtTelefonoMovil, String.Empty)
            End If

            ' Same rule as the fixed phone: 8 or 9 digits only.
            If Not String.IsNullOrEmpty(uxtxtFax.Valor) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(uxtxtFax.Valor, "^\d{8,9}$") Then
                uxErrorProvider.SetError(uxtxtFax, "Por favor, introduzca un fax correcto.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtFax, String.Empty)
            End If

            If Not String.IsNullOrEmpty(uxtxtEmail.Valor) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(uxtxtEmail.Valor, "^[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}$") Then
                uxErrorProvider.SetError(uxtxtEmail, "Por favor, introduzca un e-mail correcto.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtEmail, String.Empty)
            End If

            ' A summary mark on the save button reflects the combined result of all the checks
            ' above.
            If Not ValidarDatos Then
                uxErrorProvider.SetError(uxbtnGuardar, "Por favor, revise todos los datos necesarios.")
            Else
                uxErrorProvider.SetError(uxbtnGuardar, String.Empty)
            End If

        Catch ex As Exception
            ' An exception during validation counts as invalid.
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Each Add pairs a column name with its procedure parameter. Text values are trimmed, and
    ''' combo SelectedValue is passed as is, so an unselected combo yields Nothing.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try
            With enlaces
                .Add("Nombre", "@Nombre").Valor = uxPanelDatosPersonales.TextBoxNombre.Text.Trim
                .Add("PrimerApellido", "@PrimerApellido").Valor = uxPanelDatosPersonales.TextBoxPrimerApellido.Text.Trim
                .Add("SegundoApellido", "@SegundoApellido").Valor = uxPanelDatosPersonales.TextBoxSegundoApellido.Text.Trim
                .Add("FechaNacimiento", "@FechaNacimiento").Valor = uxPanelDatosPersonales.DateTimePickerFechaNacimiento.Value
                .Add("IdTipoSexo", "@IdTipoSexo").Valor = uxPanelDatosPersonales.ComboBoxSexo.SelectedValue
                .Add("Nuss", "@Nuss").Valor = uxPanelDatosPersonales.TextBoxNuss.Text.Trim
                .Add("IdTipoDocumento", "@IdTipoDocumento").Valor = uxPanelDocumento.ComboBoxTipoDocumento.SelectedValue
                .Add("Documento", "@Documento").Valor = uxPanelDocumento.TextBoxDocumento.Text.Trim
                .Add("Direccion", "@Direccion").Valor = uxPanelDireccion.TextBoxDireccion.Text.Trim
                .Add("Poblacion", "@Poblacion").Valor = uxPanelDireccion.TextBoxPoblacion.Text.Trim
                .Add("CodigoPostal", "@CodigoPostal").Valor = uxPanelDireccion.TextBoxCodigoPostal.Text.Trim
                .Add("IdPais", "@IdPais").Valor = uxPanelDireccion.ComboBoxPais.SelectedValue
                .Add("IdProvincia", "@IdProvincia").Valor = uxPanelDireccion.ComboBoxProvincia.SelectedValue

                ' @IdIdentidad travels as an extra parameter that is not bound to any column.
                .ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
            End With

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Every step uses Id, so Id must already identify the saved curriculum when this runs.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Default values for both parameters are set before GuardaDatosAsignados so they apply
            ' to the rows it writes. The zone panel repeats this.
            uxPanelAsignacionPaisesNacionalidad.ParametrosGuardar.Parametros("@IdCurriculum").ValorPorDefecto = Id
            uxPanelAsignacionPaisesNacionalidad.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = Declaraciones.GLOBAL_IdIdentidad
            uxPanelAsignacionPaisesNacionalidad.GuardaDatosAsignados()

            uxPanelAsignacionZonasPreferencia.ParametrosGuardar.Parametros("@IdCurriculum").ValorPorDefecto = Id
            uxPanelAsignacionZonasPreferencia.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = Declaraciones.GLOBAL_IdIdentidad
            uxPanelAsignacionZonasPreferencia.GuardaDatosAsignados()

            Dim enlacesFA1 As New GestorEnlaces
            ' Sets the IdCurriculum column to Id in this table before it is handed to the saver.
            ActualizaValorRegistro(myDataTableFA, "IdCurriculum", Id)
            With enlacesFA1
                .ProcedimientoUpdate = "up_Curriculums_TiposEstudios_Update"
                .ProcedimientoDelete = "up_Curriculums_TiposEstudios_Delete"
                .ProcedimientoInsert = "up_Curriculums_TiposEstudios_Insert"
                ' The key column and the form's id column come first. The remaining columns take
                ' their field and parameter names from the editing controls, so changing a
                ' control's NombreCampo or NombreParametro changes what is saved.
                .Add("IdCurriculumTipoEstudios", "@IdCurriculumTipoEstudios", True)
                .Add(Me.NombreIdRegistro, NombreId)
                .Add(uxcmbTipoEstudiosFA.NombreCampo, uxcmbTipoEstudiosFA.NombreParametro)
                .Add(uxcmbTitulacionFA.NombreCampo, uxcmbTitulacionFA.NombreParametro)
                .Add(uxtxtOtraTitulacionFA.NombreCampo, uxtxtOtraTitulacionFA.NombreParametro)
                .Add(uxtxtCentroFA.NombreCampo, uxtxtCentroFA.NombreParametro)
                .Add(uxpckFechaInicioFA.NombreCampo, uxpckFechaInicioFA.NombreParametro)
                .Add(uxpckFechaFinFA.NombreCampo, uxpckFechaFinFA.NombreParametro)
                .ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                .DataSource = myDataTableFA
                ' Actualiza receives the update, delete and insert procedures together, with
                ' myDataTableFA as its source.
                .Actualiza()
            End With

            ' Professional experience follows the same pattern with its own key and procedures.
            Dim enlacesEP1 As New GestorEnlaces
            ActualizaValorRegistro(myDataTableEP, "IdCurriculum", Id)
            With enlacesEP1
                .ProcedimientoUpdate = "up_CurriculumsExperienciasProfesionales_Update"
                .ProcedimientoDelete = "up_CurriculumsExperienciasProfesionales_Delete"
                .ProcedimientoInsert = "up_CurriculumsExperienciasProfesionales_Insert"
                .Add("IdCurriculumExperienciaProfesional", "@IdCurriculumExperienciaProfesional", True)
                .Add(Me.NombreIdRegistro, NombreId)
                .Add(uxtxtEmpresaEP.NombreCampo, uxtxtEmpresaEP.NombreParametro)
                .Add(uxcmbSectorEmpresaEP.NombreCampo, uxcmbSectorEmpresaEP.NombreParametro)
                .Add(uxpckFechaInicioEP.NombreCampo, uxpckFechaInicioEP.NombreParametro)
                .Add(uxpckFechaFinEP.NombreCampo, uxpckFechaFinEP.NombreParametro)
                .Add(uxtxtPuestoEP.NombreCampo, uxtxtPuestoEP.NombreParametro)
                .Add(uxtxtDescripcionPuestoEP.NombreCampo, uxtxtDescripcionPuestoEP.NombreParametro)
                .ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                .DataSource = myDataTableEP
                .Actualiza()
            End With

            ' Languages follow the same pattern, with three level combos.
            Dim enlacesI1 As New GestorEnlaces
            ActualizaValorRegistro(myDataTableI, "IdCurriculum", Id)
            With enlacesI1
                .ProcedimientoUpdate = "up_Curriculums_Idiomas_Update"
                .ProcedimientoDelete = "up_Curriculums_Idiomas_Delete"
                .ProcedimientoInsert = "up_Curriculums_Idiomas_Insert"
                .Add("IdCurriculumIdioma", "@IdCurriculumIdioma", True)
                .Add(Me.NombreIdRegistro, NombreId)
                .Add(uxcmbIdiomaI.NombreCampo, uxcmbIdiomaI.NombreParametro)
                .Add(uxcmbTipoNivelIdiomaLecturaI.NombreCampo, uxcmbTipoNivelIdiomaLecturaI.NombreParametro)
                .Add(uxcmbTipoNivelIdiomaEscrituraI.NombreCampo, uxcmbTipoNivelIdiomaEscrituraI.NombreParametro)
                .Add(uxcmbTipoNivelIdiomaConversacionI.NombreCampo, uxcmbTipoNivelIdiomaConversacionI.NombreParametro)
                .ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                .DataSource = myDataTableI
                .Actualiza()
            End With

            ' Subjects follow the same pattern, with six combo-bound columns.
            Dim enlacesM1 As New GestorEnlaces
            ActualizaValorRegistro(myDataTableM, "IdCurriculum", Id)
            With enlacesM1
                .ProcedimientoUpdate = "up_Curriculums_Materias_Update"
                .ProcedimientoDelete = "up_Curriculums_Materias_Delete"
                .ProcedimientoInsert = "up_Curriculums_Materias_Insert"
                .Add("IdCurriculumMateria", "@IdCurriculumMateria", True)
                .Add(Me.NombreIdRegistro, NombreId)
                .Add(uxcmbMateriaM.NombreCampo, uxcmbMateriaM.NombreParametro)
                .Add(uxcmbTipoNivelMateriaM.NombreCampo, uxcmbTipoNivelMateriaM.NombreParametro)
                .Add(uxcmbTitulacionM.NombreCampo, uxcmbTitulacionM.NombreParametro)
                .Add(uxcmbExperienciaProfesionalM.NombreCampo, uxcmbExperienciaProfesionalM.NombreParametro)
                .Add(uxcmbExperienciaDocenteM.NombreCampo, uxcmbExperienciaDocenteM.NombreParametro)
                .Add(uxcmbExperienciaTeleformacionM.NombreCampo, uxcmbExperienciaTeleformacionM.NombreParametro)
                .ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                .DataSource = myDataTableM
                .Actualiza()
            End With

            ' All licences go in one call, sent as the list's full comma-separated value rather
            ' than row by row.
            Dim gestorParam As New GestorParametros

            With gestorParam
                .Add("@IdCurriculum", Id)
                .Add("@IdsTipoPermisoConduccion", uxlstPermisosConduccion.Valor)
                .Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
            End With

            Execute("up_Curriculums_TiposPermisosConduccion_Insert_Delete", gestorParam)

            ' Owner links are written only in the same opening mode that shows the owner names.
            If TipoApertura = TipoAperturaFormularioModificacion.ListadoPrincipal Then
                ' Skipped when the owner type is zero or negative, or when the id string is null
                ' or empty.
                If IdTipoPropietarioCurriculum > 0 AndAlso Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then
                    For Each IdPropietario As String In CogeListaValores(CadenaIdsPropietarios, ","c)
                        ' A fresh GestorParametros for each owner keeps parameters from one
                        ' iteration from being added onto the next.
                        gestorParam = New GestorParametros
                        With gestorParam
                            ' Each insert passes 0 for @IdCurriculumPropietario.
                            .Add("@IdCurriculumPropietario", 0)
                            .Add("@IdCurriculum", Id)
                            .Add("@IdPropietario", IdPropietario)
                            .Add("@IdTipoPropietario", IdTipoPropietarioCurriculum)
                            .Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                        End With
                        Execute("up_Curriculums_Propietarios_Insert", gestorParam)
                    Next
                End If
            End If

        Catch ex As Exception
            ' A failure stops the remaining saves. Steps already executed are not undone by this
            ' method.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
