' Handlers for the contract search form's filter controls, the search routine and the command that
' opens a new contract. The handlers show, hide or preload the controls tied to each filter
' checkbox. Busqueda turns every checked filter into a named parameter in myGestorParametros and
' appends a matching phrase to the status-bar filter text. It then passes the parameters to
' myThreadConsulta and runs it. Nuevo opens ContratosFormacionModiForm as an MDI child, keeps it
' in myModiForm and listens for its save and close events.
Imports System
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Constantes
Imports Recursos.Identificadores
Imports Recursos.FuncionesGlobales
Imports Recursos.Comun
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Threads
Imports Recursos.Comun.Datos
Imports RecursosCF
Imports RecursosCF.Identificadores.ComunCF
Imports RecursosCF.ComunCF
Imports RecursosCF.Comun.Threads
Imports RecursosCF.ComunCF.Datos
Imports TeldaVan.Comun.ControlErroresCF
Imports TeldaVan.Datos
Imports TeldaVan.Declaraciones
Imports Recursos.FuncionesUtiles

Partial Public Class ContratosFormacionForm
    Inherits GalvaraFormBusqueda

#Region " Declaraciones "

#End Region

#Region " Funciones "

#Region " FuncionesUX "

#Region " Filtros "

    ''' <summary>
    ''' Changing the with/without choice for termination notices can change which date-range
    ''' controls apply, so their visibility is recomputed; any exception is logged instead of
    ''' escaping the event handler.
    ''' </summary>
    Private Sub uxcmbFechaComunicacionBaja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbFechaComunicacionBaja.SelectedIndexChanged
        Try
            MuestraOcultaFiltroFechaComunicacionBaja()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkFechaComunicacionTrimestre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFechaComunicacionTrimestre.CheckedChanged
        Try


            ' The checkbox and the combo it governs are passed to CargaFiltro; the visibility
            ' refresh below runs afterwards, so it sees the state that call leaves.
            CargaFiltro(uxchkFechaComunicacionTrimestre, uxcmbFechaComunicacionTrimestre)

            MuestraOcultaFiltroFechaComunicacionTrimestre()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkFechaComunicacionTrimestreDesde_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFechaComunicacionTrimestreDesde.CheckedChanged
        Try

            ' The checkbox governs the from picker, the to picker and the to label as one group.
            CargaFiltro(uxchkFechaComunicacionTrimestreDesde, uxpckFechaComunicacionTrimestreDesde, uxpckFechaComunicacionTrimestreHasta, uxlblFechaComunicacionTrimestreHasta)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbFechaComunicacionTrimestre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbFechaComunicacionTrimestre.SelectedIndexChanged
        Try
            MuestraOcultaFiltroFechaComunicacionTrimestre()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkContratoActivoEnTrimestre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkContratoActivoEnTrimestre.CheckedChanged
        Try

            ' The quarter list is loaded only the first time the box is checked while the combo is
            ' empty, so unchecking and rechecking keeps the user's earlier quarter and year.
            If uxchkContratoActivoEnTrimestre.Checked AndAlso uxcmbContratoActivoEnTrimestre.Items.Count = 0 Then
                CargaTipos(uxcmbContratoActivoEnTrimestre, TipoDefinicion.TiposTrimestres)
                ' Maps the current quarter (1 to 4) onto list values 105 to 108; for example, a
                ' date in the third quarter gives 105 + 3 - 1 = 107. The week arguments do not
                ' affect a quarter calculation.
                uxcmbContratoActivoEnTrimestre.SelectedValue = 105 + DatePart(DateInterval.Quarter, Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - 1
                ' The year defaults to the current year and is sent with the quarter as @Ano.
                uxNumericUpDownContratoActivoEnTrimestre.Value = Today.Year
            End If

            ' Visibility follows the checkbox on every change, whether or not the list was just
            ' loaded.
            uxcmbContratoActivoEnTrimestre.Visible = uxchkContratoActivoEnTrimestre.Checked
            uxlblContratoActivoEnTrimestre.Visible = uxchkContratoActivoEnTrimestre.Checked
            uxNumericUpDownContratoActivoEnTrimestre.Visible = uxchkContratoActivoEnTrimestre.Checked

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkIdContratoFormacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkIdContratoFormacion.CheckedChanged
        Try

            ' The checkbox and the text box holding the contract id to search for are passed
            ' together to CargaFiltro.
            CargaFiltro(uxchkIdContratoFormacion, uxtxtIdContratoFormacion)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' The parameter set and the status text are rebuilt only while the query thread is NoCreado.
    ''' In any other state, Ejecuta runs with the parameters the thread already holds.
    ''' </summary>
    Private Sub Busqueda()
        myGestorParametros = New GestorParametros()
        Try
            ' Lanzamos una consulta asíncrona a base de datos.
            If myThreadConsulta.Estado = ThreadConsulta.EstadoThread.NoCreado Then
                myGestorParametros = New GestorParametros()
                ' Shows early progress on the status bar before the parameters are gathered.
                uxToolStripProgressBar.Value = 10

                ' Starts the description that each checked filter extends through CreaCadenaFiltro
                ' and that FinalizaCadenaFiltro closes once all filters are done.
                InicializaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
                'Filtro
                If uxchkTipoContrato.Checked Then
                    ' Each checked filter adds its parameter and a description fragment; unchecked
                    ' filters add nothing, so with no boxes checked only @ColumnaOrderBy is sent.
                    myGestorParametros.Add("@IdTipoContratoFormacion", uxcmbTipoContrato.SelectedValue)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkTipoContrato, uxcmbTipoContrato)
                End If

                If uxchkFechaInicioContrato.Checked Then
                    ' Both ends of a date range are sent as full DateTimePicker values, time of
                    ' day included.
                    myGestorParametros.Add("@FechaInicioContratoDesde", uxpckFechaInicioContratoDesde.Value)
                    myGestorParametros.Add("@FechaInicioContratoHasta", uxpckFechaInicioContratoHasta.Value)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkFechaInicioContrato, uxpckFechaInicioContratoDesde, uxpckFechaInicioContratoHasta)
                End If

                If uxchkFechaFinContrato.Checked Then
                    myGestorParametros.Add("@FechaFinContratoDesde", uxpckFechaFinContratoDesde.Value)
                    myGestorParametros.Add("@FechaFinContratoHasta", uxpckFechaFinContratoHasta.Value)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkFechaFinContrato, uxpckFechaFinContratoDesde, uxpckFechaFinContratoHasta)
                End If

                If uxchkRazonSocialCliente.Checked Then
                    myGestorParametros.Add("@RazonSocialEntidadCliente", uxtxtRazonSocialCliente.Text)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkRazonSocialCliente, uxtxtRazonSocialCliente)
                End If


                If uxchkApellidosAlumno.Checked Then
                    ' Both surnames are sent whenever the box is checked, even if one text box is
                    ' empty, and each gets its own description fragment.
                    myGestorParametros.Add("@PrimerApellidoAlumno", uxtxtPrimerApellidoAlumno.Text)
                    myGestorParametros.Add("@SegundoApellidoAlumno", uxtxtSegundoApellidoAlumno.Text)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkApellidosAlumno, uxtxtPrimerApellidoAlumno)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkApellidosAlumno, uxtxtSegundoApellidoAlumno)
                End If


                If uxchkNombreOcupacionProfesional.Checked Then
                    myGestorParametros.Add("@NombreOcupacionProfesional", uxtxtNombreOcupacionProfesional.Text)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkNombreOcupacionProfesional, uxtxtNombreOcupacionProfesional)
                End If

                If uxchkNombreEntidadProveedor.Checked Then
                    myGestorParametros.Add("@NombreEntidadProveedor", uxtxtNombreEntidadProveedor.Text)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkNombreEntidadProveedor, uxtxtNombreEntidadProveedor)
                End If


                If uxchkFechaFinReal.Checked Then
                    myGestorParametros.Add("@FechaFinRealDesde", uxpckFechaFinRealDesde.Value)
                    myGestorParametros.Add("@FechaFinRealHasta", uxpckFechaFinRealHasta.Value)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkFechaFinReal, uxpckFechaFinRealDesde, uxpckFechaFinRealHasta)
                End If

                If uxchkFechaComunicacionBaja.Checked Then
                    ' The combo value is sent as is. A value of 1 means contracts with termination
                    ' notices; any other value means contracts without them.
                    myGestorParametros.Add("@FechaComunicacionBajaSiNo", uxcmbFechaComunicacionBaja.SelectedValue)
                    If CInt(uxcmbFechaComunicacionBaja.SelectedValue) = 1 Then
                        CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, "Con comunicaciones de baja / fin")
                        ' The notice date range is sent only when the value is 1 and the range box
                        ' is checked. With any other value, the pickers are ignored even if their
                        ' box is checked.
                        If uxchkFechaComunicacionBajaDesde.Checked Then
                            myGestorParametros.Add("@FechaComunicacionBajaDesde", uxpckFechaComunicacionBajaDesde.Value)
                            myGestorParametros.Add("@FechaComunicacionBajaHasta", uxpckFechaComunicacionBajaHasta.Value)
                            ' The description shows only the date part of each picker, while the
                            ' parameters carry the full values.
                            CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, "Con fecha de comunicación de baja / fin entre " & uxpckFechaComunicacionBajaDesde.Value.Date & " y " & uxpckFechaComunicacionBajaHasta.Value.Date)
                        End If
                    Else
                        CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, "Sin comunicaciones de baja / fin")
                    End If
                End If

                If uxchkFechaComunicacionTrimestre.Checked Then
                    ' Same pattern as the termination filter: 1 selects contracts with quarterly
                    ' notices, and only then can a date range be added.
                    myGestorParametros.Add("@FechaComunicacionTrimestreSiNo", uxcmbFechaComunicacionTrimestre.SelectedValue)
                    If CInt(uxcmbFechaComunicacionTrimestre.SelectedValue) = 1 Then
                        CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, "Con comunicaciones trimestrales")
                        If uxchkFechaComunicacionTrimestreDesde.Checked Then
                            myGestorParametros.Add("@FechaComunicacionTrimestreDesde", uxpckFechaComunicacionTrimestreDesde.Value)
                            myGestorParametros.Add("@FechaComunicacionTrimestreHasta", uxpckFechaComunicacionTrimestreHasta.Value)
                            CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, "Con fechas de comunicación trimestrales entre " & uxpckFechaComunicacionTrimestreDesde.Value.Date & " y " & uxpckFechaComunicacionTrimestreHasta.Value.Date)
                        End If
                    Else
                        CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, "Sin comunicaciones trimestrales")
                    End If
                End If

                If uxchkContratoActivoEnTrimestre.Checked Then
                    ' The quarter and year are also kept in form-level fields. The NumericUpDown
                    ' decimal is converted to Int32, so the chosen list value (for example 107)
                    ' and the year travel as integers.
                    iTrimestre = CInt(uxcmbContratoActivoEnTrimestre.SelectedValue)
                    iAño = Convert.ToInt32(uxNumericUpDownContratoActivoEnTrimestre.Value)
                    myGestorParametros.Add("@IdTipoTrimestre", iTrimestre)
                    myGestorParametros.Add("@Ano", iAño)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, "Contratos activos en el " & uxcmbContratoActivoEnTrimestre.Text & " de " & uxNumericUpDownContratoActivoEnTrimestre.Value)
                End If

                If uxchkIdContratoFormacion.Checked Then
                    ' The id is sent as raw text from the text box; CadenaArgs.NumeroAño only
                    ' controls how the description is formatted.
                    myGestorParametros.Add("@IdContratoFormacion", uxtxtIdContratoFormacion.Text)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkIdContratoFormacion, uxtxtIdContratoFormacion, CadenaArgs.NumeroAño)
                End If

                ' Composite filter controls supply their own parameter name, value and description
                ' text. These first ones expose their checkbox through CheckBox, while the later
                ' ones expose Checked directly.
                If uxfltConsultor.CheckBox.Checked Then
                    myGestorParametros.Add(uxfltConsultor.NombreParametro, uxfltConsultor.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltConsultor.CadenaFiltrado)
                End If

                ' The prescriber filter follows the same composite pattern as the consultant
                ' filter above.
                If uxfltPrescripctor2.CheckBox.Checked Then
                    myGestorParametros.Add(uxfltPrescripctor2.NombreParametro, uxfltPrescripctor2.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltPrescripctor2.CadenaFiltrado)
                End If

                If uxfltNifAlumno.CheckBox.Checked Then
                    myGestorParametros.Add(uxfltNifAlumno.NombreParametro, uxfltNifAlumno.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltNifAlumno.CadenaFiltrado)
                End If

                If uxfltCifAsesoria.CheckBox.Checked Then
                    myGestorParametros.Add(uxfltCifAsesoria.NombreParametro, uxfltCifAsesoria.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltCifAsesoria.CadenaFiltrado)
                End If

                If uxfltCifCliente.CheckBox.Checked Then
                    myGestorParametros.Add(uxfltCifCliente.NombreParametro, uxfltCifCliente.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltCifCliente.CadenaFiltrado)
                End If

                ' From this filter on, Checked is read from the control itself rather than from a
                ' CheckBox property.
                If uxfltTipoModalidad.Checked Then
                    myGestorParametros.Add(uxfltTipoModalidad.NombreParametro, uxfltTipoModalidad.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltTipoModalidad.CadenaFiltrado)
                End If
                If uxfltEntidadImpartidora.Checked Then
                    myGestorParametros.Add(uxfltEntidadImpartidora.NombreParametro, uxfltEntidadImpartidora.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltEntidadImpartidora.CadenaFiltrado)
                End If

                If uxfltEmpresaColaboradora.Checked Then
                    myGestorParametros.Add(uxfltEmpresaColaboradora.NombreParametro, uxfltEmpresaColaboradora.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltEmpresaColaboradora.CadenaFiltrado)
                End If

                If uxfltAnulado.Checked Then
                    myGestorParametros.Add(uxfltAnulado.NombreParametro, uxfltAnulado.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltAnulado.CadenaFiltrado)
                End If

                If uxfltOrigenUpdate.Checked Then
                    myGestorParametros.Add(uxfltOrigenUpdate.NombreParametro, uxfltOrigenUpdate.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltOrigenUpdate.CadenaFiltrado)
                End If

                If uxfltOrigenInsert.Checked Then
                    myGestorParametros.Add(uxfltOrigenInsert.NombreParametro, uxfltOrigenInsert.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltOrigenInsert.CadenaFiltrado)
                End If

                If uxfltEstadoFormacion.Checked Then
                    myGestorParametros.Add(uxfltEstadoFormacion.NombreParametro, uxfltEstadoFormacion.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltEstadoFormacion.CadenaFiltrado)
                End If

                If uxfltTipoCliente.Checked Then
                    myGestorParametros.Add(uxfltTipoCliente.NombreParametro, uxfltTipoCliente.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltTipoCliente.CadenaFiltrado)
                End If

                If uxfltConOrdenEnvio.Checked Then
                    myGestorParametros.Add(uxfltConOrdenEnvio.NombreParametro, uxfltConOrdenEnvio.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltConOrdenEnvio.CadenaFiltrado)
                End If

                If uxfltConEnvio.Checked Then
                    myGestorParametros.Add(uxfltConEnvio.NombreParametro, uxfltConEnvio.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltConEnvio.CadenaFiltrado)
                End If

                If uxfltFechaOrdenEnvio.Checked Then
                    ' Range filter controls supply separate parameter names for the start and end
                    ' values, and both are added.
                    myGestorParametros.Add(uxfltFechaOrdenEnvio.NombreParametroDesde, uxfltFechaOrdenEnvio.ValorDesde)
                    myGestorParametros.Add(uxfltFechaOrdenEnvio.NombreParametroHasta, uxfltFechaOrdenEnvio.ValorHasta)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltFechaOrdenEnvio.CadenaFiltrado)
                End If

                If uxfltFechaEnvio.Checked Then
                    myGestorParametros.Add(uxfltFechaEnvio.NombreParametroDesde, uxfltFechaEnvio.ValorDesde)
                    myGestorParametros.Add(uxfltFechaEnvio.NombreParametroHasta, uxfltFechaEnvio.ValorHasta)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltFechaEnvio.CadenaFiltrado)
                End If

                If uxfltcmbEntDeudora.Checked Then
                    ' Same composite pattern; the control decides the parameter name and value for
                    ' the debtor entity.
                    myGestorParametros.Add(uxfltcmbEntDeudora.NombreParametro, uxfltcmbEntDeudora.Valor)
                    CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltcmbEntDeudora.CadenaFiltrado)
                End If

                ' The sort column is always added, after all filters, so every search is ordered
                ' by contract signing date.
                myGestorParametros.Add("@ColumnaOrderBy", "FechaCelebracionContrato")

                ' The parameters are handed to the thread, and the filter description is finished,
                ' before the query runs below.
                myThreadConsulta.GestorParametros = myGestorParametros
                FinalizaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
            End If


            ' Runs on every call, whatever the thread state. If building the parameters throws,
            ' this line is skipped and the exception is only logged.
            myThreadConsulta.Ejecuta()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#Region "Mantenimiento"

    ''' <summary>
    ''' Has an event-handler signature but no Handles clause, so it runs only where it is attached
    ''' as a handler.
    ''' </summary>
    Private Sub Nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Each call creates a new edit form and stores it in myModiForm, replacing any earlier
            ' reference.
            myModiForm = New ContratosFormacionModiForm

            ' Both handlers are attached before Show, so saves and the close of this form reach
            ' the search form.
            AddHandler myModiForm.FinGuardado, AddressOf Me.ModiForm_FinGuardado_Nuevo
            AddHandler myModiForm.FormClosed, AddressOf ModiForm_FormClosed

            ' IdMaestroTodos.NuevoPadre is assigned as the form's Id instead of an existing
            ' contract id.
            myModiForm.Id = IdMaestroTodos.NuevoPadre
            ' Opening the edit form as an MDI child of the global main form keeps it inside the
            ' application window.
            myModiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia

            myModiForm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#End Region

End Class
