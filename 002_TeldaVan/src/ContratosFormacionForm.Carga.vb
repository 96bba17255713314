' Prepares the contract search form when it loads. It connects a background query helper to the
' results grid, the search button and the status bar, then attaches each toolbar button to its
' action and also stores that action in the button's Tag. Next it removes buttons, filter
' checkboxes and grid columns according to the caller's origin. Each filter checkbox enables or
' disables its input controls through CargaFiltro. Load reads OrigenLlamada and SinOrdenEnvio only
' once, so callers must set both before the form is shown.
Imports RecursosCF.Validar
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports RecursosCF

Partial Public Class ContratosFormacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    ''' <summary>
    ''' All setup runs inside one Try. If any step throws, the exception is logged and every later
    ''' step is skipped, so the form can open half configured: handlers may be missing or the origin
    ''' trimming may not have run.
    ''' </summary>
    Private Sub PlantillaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The helper receives this form, ProcSelect and myDataTable. The properties set below
            ' tell it which grid to show results in, which button it works with, and which
            ' progress bar and status label to update. FormatearColumnas is switched on for the
            ' grid.
            myThreadConsulta = New Recursos.Comun.Threads.ThreadConsulta(Me, ProcSelect, myDataTable)
            With myThreadConsulta
                .DataGridView = uxgrdContratos
                .Button = uxbtnBuscar
                .ToolStripProgressBar = uxToolStripProgressBar
                .ToolStripStatusLabel = uxToolStripStatusLabelRegistros
                .FormatearColumnas = True
            End With

            ' Handlers are attached here rather than with Handles clauses. A button added to the
            ' toolbar does nothing until it gets a line in this list and, to keep things
            ' consistent, one in the Tag list below.
            AddHandler uxToolStripButtonNuevo.Click, AddressOf Nuevo
            AddHandler uxToolStripButtonVer.Click, AddressOf Ver
            AddHandler uxToolStripButtonModificar.Click, AddressOf Modificar
            AddHandler uxToolStripButtonEliminar.Click, AddressOf Eliminar
            AddHandler uxToolStripButtonSalir.Click, AddressOf Salir
            AddHandler uxToolStripButtonFiltrar.Click, AddressOf Filtrar
            AddHandler uxToolStripButtonBuscar.Click, AddressOf Buscar
            AddHandler uxToolStripButtonProrrogar.Click, AddressOf Prorrogar
            AddHandler uxToolStripButtonModificarBaja.Click, AddressOf ModificarBaja
            AddHandler uxToolStripButtonDocumentos.Click, AddressOf Documentos
            AddHandler uxToolStripButtonEventos.Click, AddressOf Eventos
            AddHandler uxToolStripButtonComunicacionBaja.Click, AddressOf ModificarComunicacionBaja
            AddHandler uxToolStripButtonAlumnosEnTrimestre.Click, AddressOf ModificarComunicacionAlumnosTrimestre
            AddHandler uxToolStripButtonImprimirComunicacionBaja.Click, AddressOf ImprimirComunicacionBaja
            AddHandler uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.Click, AddressOf ImprimirComunicacionAlumnosEnTrimestre
            AddHandler uxToolStripButtonTarifasPeriodos.Click, AddressOf TarifasPeriodos
            AddHandler uxToolStripButtonCargarExamenes.Click, AddressOf CargarExamenes
            ' The search button on the filter panel and the toolbar search button both call
            ' Buscar, so both start the same search.
            AddHandler uxbtnBuscar.Click, AddressOf Buscar
            ' Only digits can be typed in the contract id box, so the value entered there always
            ' reads as a number.
            AddHandler uxtxtIdContratoFormacion.KeyPress, AddressOf Recursos.Comun.Eventos.FiltraSoloNumeros
            AddHandler uxToolStripButtonVerMatrizArchivos.Click, AddressOf VerMatrizArchivos
            AddHandler uxToolStripButtonAñadirIntegrante.Click, AddressOf AnadirIntegrante
            AddHandler uxToolStripButtonAñadirIntegranteAutomaticamente.Click, AddressOf AnadirIntegrantesAutomaticamente
            AddHandler uxToolStripButtonVerEstadoDocumentacionIntegrantes.Click, AddressOf VerEstadoDocumentacionIntegrante
            AddHandler uxToolStripButtonVerEstadoDocumentacionSeleccionado.Click, AddressOf VerEstadoDocumentacionSeleccionado
            AddHandler uxToolStripButtonCrearOrdenEnvio.Click, AddressOf CrearOrdenEnvio
            AddHandler uxToolStripButtonVerOrdenesEnvio.Click, AddressOf VerOrdenEnvio
            AddHandler uxToolStripButtonVerEnviosMaterial.Click, AddressOf VerEnvios

            ' Each Tag holds a delegate to the same method its Click already runs, so code that
            ' only has the button can still call its action. uxbtnBuscar is not in this list, so
            ' it has no such Tag.
            uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
            uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
            uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
            uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
            uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
            uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
            uxToolStripButtonProrrogar.Tag = New EventHandler(AddressOf Prorrogar)
            uxToolStripButtonModificarBaja.Tag = New EventHandler(AddressOf ModificarBaja)
            uxToolStripButtonDocumentos.Tag = New EventHandler(AddressOf Documentos)
            uxToolStripButtonEventos.Tag = New EventHandler(AddressOf Eventos)
            uxToolStripButtonComunicacionBaja.Tag = New EventHandler(AddressOf ModificarComunicacionBaja)
            uxToolStripButtonAlumnosEnTrimestre.Tag = New EventHandler(AddressOf ModificarComunicacionAlumnosTrimestre)
            uxToolStripButtonImprimirComunicacionBaja.Tag = New EventHandler(AddressOf ImprimirComunicacionBaja)
            uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre.Tag = New EventHandler(AddressOf ImprimirComunicacionAlumnosEnTrimestre)
            uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
            uxToolStripButtonTarifasPeriodos.Tag = New EventHandler(AddressOf TarifasPeriodos)
            uxToolStripButtonCargarExamenes.Tag = New EventHandler(AddressOf CargarExamenes)
            uxToolStripButtonVerMatrizArchivos.Tag = New EventHandler(AddressOf VerMatrizArchivos)
            uxToolStripButtonAñadirIntegrante.Tag = New EventHandler(AddressOf AnadirIntegrante)
            uxToolStripButtonAñadirIntegranteAutomaticamente.Tag = New EventHandler(AddressOf AnadirIntegrantesAutomaticamente)
            uxToolStripButtonVerEstadoDocumentacionIntegrantes.Tag = New EventHandler(AddressOf VerEstadoDocumentacionIntegrante)
            uxToolStripButtonVerEstadoDocumentacionSeleccionado.Tag = New EventHandler(AddressOf VerEstadoDocumentacionSeleccionado)
            uxToolStripButtonCrearOrdenEnvio.Tag = New EventHandler(AddressOf CrearOrdenEnvio)
            uxToolStripButtonVerOrdenesEnvio.Tag = New EventHandler(AddressOf VerOrdenEnvio)
            uxToolStripButtonVerEnviosMaterial.Tag = New EventHandler(AddressOf VerEnvios)

            ' The origin decides which communication features stay. ContratosFormacion removes
            ' both the leave-communication and the quarter-communication buttons, filters and
            ' columns. ComunicacionesBajaFin keeps only the leave ones.
            ' ComunicacionesAlumnosEnTrimestre keeps only the quarter ones. Any other value leaves
            ' everything in place.
            Select Case iOrigenLlamada
                Case EnumOrigenLlamada.ContratosFormacion
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonComunicacionBaja)
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonImprimirComunicacionBaja)
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonAlumnosEnTrimestre)
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre)
                    uxchkContratoActivoEnTrimestre.Visible = False
                    uxchkFechaComunicacionBaja.Visible = False
                    uxchkFechaComunicacionTrimestre.Visible = False
                    ' The columns are removed from the grid entirely rather than hidden, so later
                    ' code in this partial class cannot find them by reference under this origin.
                    uxgrdContratos.Columns.Remove(uxColumnFechaComunicacionBaja)
                    uxgrdContratos.Columns.Remove(uxColumnFechaComunicacionTrimestre)
                Case EnumOrigenLlamada.ComunicacionesBajaFin
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonAlumnosEnTrimestre)
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre)
                    uxchkContratoActivoEnTrimestre.Visible = False
                    uxchkFechaComunicacionTrimestre.Visible = False
                    uxgrdContratos.Columns.Remove(uxColumnFechaComunicacionTrimestre)
                Case EnumOrigenLlamada.ComunicacionesAlumnosEnTrimestre
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonComunicacionBaja)
                    EliminaBotonBarra(uxToolStripSeguimientoYControl, uxToolStripButtonImprimirComunicacionBaja)
                    ' The checkbox is ticked before it is disabled. The active-in-quarter filter
                    ' therefore always applies for this origin, and the user cannot clear it.
                    uxchkContratoActivoEnTrimestre.Checked = True
                    uxchkContratoActivoEnTrimestre.Enabled = False
                    uxchkFechaComunicacionBaja.Visible = False
                    uxgrdContratos.Columns.Remove(uxColumnFechaComunicacionBaja)
            End Select

            ConfigurarModuloContactos()

            ' This runs after the origin trimming, so the general initialisation only works on the
            ' controls that remain.
            Recursos.Comun.ControlUX.InicializaFormulario(Me)

            ' This runs after InicializaFormulario, so it overrides whatever state that call gave
            ' the send-order filter. When SinOrdenEnvio is True, the filter is ticked, its
            ' checkbox is locked and its value is fixed at 0 for every search.
            If SinOrdenEnvio Then
                uxfltConOrdenEnvio.Checked = True
                uxfltConOrdenEnvio.CheckBox.Enabled = False
                uxfltConOrdenEnvio.Valor = 0
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' CargaFiltro pairs a checkbox with the control it governs, so the text box follows the
    ''' checked state.
    ''' </summary>
    Private Sub uxchkRazonSocialCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkRazonSocialCliente.CheckedChanged
        Try
            CargaFiltro(uxchkRazonSocialCliente, uxtxtRazonSocialCliente)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkTipoContrato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkTipoContrato.CheckedChanged
        Try
            ' The contract types are reloaded into the combo on every change, both ticking and
            ' unticking, before CargaFiltro updates the combo's state.
            RecursosCF.ComunCF.Datos.CargaTipos(uxcmbTipoContrato, RecursosCF.ComunCF.Datos.TipoDefinicion.TipoContrato)
            CargaFiltro(uxchkTipoContrato, uxcmbTipoContrato)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' This overload takes the from picker, the to picker and the "to" label, so the whole date
    ''' range is toggled together.
    ''' </summary>
    Private Sub uxchkFechaInicioContrato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkFechaInicioContrato.CheckedChanged
        Try
            CargaFiltro(uxchkFechaInicioContrato, uxpckFechaInicioContratoDesde, uxpckFechaInicioContratoHasta, uxlblFechaInicioContratoHasta)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkFechaFinContrato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkFechaFinContrato.CheckedChanged
        Try
            CargaFiltro(uxchkFechaFinContrato, uxpckFechaFinContratoDesde, uxpckFechaFinContratoHasta, uxlblFechaFinContratoHasta)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' One checkbox governs two text boxes, so CargaFiltro is called once for each surname.
    ''' </summary>
    Private Sub uxchkApellidosAlumno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkApellidosAlumno.CheckedChanged
        Try
            CargaFiltro(uxchkApellidosAlumno, uxtxtPrimerApellidoAlumno)
            CargaFiltro(uxchkApellidosAlumno, uxtxtSegundoApellidoAlumno)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkNombreOcupacionProfesional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkNombreOcupacionProfesional.CheckedChanged
        Try
            CargaFiltro(uxchkNombreOcupacionProfesional, uxtxtNombreOcupacionProfesional)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkNombreEntidadProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkNombreEntidadProveedor.CheckedChanged
        Try
            CargaFiltro(uxchkNombreEntidadProveedor, uxtxtNombreEntidadProveedor)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Despite the method name, this handler is bound to uxchkFechaFinReal and toggles the actual
    ''' end date range.
    ''' </summary>
    Private Sub uxchkFechaFinOBaja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkFechaFinReal.CheckedChanged
        Try
            CargaFiltro(uxchkFechaFinReal, uxpckFechaFinRealDesde, uxpckFechaFinRealHasta, uxlblFechaFinRealHasta)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkFechaComunicacionBaja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkFechaComunicacionBaja.CheckedChanged
        Try
            ' CargaFiltro runs first, so the show/hide step that follows sees the combo state
            ' after the toggle.
            CargaFiltro(uxchkFechaComunicacionBaja, uxcmbFechaComunicacionBaja)
            MuestraOcultaFiltroFechaComunicacionBaja()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' This separate checkbox controls the from/to range used by the leave-communication date
    ''' filter.
    ''' </summary>
    Private Sub uxchkFechaComunicacionBajaDesde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkFechaComunicacionBajaDesde.CheckedChanged
        Try
            CargaFiltro(uxchkFechaComunicacionBajaDesde, uxpckFechaComunicacionBajaDesde, uxpckFechaComunicacionBajaHasta, uxlblFechaComunicacionBajaHasta)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' This wraps iOrigenLlamada. Load reads the value once, so changing it after the form has
    ''' loaded does not restore or remove any controls.
    ''' </summary>
    Public Property OrigenLlamada() As EnumOrigenLlamada
        Get
            Return iOrigenLlamada
        End Get
        Set(ByVal value As EnumOrigenLlamada)
            iOrigenLlamada = value
        End Set
    End Property


    ''' <summary>
    ''' This is an auto-implemented Boolean, so it is False unless the caller sets it. Load reads it
    ''' once to decide whether the send-order filter is forced on.
    ''' </summary>
    Public Property SinOrdenEnvio() As Boolean
End Class
