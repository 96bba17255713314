' Edit form for one member of a campaign: it configures the document panel and the "added by"
' combo from ModuloCampañasForm.Config, fills the document and address panels from the first row
' of myDataTable, locks or presets the campaign depending on whether the record already exists,
' validates campaign and name, and passes the document and address values to the save links. When
' the loaded member has an owner type and a document, it finds a search form by name in the
' owner-type row, creates it by reflection, embeds it and runs a search filtered by that document.
' PreInicializacion loads the "added by" combo so that PostInicializacion can select the current
' user in it.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Declaraciones
Imports Recursos.TextBoxI
Imports Recursos.Comun.Textos

Public Class ModuloCampañasIntegrantesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Private sFormulario_Personal As String

    ''' <summary>
    ''' Campaign set by the caller; it is only used for new records, where a value above 0
    ''' preselects and locks the campaign combo, while 0 leaves the combo free.
    ''' </summary>
    Private _IdCampaña As Integer
    Public Property IdCampaña() As Integer
        Get
            Return _IdCampaña
        End Get
        Set(ByVal value As Integer)
            _IdCampaña = value
        End Set
    End Property

#Region "Formularios: Inicializaciones, comprobaciones previas, guardar datos, salir, sobreescritura de datos"

    ''' <summary>
    ''' Document-type ids that are DBNull in the config are skipped, so the panel keeps its own
    ''' values for them. Any exception is logged and the remaining steps are skipped.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            With ModuloCampañasForm.Config.instance
                If Not IsDBNull(.getValue("IdTipoDni")) Then uxpnlDocumento.IdTipoDni = .getValue("IdTipoDni")
                If Not IsDBNull(.getValue("IdTipoCif")) Then uxpnlDocumento.IdTipoCif = .getValue("IdTipoCif")
                If Not IsDBNull(.getValue("IdTipoNie")) Then uxpnlDocumento.IdTipoNie = .getValue("IdTipoNie")
                If Not IsDBNull(.getValue("IdTipoPasaporte")) Then uxpnlDocumento.IdTipoPasaporte = .getValue("IdTipoPasaporte")
                If Not IsDBNull(.getValue("IdTipoOtros")) Then uxpnlDocumento.IdTipoOtros = .getValue("IdTipoOtros")
                If Not IsDBNull(.getValue("IdTipoSinAsignar")) Then uxpnlDocumento.IdTipoSinAsignar = .getValue("IdTipoSinAsignar")

                ' A DBNull config value becomes an empty string through ToString.
                uxcmbAñadidoPor.ProcSelect = .getValue("Personal_ProcSelect").ToString
                uxcmbAñadidoPor.MiembroValor = .getValue("Personal_RegistroId").ToString
                uxcmbAñadidoPor.MiembroMostrar = .getValue("Personal_RegistroNombre").ToString
                uxcmbAñadidoPor.AutoCargarDatos = True
                ' Loaded right away so that PostInicializacion can select GLOBAL_IdUsuario among
                ' rows that already exist.
                uxcmbAñadidoPor.CargaDatosAhora()
            End With
        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    Public Overrides Sub CargarControles()
        Try
            ' Only the first row is read; an empty table, as for a new member, leaves both panels
            ' as they are.
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    'PanelDocumento
                    PonerValor(.Item("IdTipoDocumento"), uxpnlDocumento.ComboBoxTipoDocumento)
                    PonerValor(.Item("Documento"), uxpnlDocumento.TextBoxDocumento)
                    'PanelDireccion
                    PonerValor(.Item("Direccion"), uxPanelDireccion.TextBoxDireccion)
                    PonerValor(.Item("IdPais"), uxPanelDireccion.ComboBoxPais)
                    PonerValor(.Item("CodigoPostal"), uxPanelDireccion.TextBoxCodigoPostal)
                    PonerValor(.Item("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                    PonerValor(.Item("Poblacion"), uxPanelDireccion.TextBoxPoblacion)
                End With
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[CargarControles]")
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' For an existing member the campaign cannot change, and the data panel stays editable
            ' only while IdTipoPropietario is DBNull. A member with an owner type keeps that data
            ' read-only here.
            If Id > 0 Then
                uxcmbCampaña.Enabled = False
                uxpnlDatos.Enabled = IsDBNull(myDataTable.Rows(0).Item("IdTipoPropietario"))
            Else
                If IdCampaña > 0 Then
                    PonerValor(IdCampaña, uxcmbCampaña)
                    uxcmbCampaña.Enabled = False
                End If

                'Si el usuario conectado es un personal, se asigna por defecto al formulario de integrantes
                If GLOBAL_IdTipoUsuario = CInt(Datos.IsNull(ModuloCampañasForm.Config.instance.getValue("IdTipoUsuarioPersonal"), 0)) AndAlso GLOBAL_IdUsuario > 0 Then
                    PonerValor(GLOBAL_IdUsuario, uxcmbAñadidoPor)
                End If
            End If

            ' Runs for both new and existing records; for a new one the table is empty and only
            ' the observations box is resized.
            CargarFormularioBusquedaIntegrante()
        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Starts as valid; each failed check sets its error text and clears the flag, and each
            ' passing check clears the error shown for that control.
            ValidarDatos = True

            ' Relational operators evaluate left to right, so this reads (value > 0) = False: a
            ' null campaign becomes 0 and fails, as does any value of 0 or less.
            If uxcmbCampaña.ValorNullableOfInteger.GetValueOrDefault() > 0 = False Then
                uxErrorProvider.SetError(uxcmbCampaña, "Por favor, seleccione una campaña.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbCampaña, String.Empty)
            End If

            ' Only null or empty fails, so a name of spaces is accepted. The Exit Function has no
            ' effect on the outcome because this is the last check.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

        Catch ex As Exception
            ' An exception during validation counts as invalid data, so the save is blocked.
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            ' A blank document always saves the unassigned type, whatever the combo shows. For
            ' example, with "DNI" selected and empty text, IdTipoSinAsignar is stored.
            If String.IsNullOrEmpty(uxpnlDocumento.TextBoxDocumento.Text) = True Then
                enlaces.Add("IdTipoDocumento", "@IdTipoDocumento").Valor = uxpnlDocumento.IdTipoSinAsignar
            Else
                enlaces.Add("IdTipoDocumento", "@IdTipoDocumento").Valor = uxpnlDocumento.ComboBoxTipoDocumento.SelectedValue
            End If

            enlaces.Add("Documento", "@Documento").Valor = uxpnlDocumento.TextBoxDocumento.Text

            enlaces.Add("Direccion", "@Direccion").Valor = uxPanelDireccion.TextBoxDireccion.Text
            enlaces.Add("IdPais", "@IdPais").Valor = uxPanelDireccion.ComboBoxPais.SelectedValue
            enlaces.Add("CodigoPostal", "@CodigoPostal").Valor = uxPanelDireccion.TextBoxCodigoPostal.Text
            enlaces.Add("IdProvincia", "@IdProvincia").Valor = uxPanelDireccion.ComboBoxProvincia.SelectedValue
            enlaces.Add("Poblacion", "@Poblacion").Valor = uxPanelDireccion.TextBoxPoblacion.Text

            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatos]")
        End Try
    End Sub

    Private Sub uxcmbCampaña_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbCampaña.SelectedValueChanged
        Try
            'Estado
            uxcmbEstadoIntegrante.ParametrosSelect.Parametros.Clear()
            uxcmbEstadoIntegrante.ParametrosSelect.Parametros.Add("@IdCampaña", uxcmbCampaña.Valor)
            uxcmbEstadoIntegrante.CargaDatosAhora()

            'Personal
            uxcmbPersonal.ParametrosSelect.Parametros.Clear()
            uxcmbPersonal.ParametrosSelect.Parametros.Add("@IdCampaña", uxcmbCampaña.Valor)
            uxcmbPersonal.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbCampaña_SelectedValueChanged]")
        End Try
    End Sub

#End Region

#Region "Formulario de Búsqueda"

    ''' <summary>
    ''' The search area is built only for a loaded member that has both an owner type and a
    ''' document; if either is missing, the group box is left as designed.
    ''' </summary>
    Private Sub CargarFormularioBusquedaIntegrante()
        Try
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    If IsDBNull(.Item("IdTipoPropietario")) = False AndAlso _
                        IsDBNull(.Item("Documento")) = False Then
                        uxgbxBusqueda.Text = .Item("TipoPropietario").ToString
                        ' The owner-type row supplies the search form's name and the name of that
                        ' form's property that receives the document. If either is empty, nothing
                        ' is embedded.
                        Dim drTipoPropietario As DataRow = Datos.SelectRegistro("up_cp_TiposPropietarios_Select", "@IdTipoPropietario", .Item("IdTipoPropietario"))
                        If drTipoPropietario IsNot Nothing AndAlso _
                            Datos.IsNullOrNothingOrEmpty(drTipoPropietario.Item("FormularioBusqueda")) = False AndAlso _
                            Datos.IsNullOrNothingOrEmpty(drTipoPropietario.Item("FormularioBusquedaPropiedadFiltroDocumento")) = False Then
                            Dim FormularioBusquedaIntegrante As ControlUX.GalvaraFormBusqueda20

                            'Cargamos el formulario desde una referencia externa.
                            Dim sFormulario As String = drTipoPropietario.Item("FormularioBusqueda").ToString
                            Dim DLLObjeto As System.Reflection.Assembly = Nothing
                            Dim objeto As Object = Nothing
                            Dim tipo As Type = Nothing
                            ' The name is split at its last dot into assembly and type. For
                            ' example, "Ensamblado.MiForm" has its dot at 11, so DLL is
                            ' "Ensamblado" (characters 1 to 10) and Formulario is "MiForm" (6
                            ' characters from 12). Names with more dots keep all but the last part
                            ' as the assembly.
                            Dim iIndicePunto As Integer = InStrRev(sFormulario, ".")
                            Dim DLL As String = Nothing
                            Dim Formulario As String = Nothing
                            If iIndicePunto > 0 Then
                                DLL = Mid(sFormulario, 1, iIndicePunto - 1)
                                Formulario = Mid(sFormulario, iIndicePunto + 1, sFormulario.Length - iIndicePunto)
                                DLLObjeto = Reflection.Assembly.Load(DLL)
                            Else
                                'El formulario es propio de la aplicación.
                                Formulario = sFormulario
                                ' A name without a dot is looked up in the application's own entry
                                ' assembly.
                                DLLObjeto = Reflection.Assembly.GetEntryAssembly
                            End If

                            ' objeto and tipo start as Nothing, and only objeto is read after the
                            ' call.
                            Call WindowsAPI.CogerObjetosParaInvocacion(DLLObjeto, objeto, tipo, Formulario, Nothing)
                            ' If the created object is not a GalvaraFormBusqueda20, the search
                            ' box stays hidden.
                            FormularioBusquedaIntegrante = TryCast(objeto, ControlUX.GalvaraFormBusqueda20)
                            If Not FormularioBusquedaIntegrante Is Nothing Then
                                ' The filter property is found by name on the created form's type
                                ' and set to the member's document. If no property has that name,
                                ' GetProperty returns Nothing, the call throws and the outer Catch
                                ' logs it.
                                uxgbxBusqueda.Visible = True

                                'Pasamos el documento del integrante a la propiedad de filtro del formulario de búsqueda
                                FormularioBusquedaIntegrante.GetType().GetProperty(drTipoPropietario.Item("FormularioBusquedaPropiedadFiltroDocumento").ToString()).SetValue(FormularioBusquedaIntegrante, .Item("Documento"), Nothing)

                                'Hay que comprobar si se establece búsqueda por punteos, criterios o punteos avanzados
                                AcoplarFormularioAControl(uxgbxBusqueda, FormularioBusquedaIntegrante)
                                ' The campaign's marker for this owner type chooses which search
                                ' module is used: that module gets the marker as active and the
                                ' other two are turned off. With no marker row, or a marker type
                                ' outside these three, the form keeps its defaults.
                                Dim drMarcador As DataRow = Datos.SelectRegistro("up_cp_Campañas_Marcadores_Select", "@IdCampaña", .Item("IdCampaña"), "@IdTipoPropietario", .Item("IdTipoPropietario"))
                                If drMarcador IsNot Nothing Then
                                    Select Case CInt(drMarcador.Item("IdTipoMarcador"))
                                        Case Comun.Marcadores.TipoMarcador.Punteos
                                            FormularioBusquedaIntegrante.myInformacionPunteos.MarcadorActivo = New KeyValuePair(Of Integer, String)(CInt(drMarcador.Item("IdMarcador")), drMarcador.Item("Marcador").ToString)
                                            FormularioBusquedaIntegrante.myInformacionCriterios.ModuloActivo = False
                                            FormularioBusquedaIntegrante.myInformacionPunteosAvanzados.ModuloActivo = False
                                        Case Comun.Marcadores.TipoMarcador.Criterios
                                            FormularioBusquedaIntegrante.myInformacionPunteos.ModuloActivo = False
                                            FormularioBusquedaIntegrante.myInformacionCriterios.MarcadorActivo = New KeyValuePair(Of Integer, String)(CInt(drMarcador.Item("IdMarcador")), drMarcador.Item("Marcador").ToString)
                                            FormularioBusquedaIntegrante.myInformacionPunteosAvanzados.ModuloActivo = False
                                        Case Comun.Marcadores.TipoMarcador.PunteosAvanzados
                                            FormularioBusquedaIntegrante.myInformacionPunteos.ModuloActivo = False
                                            FormularioBusquedaIntegrante.myInformacionCriterios.ModuloActivo = False
                                            FormularioBusquedaIntegrante.myInformacionPunteosAvanzados.MarcadorActivo = New KeyValuePair(Of Integer, String)(CInt(drMarcador.Item("IdMarcador")), drMarcador.Item("Marcador").ToString)
                                    End Select
                                End If
                                FormularioBusquedaIntegrante.ToolStripContainer.BottomToolStripPanelVisible = False
                                ' The filter and search wait for Shown so they run on a displayed
                                ' form whose document filter and marker are already set; Filtrar
                                ' runs before Buscar.
                                AddHandler FormularioBusquedaIntegrante.Shown, Sub()
                                                                                   'Aplicamos el filtro y lanzamos la búsqueda
                                                                                   FormularioBusquedaIntegrante.Filtrar(Nothing, Nothing)
                                                                                   FormularioBusquedaIntegrante.Buscar(Nothing, Nothing)
                                                                               End Sub
                            End If
                        End If
                    End If
                End With
            Else
                ' With no loaded row, the observations box grows by the search group box's height
                ' to fill its space.
                uxtxtObservaciones.Height += uxgbxBusqueda.Height
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[CargarBuscador]")
        End Try

    End Sub


#End Region
End Class
