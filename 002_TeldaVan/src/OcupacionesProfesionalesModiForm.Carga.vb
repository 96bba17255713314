' Fills the edit form for a professional occupation when it loads. It reads the record for Id and
' copies its columns into the controls, then loads the lookup combos, three detail grids and two
' configuration day counts. Key handlers are attached before any data is shown. The selection
' handlers are then called by hand so that the dependent controls match the loaded or default
' values. Any exception is caught and logged rather than raised.
Imports Recursos.Comun
Imports RecursosCF

Partial Public Class OcupacionesProfesionalesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ControlUX.CargaIconos(Me)

            ' Both date pickers start at today, which is the value they keep when no row is found
            ' for Id.
            uxpckFechaHomologacionTelrivel.Value = Date.Today
            uxpckFechaPrevistaHomologacionTelrivel.Value = Date.Today

            'Cargar Datos Generales
            myDataTable = Datos.Select(ProcSelect, NombreId, CStr(Id))
            ' The two text boxes send KeyDown to CancelaEscrituraKeyDown and the five combos send
            ' KeyPress to ComboEscribe, both shared handlers in Recursos.Comun.Eventos.
            AddHandler uxtxtCertificadoProfesionalidad.KeyDown, AddressOf Recursos.Comun.Eventos.CancelaEscrituraKeyDown
            AddHandler uxtxtProgramaFormativo.KeyDown, AddressOf Recursos.Comun.Eventos.CancelaEscrituraKeyDown
            AddHandler uxcmbExamen.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe
            AddHandler uxcmbTipoMaterial.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe
            AddHandler uxcmbMaterial.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe
            AddHandler uxcmbEnvio.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe
            AddHandler uxcmbDocente.KeyPress, AddressOf Recursos.Comun.Eventos.ComboEscribe


            ' An empty result is treated as a new record, and only then are the two web flags set
            ' to 0.
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    ControlUX.PonerValor(.Item("Nombre"), uxtxtNombre)
                    ControlUX.PonerValor(.Item("Descripcion"), uxtxtDescripcion)
                    ControlUX.PonerValor(.Item("Duracion"), uxNumericUpDownDuracion)
                    ControlUX.PonerValor(.Item("HomologacionTelrivel"), uxcmbHomolagacionTelrivel)
                    ControlUX.PonerValor(.Item("FechaHomologacionTelrivel"), uxpckFechaHomologacionTelrivel)
                    ControlUX.PonerValor(.Item("PublicarWebNovedades"), uxcmbPublicarWebNovedades)
                    ControlUX.PonerValor(.Item("FechaPrevistaHomologacionTelrivel"), uxpckFechaPrevistaHomologacionTelrivel)
                    ControlUX.PonerValor(.Item("MostrarEnServicioWeb"), uxcmbMostrarEnServicioWeb)
                    ControlUX.PonerValor(.Item("RealDecreto"), uxtxtRealDecreto)
                    ControlUX.PonerValor(.Item("CodigoEspecialidadFormativa"), uxtxtCodigoEspecialidadFormativa)
                    ' These columns are looked up by each control's NombreCampo. The two finders
                    ' also read a NombreCampoMostrar column for their display text.
                    ControlUX.PonerValor(.Item(uxcmbModalidad.NombreCampo), uxcmbModalidad)
                    ControlUX.PonerValor(.Item(uxnudHorasPresenciales.NombreCampo), uxnudHorasPresenciales)
                    ControlUX.PonerValor(.Item(uxnudHorasDistancia.NombreCampo), uxnudHorasDistancia)
                    ControlUX.PonerValor(.Item(uxnudHorasTeleformacion.NombreCampo), uxnudHorasTeleformacion)
                    ControlUX.PonerValor(.Item(uxcmbMostrarEnPaginaWeb.NombreCampo), uxcmbMostrarEnPaginaWeb)
                    ControlUX.PonerValor(.Item(uxfndEntidadImpartidora.NombreCampo), .Item(uxfndEntidadImpartidora.NombreCampoMostrar), uxfndEntidadImpartidora)
                    ControlUX.PonerValor(.Item(uxfndCertificadoProfesionalidad.NombreCampo), .Item(uxfndCertificadoProfesionalidad.NombreCampoMostrar), uxfndCertificadoProfesionalidad)

                    ' Codigo is split at fixed positions: index 0 to 3, 5 to 7, and 9, skipping
                    ' index 4 and 8. For example, "ABCD-EFG-H" gives "ABCD", "EFG" and "H". A code
                    ' shorter than ten characters raises ArgumentOutOfRangeException, which ends
                    ' the load in the Catch below.
                    Dim CodigoCompleto As String = CStr(.Item("Codigo"))
                    uxtxtCodigo1.Text = CodigoCompleto.Substring(0, 4)
                    uxtxtCodigo2.Text = CodigoCompleto.Substring(5, 3)
                    uxtxtCodigo3.Text = CodigoCompleto.Substring(9, 1)

                End With
            Else
                uxcmbMostrarEnPaginaWeb.Valor = 0
                uxcmbMostrarEnServicioWeb.Valor = 0
            End If

            ' Calling the handlers directly runs their logic against the values just set. Both
            ' calls come after the If block, so they also cover the new-record case.
            uxcmbHomolagacionTelrivel_SelectedIndexChanged(Me, New System.EventArgs)
            uxcmbPublicarWebNovedades_SelectedIndexChanged(Me, New System.EventArgs)

            'Comprobamos archivos vinculados
            CompruebaDocumentos()

            'Cargamos examenes en combo
            ComunCF.Datos.CargaExamenes(uxcmbExamen)

            'Cargar Combos
            ComunCF.Datos.CargaTipos(uxcmbEnvio, ComunCF.Datos.TipoDefinicion.Envio)
            ComunCF.Datos.CargaDocentes(uxcmbDocente)

            'Cargamos combo Material
            myDataTableMaterial = Datos.Select("up_fx_Manuales_Select")

            ControlUX.CargaCombo(uxcmbTipoMaterial, "up_fx_TiposMateriales_Select", "NombreTipo", "IdTipoMaterial")

            'Cargamos Grid de módulos
            myDataTableModulos = Datos.Select("up_cf_Modulos_Select", "@IdOcupacionProfesional", Id)
            ' Each detail table is kept in a form field and bound with CargaGrid, and all three
            ' are filtered by the same Id.
            Recursos.Comun.ControlUX.CargaGrid(myDataTableModulos, uxgrdModulos)

            'Cargamos Grid de materiales semestre
            myDataTableMaterialesSemestre = Datos.Select("up_cf_MaterialesSemestre_Select", "@IdOcupacionProfesional", Id)
            Recursos.Comun.ControlUX.CargaGrid(myDataTableMaterialesSemestre, uxgrdMaterialesSemestre)

            'Cargamos Grid de docentes
            myDataTableDocentes = Datos.Select("up_cf_OcupacionesProfesionalesDocentes_Select", "@IdOcupacionProfesional", Id)
            Recursos.Comun.ControlUX.CargaGrid(myDataTableDocentes, uxgrdDocentes)

            ' CInt throws if a stored configuration value is not numeric. That stops the load
            ' before the material-type handler runs.
            iDiasEntregaMaterial = CInt(ComunCF.Datos.CargaValorConfiguracion("DiasFechaLimiteEnvioMaterialesDidacticos"))
            iDiasRetrasoAlta = CInt(ComunCF.Datos.CargaValorConfiguracion("DiasRetrasoAltaAlumno"))

            uxcmbTipoMaterial_SelectedIndexChanged(Me, New System.EventArgs)

        Catch ex As Exception
            ' Errors are logged and not rethrown, so the form stays open with whatever was filled
            ' before the failure.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
