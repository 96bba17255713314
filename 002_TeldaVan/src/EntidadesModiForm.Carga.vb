' Prepares the entity edit form when it opens. It fills the lookup combos first, then shows or
' hides controls depending on whether the form is editing a client, a supplier or a training
' centre. Next it reads the entity's record and copies each column into its control. Last, it
' binds the province lists and the contact grids to the same Id. The consultant combo is filtered
' by the stored consultant before its value is set. Any exception goes to the error log instead of
' propagating, so a failure part-way leaves the form only partly filled.
#Region "Imports"

Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Imports RecursosCF.Declaraciones
Imports RecursosCF.ComunCF.Datos

Imports Recursos
Imports Recursos.Comun
Imports Recursos.Declaraciones

Imports General.GeneralData
Imports General.GeneralBL
Imports Facturacion.FacturacionData
#End Region

Partial Public Class EntidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region "Load"

    ''' <summary>
    ''' Runs once on MyBase.Load, and every step below depends on Id, TipoDefinicion and Tipo being
    ''' set before the form is shown.
    ''' </summary>
    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            CargaIconos(Me)

            ' The suggestion error provider uses the Bombilla16 bitmap from the global resource
            ' manager, converted to an icon.
            uxErrorProviderSugerencias.Icon = ConvierteBitmapAIcono(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Bombilla16"))

            ' The lookup combos are filled here, before the record is read, so the values copied
            ' from the row later have items to match.
            CargaTipos(uxcmbTipoDocumentoIdentificacion, TipoDefinicion.TipoDocumentoIdentificacion)
            CargaProvincias(uxcmbProvincia)
            CargaPaises(uxcmbPais)

            ' The picker starts unchecked with today's date, and it only changes if the row
            ' supplies FechaEnvioUsuario.
            uxpckFechaEnvioUsuario.Value = Today
            uxpckFechaEnvioUsuario.Checked = False

            ' The prescriptor query takes the entity's own Id as a parameter, so the parameter
            ' must be added before CargaDatosAhora runs the query.
            uxcmbPrescriptor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidad", Id))
            uxcmbPrescriptor.CargaDatosAhora()

            ' There is no Case Else, so any other definition type keeps the designer's visibility
            ' and an empty entity-type combo.
            Select Case TipoDefinicion
                Case TipoDefinicion.TipoEntidadCliente
                    uxGroupBox.Text = "Datos del cliente"

                    uxcmbPrescriptor.Visible = False

                    uxchkConsultorCliente.Visible = False

                    CargaTipos(uxcmbTipoEntidad, TipoDefinicion.TipoEntidadCliente)

                    ' The BasicPyme client link combo is filled and shown only when the global
                    ' BasicPyme link is enabled.
                    If GLOBAL_EnlaceBasicPyme Then
                        CargaCombo(uxcmbClienteBasicPyme, "up_bp_Clientes_Select", "NombreComercial", "IdCliente", True, True)
                        uxlblClienteBasicPyme.Visible = True
                        uxcmbClienteBasicPyme.Visible = True
                    End If


                    uxcmbExportable.Visible = True

                Case TipoDefinicion.TipoEntidadProveedor
                    uxGroupBox.Text = "Datos del proveedor"

                    CargaTipos(uxcmbTipoEntidad, TipoDefinicion.TipoEntidadProveedor)

                    If GLOBAL_EnlaceBasicPyme Then
                        CargaCombo(uxcmbProveedorBasicPyme, "up_bp_Proveedores_Select", "NombreComercial", "IdProveedor", True, True)
                        uxlblProveedorBasicPyme.Visible = True
                        uxcmbProveedorBasicPyme.Visible = True
                    End If

                    ' For RecluscoSocialLibertas the entity type is forced to that value and
                    ' locked; for AICO the assigned provinces are loaded only when editing an
                    ' existing entity (Id not 0).
                    If Tipo = TipoEntidad.RecluscoSocialLibertas Then
                        uxcmbTipoEntidad.SelectedValue = CInt(Tipo)
                        uxcmbTipoEntidad.Enabled = False
                    ElseIf (Tipo = TipoEntidad.AICO) And Not Id = 0 Then
                        'Cargamos las provincias dadas de alta para este usuario AICO
                        CargaProvincias(uxlstProvinciasAsignadas, Id)
                    End If

                    uxfndCliente.Visible = True
                    uxcmbConsultorClienteTelrivel.Visible = True

                ' Training centres show their provincial code and number fields, hide the user
                ' send date, and show the advisory-fee payer combo.
                Case TipoDefinicion.TipoEntidadCentroEstudio
                    uxGroupBox.Text = "Datos del centro de formación"

                    CargaTipos(uxcmbTipoEntidad, TipoDefinicion.TipoEntidadCentroEstudio)

                    uxlblIdentificadorCentroFormacion.Visible = True
                    uxtxtCodigoProvinciaIdentificadorCentroFormacion.Visible = True
                    uxtxtNumeroIdentificadorCentroFormacion.Visible = True

                    uxlblFechaEnvioUsuario.Visible = False
                    uxpckFechaEnvioUsuario.Visible = False

                    uxcmbPagadorAsesoria.Visible = True
            End Select

            ' Sets up the balloon style for the logo warning tooltip; its text is not set here.
            With myToolTipLogoEntidad
                .IsBalloon = True
                .ToolTipIcon = ToolTipIcon.Warning
                .ToolTipTitle = "Aviso sobre el logotipo"

            End With

            uxErrorProviderLogoEntidad.Icon = ConvierteBitmapAIcono(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Bombilla16"))


            ' Cargamos la anchura máxima del logotipo
            iAnchuraMaximaLogotipoEntidad = CInt(CargaValorConfiguracion("AnchuraMaximaLogotipoEntidad"))
            ' The logo box width becomes the configured maximum and its height is kept. For
            ' example, a setting of 200 gives a box 200 pixels wide. A non-numeric setting makes
            ' CInt throw and ends the load in the Catch.
            uxPictureBoxLogotipo.Size = New System.Drawing.Size(iAnchuraMaximaLogotipoEntidad, uxPictureBoxLogotipo.Size.Height)

            ' These handlers are attached on every load. Province, country and the two
            ' partner-company combos share the same typing and lost-focus behaviour.
            AddHandler uxcmbProvincia.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbProvincia.LostFocus, AddressOf ComboSeleccionaSiempre
            AddHandler uxcmbPais.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbPais.LostFocus, AddressOf ComboSeleccionaSiempre
            AddHandler uxcmbIdEntidadEmpresaColaboradora.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbIdEntidadEmpresaColaboradora.LostFocus, AddressOf ComboSeleccionaSiempre
            AddHandler uxcmbIdEntidadEmpresaColaboradoraPrograma.KeyPress, AddressOf ComboEscribe
            AddHandler uxcmbIdEntidadEmpresaColaboradoraPrograma.LostFocus, AddressOf ComboSeleccionaSiempre

            ' @MostrarLogotipo = 1 asks the select procedure to include the logo column that is
            ' read further down.
            myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreId, CStr(Id), "@MostrarLogotipo", 1)

            ' When no row comes back, every field keeps its default and only the province lists
            ' and grids below are prepared.
            If myDataTable.Rows.Count > 0 Then
                Dim _Row As DataRow = myDataTable.Rows(0)

                PonerValor(_Row("NombreComercial"), uxtxtNombreComercial)
                PonerValor(_Row("RazonSocial"), uxtxtRazonSocial)
                PonerValor(_Row("IdTipoDocumentoIdentificacion"), uxcmbTipoDocumentoIdentificacion)
                PonerValor(_Row("DocumentoIdentificacion"), uxtxtDocumentoIdentificacion)
                PonerValor(_Row("Direccion"), uxtxtDireccion)
                PonerValor(_Row("Poblacion"), uxtxtPoblacion)
                PonerValor(_Row("CodigoPostal"), uxtxtCodigoPostal)
                ' The Tag keeps the postal code as loaded, or an empty string when it is DBNull,
                ' so it can be compared later with what the user types.
                uxtxtCodigoPostal.Tag = IIf(_Row("CodigoPostal") IsNot System.DBNull.Value, _Row("CodigoPostal"), String.Empty)
                PonerValor(_Row("IdProvincia"), uxcmbProvincia)
                PonerValor(_Row("IdPais"), uxcmbPais)
                PonerValor(_Row("DocumentoIdentificacionRepresentante"), uxtxtDocumentoIdentificacionRepresentante)
                PonerValor(_Row("Representante"), uxtxtRepresentante)
                PonerValor(_Row("CargoRepresentante"), uxtxtCargoRepresentante)
                PonerValor(_Row("Observaciones"), uxtxtObservaciones)
                PonerValor(_Row("IdTipoEntidad"), uxcmbTipoEntidad)
                PonerValor(_Row("IdEntidadEmpresaColaboradora"), uxcmbIdEntidadEmpresaColaboradora)
                PonerValor(_Row("IdEntidadEmpresaColaboradoraPrograma"), uxcmbIdEntidadEmpresaColaboradoraPrograma)
                PonerValor(_Row("MarcoColaboracion"), uxchkMarcoColaboracion)
                PonerValor(_Row("ComunicarAcuerdoMarcoRecibido"), uxchkComunicarAcuerdoMarcoRecibido)
                PonerValor(_Row("EnvioAcuerdoMarcoFirmado"), uxchkEnvioAcuerdoMarcoFirmado)
                PonerValor(_Row("Logotipo"), uxPictureBoxLogotipo)
                PonerValor(_Row("CodigoProvinciaIdentificadorCentroFormacion"), uxtxtCodigoProvinciaIdentificadorCentroFormacion)
                PonerValor(_Row("NumeroIdentificadorCentroFormacion"), uxtxtNumeroIdentificadorCentroFormacion)

                PonerValor(_Row("IdProveedorBasicPyme"), uxcmbProveedorBasicPyme)
                PonerValor(_Row("IdClienteBasicPyme"), uxcmbClienteBasicPyme)

                PonerValor(_Row("FechaEnvioUsuario"), uxpckFechaEnvioUsuario)

                PonerValor(_Row("CccEntidad"), uxtxtCccEntidad)
                PonerValor(_Row("CccOficina"), uxtxtCccOficina)
                PonerValor(_Row("CccDigitosControl"), uxtxtCccDigitosControl)
                PonerValor(_Row("CccNumeroCuenta"), uxtxtCccNumeroCuenta)

                PonerValor(_Row("Exportable"), uxcmbExportable)

                ' Rellemamos el IBAN
                PonerValor(_Row("Iban"), uxPanelIban)

                PonerValor(_Row("IdPrescriptor"), uxcmbPrescriptor)
                PonerValor(_Row("ConsultorCliente"), uxchkConsultorCliente)

                PonerValor(_Row("IdCentroFormacionPagadorComisionAsesoria"), uxcmbPagadorAsesoria)

                ' IdConsultor del cliente
                IdConsultorModi = IsNullOrNothing(_Row("IdConsultor"), 0)
                ' The stored consultant (0 when null) is passed to the consultant query before
                ' loading, and only then is the combo's value set from the row.
                uxcmbConsultor.ParametrosSelect.Add(New SqlParameter("@IdConsultorModi", IdConsultorModi))
                uxcmbConsultor.CargaDatosAhora()

                PonerValor(_Row("IdConsultor"), uxcmbConsultor)

                ' The logo is validated only when the row actually held an image.
                If uxPictureBoxLogotipo.Image IsNot Nothing Then
                    ValidacionImagen()
                End If

                ' Datos del cliente
                uxfndCliente.Enabled = False

                ' A linked client is shown in the finder. Its record is then fetched again through
                ' the finder's own procedure, and only if that finds a row does the consultant
                ' also go into the client's consultant combo.
                If Not IsDBNull(_Row("IdCliente")) Then
                    Dim _Row2 As DataRow

                    PonerValor(_Row("IdCliente"), _Row("Cliente"), uxfndCliente)
                    _Row2 = Recursos.Comun.Datos.SelectRegistro(uxfndCliente.ProcSelect, uxfndCliente.NombreParametro, uxfndCliente.Valor)

                    If _Row2 IsNot Nothing Then
                        PonerValor(_Row("IdConsultor"), uxcmbConsultorClienteTelrivel)
                    End If
                End If
            End If


            ' The available list gets every province, while the assigned list is bound to the
            ' provinces for this Id. Both are bound whether or not a record was found.
            myDataTableProvinciasDisponibles = CargaProvincias()
            uxlstProvinciasDisponibles.DataSource = myDataTableProvinciasDisponibles
            uxlstProvinciasDisponibles.DisplayMember = "Nombre"
            uxlstProvinciasDisponibles.ValueMember = "IdProvincia"

            myDataTableProvinciasAsignadas = CargaProvincias(Id)
            uxlstProvinciasAsignadas.DataSource = myDataTableProvinciasAsignadas
            uxlstProvinciasAsignadas.DisplayMember = "Nombre"
            uxlstProvinciasAsignadas.ValueMember = "IdProvincia"

            ' Datos de MultiDataGridView
            uxgrdTelefonoFijo.ParametrosSelect.Parametros("@IdPropietario").Value = Me.Id
            ' Every contact grid (phones, fax, email, web, contact persons) is filtered by the
            ' same owner Id.
            uxgrdTelefonoMovil.ParametrosSelect.Parametros("@IdPropietario").Value = Me.Id
            uxgrdFax.ParametrosSelect.Parametros("@IdPropietario").Value = Me.Id
            uxgrdEmail.ParametrosSelect.Parametros("@IdPropietario").Value = Me.Id
            uxgrdPaginaWeb.ParametrosSelect.Parametros("@IdPropietario").Value = Me.Id
            uxgrdPersonaContacto.ParametrosSelect.Parametros("@IdPropietario").Value = Me.Id

            ' The owner type is Entidad in each grid, so the shared contact data is read as
            ' belonging to an entity and not to another kind of owner.
            uxgrdTelefonoFijo.ParametrosSelect.Parametros("@IdTipoPropietario").Value = TipoPropietario.Entidad
            uxgrdTelefonoMovil.ParametrosSelect.Parametros("@IdTipoPropietario").Value = TipoPropietario.Entidad
            uxgrdFax.ParametrosSelect.Parametros("@IdTipoPropietario").Value = TipoPropietario.Entidad
            uxgrdEmail.ParametrosSelect.Parametros("@IdTipoPropietario").Value = TipoPropietario.Entidad
            uxgrdPaginaWeb.ParametrosSelect.Parametros("@IdTipoPropietario").Value = TipoPropietario.Entidad
            uxgrdPersonaContacto.ParametrosSelect.Parametros("@IdTipoPropietario").Value = TipoPropietario.Entidad

        Catch ex As Exception
            ' The handler name is passed as a tag in the log, and the True flag is passed on to
            ' the logger.
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PlantillaModiForm_Load]")
        End Try

    End Sub


#End Region

End Class
