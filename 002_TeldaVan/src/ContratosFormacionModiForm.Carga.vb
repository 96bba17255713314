' Prepares the contract-editing form when it loads and fetches the contract identified by Id. It
' sets icons, default dates and the date tooltip, fills the province, country, type and
' employment-office combos, and attaches typing and focus handlers to the searchable combos. It
' then queries the contract through ThreadConsulta into myDataTableEntidadCliente. Last, it reads
' the interruptions and contract changes directly into their grids. Any failure is logged against
' this form.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Eventos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Threads
Imports Recursos.Declaraciones
Imports Recursos.Funciones

Imports RecursosCF.ComunCF.Datos

Partial Public Class ContratosFormacionModiForm
    Inherits GalvaraFormModi

#Region "Atributos"
#End Region

#Region "Controles"
#End Region

#Region "Propiedades"


#End Region

#Region "Eventos"
    Private Sub PlantillaModiForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            CargaIconos(Me)
            PonerValor(Today, uxpckFechaInicioInterrupcion)
            PonerValor(Today, uxpckFechaFinInterrupcion)
            ' The suggestions provider shows the light-bulb resource, which is stored as a bitmap
            ' and so must be turned into an icon.
            uxErrorProviderSugerencias.Icon = ConvierteBitmapAIcono(CType(GLOBAL_ResourceManager.GetObject("Bombilla16"), Bitmap))
            With myToolTipFechas
                .IsBalloon = True
                .ToolTipIcon = ToolTipIcon.Warning
                .ToolTipTitle = "Aviso sobre las fechas"
            End With


            CargaProvincias(uxcmbIdProvinciaCentroFormacion)
            CargaTipos(uxcmbIdTipoModalidadDocencia, TipoDefinicion.TipoModalidadDocencia)
            CargaTipos(uxcmbIdTipoContratoFormacion, TipoDefinicion.TipoContratoFormacion)
            ' Setting SelectedIndex to 0 on an empty combo raises ArgumentOutOfRangeException, so
            ' the first contract type is chosen only when the list has entries.
            If uxcmbIdTipoContratoFormacion.Items.Count > 0 Then
                uxcmbIdTipoContratoFormacion.SelectedIndex = 0
            End If


#Region "Entidad Cliente"
            uxpckFechaCelebracionContrato.Value = Date.Today
            uxpckFechaInicioContrato.Value = Date.Today
            ' The default term is six months less one day. A start on the 15th of a month gives an
            ' end on the 14th, six months later.
            uxpckFechaFinContrato.Value = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 6, Date.Today))
            uxpckFechaNacimientoAlumno.Value = Date.Today
            CargaTipos(uxcmbTipoDocumentoIdentificacionEntidadCliente, TipoDefinicion.TipoDocumentoIdentificacion)
            CargaProvincias(uxcmbIdProvinciaEntidadCliente)
            CargaPaises(uxcmbPaisEntidadCliente)
            CargaPaises(uxcmbPaisCentroTrabajoEntidadCliente)
            CargaProvincias(uxcmbIdProvinciaCentroTrabajoEntidadCliente)
#End Region

#Region "Alumno"
            CargaTipos(uxcmbTipoDocumentoIdentificacionAlumno, TipoDefinicion.TipoDocumentoIdentificacion)
            CargaTipos(uxcmbIdTipoSexoAlumno, TipoDefinicion.TipoSexo)
            uxpckFechaNacimientoAlumno.Value = Date.Today
            CargaProvincias(uxcmbIdProvinciaAlumno)
            CargaPaises(uxcmbPaisAlumno)
#End Region

#Region "Tabs"

            CargaCombo(uxcmbDelegacionInemInicioContrato, "up_cf_DelegacionesInem_Select", "Nombre", "IdDelegacionInem", "@IdTipoDelegacionInem", TipoDelegacionInem.Oficina)
            ' Both employment-office combos start with no selection, so no office is picked by
            ' default.
            uxcmbDelegacionInemInicioContrato.SelectedIndex = -1

            CargaCombo(uxcmbDelegacionInemFinContrato, "up_cf_DelegacionesInem_Select", "Nombre", "IdDelegacionInem", "@IdTipoDelegacionInem", TipoDelegacionInem.Oficina)
            uxcmbDelegacionInemFinContrato.SelectedIndex = -1


            uxlblEntidadBancaria.Text = String.Empty
            uxpckFechaInicioContratoPadre.Value = Date.Today
            uxpckFechaFinContratoPadre.Value = Date.Today


            ' These handlers are attached here rather than in the designer. Running this handler a
            ' second time would attach them again and make each one fire twice.
            AddHandler uxcmbIdProvinciaEntidadCliente.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbIdProvinciaEntidadCliente.LostFocus, AddressOf ComboSeleccionaSiempre

            AddHandler uxcmbPaisEntidadCliente.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbPaisEntidadCliente.LostFocus, AddressOf ComboSeleccionaSiempre


            AddHandler uxcmbCnaeEntidadCliente.KeyPress, AddressOf ComboEscribe


            AddHandler uxcmbPaisCentroTrabajoEntidadCliente.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbPaisCentroTrabajoEntidadCliente.LostFocus, AddressOf ComboSeleccionaSiempre

            AddHandler uxcmbIdProvinciaCentroTrabajoEntidadCliente.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbIdProvinciaCentroTrabajoEntidadCliente.LostFocus, AddressOf ComboSeleccionaSiempre


            AddHandler uxcmbIdProvinciaAlumno.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbIdProvinciaAlumno.LostFocus, AddressOf ComboSeleccionaSiempre

            AddHandler uxcmbPaisAlumno.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbPaisAlumno.LostFocus, AddressOf ComboSeleccionaSiempre


            AddHandler uxcmbIdProvinciaCentroFormacion.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbIdProvinciaCentroFormacion.LostFocus, AddressOf ComboSeleccionaSiempre

            uxbtnGuardar.Enabled = False
#End Region

            ' The parameter manager must be filled before Ejecuta. Its only parameter is the Id,
            ' passed as text under the name held in NombreId, for the ProcSelect query.
            myThreadContrato = New ThreadConsulta(Me, ProcSelect, myDataTableEntidadCliente)
            With myThreadContrato
                .GestorParametros = New GestorParametros
                .GestorParametros.Add(NombreId, CStr(Id))
                .Ejecuta()
            End With

            ' Select is bracketed because it is a Visual Basic keyword. Both lists are read by
            ' @IdContratoFormacion and bound at once, separately from the contract query above.
            myDataTableCPInterrupciones = [Select]("up_cf_ContratosFormacionInterrupciones_Select", "@IdContratoFormacion", Id)
            CargaGrid(myDataTableCPInterrupciones, uxgrdInterrupciones)

            myDataTableCFCambiosContrato = [Select]("up_cf_ContratosFormacionCambiosContratos_Select", "@IdContratoFormacion", Id)
            CargaGrid(myDataTableCFCambiosContrato, uxgrdCambiosCentroFormacion)


        Catch ex As Exception
            ' An exception at any step skips every later step in this handler, but it is only
            ' logged, so the form still opens.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    End Class
