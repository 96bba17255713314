' Edits a single contact between two parties: the one that carries it out (the "realizador") and
' the one it is associated with (the "asociado"). The class records start and end date-times,
' whether the contact was planned or done, and optionally times it live with a one-second timer.
' It also shows extra field sets, and when saved with a follow-up option it opens a new planned
' contact on close. The overridden hooks prefill and lock controls from the public properties,
' validate, pass extra save parameters, and write owner links and extra fields. bCargado gates
' field rebuilds until LoadTerminado finishes, and bGuardado, set in GuardarDatos, is what lets
' OnClosed create the follow-up.
Imports Recursos.Comun.ControlUX
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Declaraciones
Imports General.ComunGeneral
Imports System.Text

Public Class ContactosModiForm

    ''' <summary>
    ''' Qualified name of the search form for the realizer owner type, taken from the "Formulario"
    ''' column whenever that type changes. When it is empty, the finder's button handler exits
    ''' without doing anything.
    ''' </summary>
    Private sFormulario_Realizador As String
    ''' <summary>
    ''' Same as sFormulario_Realizador, but for the associated owner type; read by
    ''' uxfndPropietarioAsociado_ClickBoton.
    ''' </summary>
    Private sFormulario_Asociado As String
    ''' <summary>
    ''' Controls built for the contact-level extra field set in LoadTerminado, then handed back to
    ''' the validate and save helpers so they read the same controls.
    ''' </summary>
    Private myListCampos_Contacto As New List(Of CamposEspecificos)
    ''' <summary>
    ''' Controls for the extra field set that depends on the associated owner type. Built in
    ''' LoadTerminado and rebuilt by the associated-type handler once bCargado is true.
    ''' </summary>
    Private myListCampos_TipoContacto As New List(Of CamposEspecificos)
    ''' <summary>
    ''' Initialised empty and never reassigned in this form; passed unchanged to every
    ''' CamposEspecificos helper call.
    ''' </summary>
    Private sContraseña As String = String.Empty
    ''' <summary>
    ''' Stays False until LoadTerminado has built the extra field panels. Until then, the
    ''' associated-type handler leaves the type-dependent fields alone, so the first build happens
    ''' only in LoadTerminado.
    ''' </summary>
    Private bCargado As Boolean = False
    ''' <summary>
    ''' Becomes True only when GuardarDatos completes; OnClosed requires it before creating a
    ''' follow-up contact.
    ''' </summary>
    Private bGuardado As Boolean = False
    ''' <summary>
    ''' Drives the live duration label; PostInicializacion sets a 1000 ms interval and the Tick
    ''' handler, and only the Contador option starts it.
    ''' </summary>
    Private myTimer As New System.Windows.Forms.Timer

    ''' <summary>
    ''' Numeric values are compared with uxcmbTipoRecontacto's value, so that combo's values must
    ''' use these numbers: NoCrear 0, Personalizado 1, Mes1 2, Mes2 3, Mes3 4, Mes6 5, Mes12 6. For
    ''' example, a combo value of 4 maps to Mes3 and shifts the follow-up's dates by three months.
    ''' </summary>
    Private Enum eTipoCreacionRecontacto
        NoCrear = 0
        Personalizado
        Mes1
        Mes2
        Mes3
        Mes6
        Mes12
    End Enum

#Region " Variables Property "

    ''' <summary>
    ''' Preset associated owner type; when above 0, CargarControles selects it and disables the
    ''' combo. PostInicializacion also uses it to look up the contact-person owner type.
    ''' </summary>
    Private _IdTipoPropietario_Asociado As Integer
    Public Property IdTipoPropietario_Asociado() As Integer
        Get
            Return _IdTipoPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Asociado = Value
        End Set
    End Property

    ''' <summary>
    ''' Preset realizer owner type; when above 0, CargarControles selects and locks it unless
    ''' DesbloquearRealizador reopens it.
    ''' </summary>
    Private _IdTipoPropietario_Realizador As Integer
    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Realizador = Value
        End Set
    End Property

    ''' <summary>
    ''' Preset associated owner id; it only takes effect together with a type above 0, and then the
    ''' finder is filled and disabled.
    ''' </summary>
    Private _IdPropietario_Asociado As Integer
    Public Property IdPropietario_Asociado() As Integer
        Get
            Return _IdPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Asociado = Value
        End Set
    End Property

    ''' <summary>
    ''' Preset realizer owner id. The realizer type handler treats any non-zero value as set,
    ''' whereas CargarControles requires it to be above 0.
    ''' </summary>
    Private _IdPropietario_Realizador As Integer
    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Realizador = Value
        End Set
    End Property

    ''' <summary>
    ''' Recomputed by the recontact combo handler. It controls whether the follow-up type combo is
    ''' visible and is one of the conditions OnClosed checks before creating a follow-up.
    ''' </summary>
    Private _Recontacto As Boolean
    Public Property Recontacto() As Boolean
        Get
            Return _Recontacto
        End Get
        Set(ByVal Value As Boolean)
            _Recontacto = Value
        End Set
    End Property

    Private _IdSociedad As Integer = 0
    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal Value As Integer)
            _IdSociedad = Value
        End Set
    End Property

    ''' <summary>
    ''' When non-zero, CargarControles preselects this contact type.
    ''' </summary>
    Private _IdTipoContacto As Integer = 0
    Public Property IdTipoContacto() As Integer
        Get
            Return _IdTipoContacto
        End Get
        Set(ByVal Value As Integer)
            _IdTipoContacto = Value
        End Set
    End Property

    ''' <summary>
    ''' When non-zero, CargarControles preselects this classification. For a new contact, a later
    ''' owner change can replace it with the default classification.
    ''' </summary>
    Private _IdContactoClasificacion As Integer = 0
    Public Property IdContactoClasificacion() As Integer
        Get
            Return _IdContactoClasificacion
        End Get
        Set(ByVal Value As Integer)
            _IdContactoClasificacion = Value
        End Set
    End Property

    ''' <summary>
    ''' Re-enables the realizer controls after the prefill has locked them. It has no effect when Id
    ''' is above 0, because that check runs afterwards and locks them again.
    ''' </summary>
    Private _DesbloquearRealizador As Boolean = False
    Public Property DesbloquearRealizador() As Boolean
        Get
            Return _DesbloquearRealizador
        End Get
        Set(ByVal Value As Boolean)
            _DesbloquearRealizador = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, PostInicializacion relabels the save button to "Agregar", sets its tag to
    ''' "Anadir", and reloads the icons.
    ''' </summary>
    Private _BotonAgregar As Boolean = False
    Public Property BotonAgregar() As Boolean
        Get
            Return _BotonAgregar
        End Get
        Set(ByVal Value As Boolean)
            _BotonAgregar = Value
        End Set
    End Property

    ''' <summary>
    ''' Owner type used to filter the contact-person finder. When 0, PostInicializacion derives it
    ''' from the associated owner type.
    ''' </summary>
    Private _IdTipoPropietario_PersonaContacto As Integer
    Public Property IdTipoPropietario_PersonaContacto() As Integer
        Get
            Return _IdTipoPropietario_PersonaContacto
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_PersonaContacto = Value
        End Set
    End Property

    ''' <summary>
    ''' Owner id passed to PersonasContactoForm from the contact-person finder. When it is derived,
    ''' it is copied from IdPropietario_Asociado.
    ''' </summary>
    Private _IdPropietario_PersonaContacto As Integer
    Public Property IdPropietario_PersonaContacto() As Integer
        Get
            Return _IdPropietario_PersonaContacto
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_PersonaContacto = Value
        End Set
    End Property

    ''' <summary>
    ''' Id of the contact-level extra field set; 0 collapses the split container's Panel1.
    ''' </summary>
    Private _IdCampoEspecificoTipoPropietario_Contactos As Integer
    Public Property IdCampoEspecificoTipoPropietario_Contactos() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_Contactos
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietario_Contactos = Value
        End Set
    End Property

    ''' <summary>
    ''' Id of the extra field set that depends on the owner type; 0 collapses Panel2. If this and
    ''' the contact-level id sum to 0, the whole extra-fields group is hidden.
    ''' </summary>
    Private _IdCampoEspecificoTipoPropietario_TipoContacto As Integer
    Public Property IdCampoEspecificoTipoPropietario_TipoContacto() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_TipoContacto
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietario_TipoContacto = Value
        End Set
    End Property

    ''' <summary>
    ''' Switchboard call id. At 0 or below the calls panel is disabled; above 0 it takes precedence
    ''' over the panel's own call id in GuardarDatos.
    ''' </summary>
    Private _IdLlamadaCentralita As Integer = 0
    Public Property IdLlamadaCentralita() As Integer
        Get
            Return _IdLlamadaCentralita
        End Get
        Set(ByVal Value As Integer)
            _IdLlamadaCentralita = Value
        End Set
    End Property

    ''' <summary>
    ''' Phone number copied into the calls panel's text box when it is not null or empty.
    ''' </summary>
    Private _TelefonoLlamada As String
    Public Property TelefonoLlamada() As String
        Get
            Return _TelefonoLlamada
        End Get
        Set(ByVal Value As String)
            _TelefonoLlamada = Value
        End Set
    End Property

#End Region

#Region "Cargar controles"
    ''' <summary>
    ''' Applies the preset properties to the owner combos and finders, locks what was preset, and
    ''' sets up the calls panel.
    ''' </summary>
    Public Overrides Sub CargarControles()
        Try
            If IdSociedad <> 0 Then uxfndPropietario_Realizador.ParametrosSelect.Parametros.Add("@IdSociedad", IdSociedad)
            If IdTipoContacto <> 0 Then PonerValor(IdTipoContacto, uxcmbTipoContacto)
            If IdContactoClasificacion <> 0 Then PonerValor(IdContactoClasificacion, uxcmbClasificado)

            ' The finder's caption is taken from the owner type combo's current text.
            Me.uxfndPropietario_Asociado.Texto = Me.uxcmbTipoPropietario_Asociado.ComboBox.Text
            Me.uxfndPropietario_Realizador.Texto = Me.uxcmbTipoPropietario_Realizador.ComboBox.Text
            ' Clearing the selection makes the Valor assignment below a real change, which raises
            ' SelectedValueChanged. That handler configures the finder and, when an owner id is
            ' set, loads the DataTable that the lookup below reads.
            If Me.IdTipoPropietario_Asociado > 0 AndAlso Me.IdPropietario_Asociado > 0 Then Me.uxcmbTipoPropietario_Asociado.ComboBox.SelectedIndex = -1
            If Me.IdTipoPropietario_Realizador > 0 AndAlso Me.IdPropietario_Realizador > 0 Then Me.uxcmbTipoPropietario_Realizador.ComboBox.SelectedIndex = -1

            If Me.IdTipoPropietario_Asociado > 0 Then
                Me.uxcmbTipoPropietario_Asociado.Valor = Me.IdTipoPropietario_Asociado
                Me.uxcmbTipoPropietario_Asociado.Enabled = False
                If Me.IdPropietario_Asociado > 0 AndAlso Not Me.uxfndPropietario_Asociado.DataTable Is Nothing Then
                    Dim drPropietario As System.Data.DataRow

                    If Not Me.uxfndPropietario_Asociado.DataTable Is Nothing Then
                        ' Finds the row whose MiembroValor column equals the preset id and shows
                        ' its MiembroMostrar text. If no row matches, the text stays blank, but
                        ' Valor is still set below.
                        drPropietario = Recursos.Comun.Datos.CompruebaValorRegistro(Me.uxfndPropietario_Asociado.DataTable, Me.uxfndPropietario_Asociado.MiembroValor, Me.IdPropietario_Asociado)
                        If Not drPropietario Is Nothing Then Me.uxfndPropietario_Asociado.TextoTextBox = drPropietario(Me.uxfndPropietario_Asociado.MiembroMostrar)
                    End If

                    Me.uxfndPropietario_Asociado.Valor = Me.IdPropietario_Asociado
                    Me.uxfndPropietario_Asociado.Enabled = False

                End If
            End If
            If Me.IdTipoPropietario_Realizador > 0 Then
                Me.uxcmbTipoPropietario_Realizador.Valor = Me.IdTipoPropietario_Realizador
                Me.uxcmbTipoPropietario_Realizador.Enabled = False
                If Me.IdPropietario_Realizador > 0 AndAlso Not Me.uxfndPropietario_Realizador.DataTable Is Nothing Then
                    Dim drPropietario As System.Data.DataRow

                    If Not Me.uxfndPropietario_Realizador.DataTable Is Nothing Then
                        drPropietario = Recursos.Comun.Datos.CompruebaValorRegistro(Me.uxfndPropietario_Realizador.DataTable, Me.uxfndPropietario_Realizador.MiembroValor, Me.IdPropietario_Realizador)
                        If Not drPropietario Is Nothing Then Me.uxfndPropietario_Realizador.TextoTextBox = drPropietario(uxfndPropietario_Realizador.MiembroMostrar)
                    End If

                    Me.uxfndPropietario_Realizador.Valor = Me.IdPropietario_Realizador
                    Me.uxfndPropietario_Realizador.Enabled = False
                End If
            End If
            ' Runs after the prefill so that it can undo the realizer lock.
            If Me.DesbloquearRealizador Then
                Me.uxcmbTipoPropietario_Realizador.Enabled = True
                Me.uxfndPropietario_Realizador.Enabled = True
            End If
            ' Runs last, so an existing contact always keeps its realizer fixed, even when
            ' DesbloquearRealizador is True.
            If Me.Id > 0 Then
                Me.uxcmbTipoPropietario_Realizador.Enabled = False
                Me.uxfndPropietario_Realizador.Enabled = False
            End If
            If Me.IdLlamadaCentralita <= 0 Then Me.uxPanelLlamadas.Enabled = False
            If Not Recursos.Comun.Datos.IsNullOrNothingOrEmpty(Me.TelefonoLlamada) Then Me.uxPanelLlamadas.TextBoxTelefono.Text = Me.TelefonoLlamada
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[CargarControles]")
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()


        Try
            ' For a loaded row, PlanificadoRealizado 1 checks Realizado, and any other value,
            ' including null, checks Planificado. Each check fires its option handler. With no
            ' row, the recontact combo starts at 0.
            If Me.myDataTable.Rows.Count > 0 Then
                If CInt(Recursos.Comun.Datos.IsNull(Me.myDataTable.Rows(0)("PlanificadoRealizado"), 0)) = 1 Then
                    Me.uxoptRealizado.Checked = True
                Else
                    Me.uxoptPlanificado.Checked = True
                End If
            Else
                Me.uxcmbRecontacto.Valor = 0
            End If
            ' Shows the time pickers with up/down spinners instead of a drop-down calendar.
            Me.uxpckHoraInicio.DateTimePicker.ShowUpDown = True
            Me.uxpckHoraFin.DateTimePicker.ShowUpDown = True
            ' A new contact starts and ends now and defaults to the Emitido direction.
            If Me.Id = 0 Then
                PonerValor(Now, Me.uxpckHoraInicio)
                PonerValor(Now, Me.uxpckHoraFin)
                PonerValor(TiposEstadoContactos.Emitido, Me.uxcmbRecibidoEmitido)
            End If
            If Me.BotonAgregar Then
                Me.uxbtnGuardar.Text = "Agregar"
                Me.uxbtnGuardar.Tag = "Anadir"
                Recursos.Comun.ControlUX.CargaIconos(Me)
            End If

            ' Looks up the contact-person owner type that matches the associated owner type. Any
            ' failure is swallowed and leaves it at 0, so the finder gets no type filter.
            If Me.IdTipoPropietario_PersonaContacto = 0 Then
                Try
                    Dim drTipoPropietarioContacto As System.Data.DataRow
                    drTipoPropietarioContacto = Recursos.Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_PersonasContactoTiposPropietarios_Select", "@IdTipoPropietarioContacto", Me.IdTipoPropietario_Asociado)
                    If Not drTipoPropietarioContacto Is Nothing Then
                        Me.IdTipoPropietario_PersonaContacto = drTipoPropietarioContacto("IdTipoPropietarioPersonaContacto")
                        Me.IdPropietario_PersonaContacto = Me.IdPropietario_Asociado
                    End If
                Catch ex As Exception

                End Try

            End If
            If Me.IdTipoPropietario_PersonaContacto > 0 Then
                Me.uxfndPersonaContacto.ParametrosSelect.Parametros.Add("@IdTipoPropietario", Me.IdTipoPropietario_PersonaContacto)
            End If

            ' An existing contact cannot switch to the live counter.
            If Me.Id > 0 Then
                Me.uxoptContador.Enabled = False
            End If

            myTimer.Interval = 1000
            ' The handler is attached here, but only the Contador option starts the timer.
            AddHandler myTimer.Tick, AddressOf Timer_Tick
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    ' Propietarios Asociados
    Private Sub uxcmbTipoPropietarioAsociado_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario_Asociado.SelectedValueChanged
        ' When the associated owner type changes, reconfigures the associated finder from that
        ' type's configuration row. For a new contact, it also reloads the classification and
        ' typification lists.
        Dim drTipoPropietario As System.Data.DataRow
        Dim drsRegistroClasificado() As System.Data.DataRow
        Try
            ' Clears the previous owner, because an id from another type would not match the new
            ' lookup.
            Me.uxfndPropietario_Asociado.TextoTextBox = ""
            Me.uxfndPropietario_Asociado.Valor = 0
            ' The configuration row supplies the caption, filter parameter name, value and display
            ' column names, select procedure and search form for this owner type.
            drTipoPropietario = Recursos.Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", Me.uxcmbTipoPropietario_Asociado.Valor)
            If Not drTipoPropietario Is Nothing Then
                Me.uxfndPropietario_Asociado.Texto = drTipoPropietario("Nombre")
                Me.uxfndPropietario_Asociado.NombreParametroFiltrado = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("ParametroBuscar"), "")
                Me.uxfndPropietario_Asociado.MiembroValor = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("RegistroId"), "")
                Me.uxfndPropietario_Asociado.MiembroMostrar = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("RegistroMostrar"), "")
                Me.uxfndPropietario_Asociado.ProcSelect = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("ProcedimientoSelect"), "")
                ' With a preset owner id, the RegistroId column name is used as the parameter
                ' name, so the load returns just that owner's row.
                If Me.IdPropietario_Asociado > 0 Then
                    Me.uxfndPropietario_Asociado.ParametrosSelect.Parametros.Clear()
                    Me.uxfndPropietario_Asociado.ParametrosSelect.Parametros.Add(drTipoPropietario("RegistroId"), Me.IdPropietario_Asociado)
                    Me.uxfndPropietario_Asociado.CargaDatos()
                End If

                Me.sFormulario_Asociado = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("Formulario"), "")
            Else
                ' An unknown or empty type leaves the finder with no select procedure.
                Me.uxfndPropietario_Asociado.ProcSelect = String.Empty
            End If
            ' After the initial load, the type-dependent extra fields are rebuilt for the new
            ' type. A non-numeric type or a zero set id collapses Panel2 instead.
            If Me.bCargado Then
                If IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoContacto > 0 Then
                    Me.myListCampos_TipoContacto = CamposEspecificosCargarCampos(Me, Me.uxTableLayoutPanel_TipoContacto, Me.IdCampoEspecificoTipoPropietario_TipoContacto, CType(Me.uxcmbTipoPropietario_Asociado.Valor, Integer), Me.Id, sContraseña)
                    CamposEspecificosCargarDatos(Me, Me.myListCampos_TipoContacto, Me.uxTableLayoutPanel_TipoContacto, Me.IdCampoEspecificoTipoPropietario_TipoContacto, CType(Me.uxcmbTipoPropietario_Asociado.Valor, Integer), Me.Id, sContraseña)
                Else
                    Me.uxSplitContainer.Panel2Collapsed = True
                End If
            End If
            ' Applies only to new contacts. A null ValorNullableOfInteger compared with 0 yields
            ' Nothing, which If treats as False, so an empty selection skips this reload.
            If Me.Id = 0 Then
                Dim nRegistro As Int32 = 0
                If Me.uxcmbTipoPropietario_Asociado.ValorNullableOfInteger > nRegistro Then
                    ' Tipos de contacto
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Clear()
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@Activo", 1)
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@IdContactoTipoPropietario", Me.uxcmbTipoPropietario_Asociado.Valor)
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@IdTipoPropietarioRealizador", Me.uxcmbTipoPropietario_Realizador.Valor)
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@IdPropietarioRealizador", Me.uxfndPropietario_Realizador.Valor)
                    Me.uxcmbClasificado.CargaDatosAhora()
                    ' Picks the first row flagged PorDefecto=1. If rows are flagged 0, 1 and 1,
                    ' the second row is chosen; if none are flagged, the classification is left
                    ' unchanged.
                    drsRegistroClasificado = CType(Me.uxcmbClasificado.ComboBox.DataSource, Data.DataTable).Select("PorDefecto=1")
                    If drsRegistroClasificado.Length > 0 Then PonerValor(drsRegistroClasificado(0)("IdContactoClasificacion"), Me.uxcmbClasificado)

                    ' Tipificación de contacto
                    Me.uxfndTipificacionContacto.ParametrosSelect.Parametros.Clear()
                    Me.uxfndTipificacionContacto.ParametrosSelect.Parametros.Add("@Activo", 1)
                    Me.uxfndTipificacionContacto.ParametrosSelect.Parametros.Add("@IdContactoTipoPropietario", Me.uxcmbTipoPropietario_Asociado.Valor)
                    Me.uxfndTipificacionContacto.CargaDatosAhora()

                End If
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietarioAsociado_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the configured search form for the associated owner type in selection mode and copies
    ''' the chosen name and id into the finder.
    ''' </summary>
    Private Sub uxfndPropietarioAsociado_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Asociado.ClickBoton
        If Recursos.Comun.Datos.IsNullOrNothing(Me.sFormulario_Asociado, "") = "" Then Exit Sub
        Try
            Dim position As Int32
            Dim nombreEnsamblado As String

            Dim oObjeto As Object = Nothing
            Dim tArguments As Type = Nothing
            Dim oAssembly As System.Reflection.Assembly
            Dim nombreFormulario As String
            Dim oFormulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20
            Dim oFormulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda

            ' Splits at the last dot. For "Lib.Forms.Buscar", the position is 10, so the assembly
            ' is Mid(1, 9) = "Lib.Forms" and the form is Mid(11, 16 − 10) = "Buscar". Without a
            ' dot, the entry assembly is searched.
            position = InStrRev(Me.sFormulario_Asociado, ".")
            If position > 0 Then
                nombreEnsamblado = Mid(Me.sFormulario_Asociado, 1, position - 1)
                nombreFormulario = Mid(Me.sFormulario_Asociado, position + 1, Me.sFormulario_Asociado.Length - position)
                oAssembly = System.Reflection.Assembly.Load(nombreEnsamblado)
            Else
                nombreFormulario = Me.sFormulario_Asociado
                oAssembly = System.Reflection.Assembly.GetEntryAssembly()
            End If

            ' The helper fills oObjeto through its by-reference argument with an instance of the
            ' named form.
            Recursos.Comun.WindowsAPI.CogerObjetosParaInvocacion(oAssembly, oObjeto, tArguments, nombreFormulario, Nothing)
            ' Both casts are tried; the GalvaraFormBusqueda20 branch is used when it succeeds,
            ' otherwise the GalvaraFormBusqueda branch.
            oFormulario20 = TryCast(oObjeto, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
            oFormulario = TryCast(oObjeto, Recursos.Comun.ControlUX.GalvaraFormBusqueda)

            If Not oFormulario20 Is Nothing Then
                oFormulario20.ModoSeleccion = True
                ' ShowDialog blocks until the search form closes, so the selected name and id are
                ' read only after the user chooses.
                oFormulario20.ShowDialog()
                Me.uxfndPropietario_Asociado.TextoTextBox = oFormulario20.NombreRegistroSeleccionado
                Me.uxfndPropietario_Asociado.Valor = oFormulario20.IdRegistroSeleccionado
                oFormulario20.Dispose()

            Else
                oFormulario.ModoSeleccion = True
                oFormulario.ShowDialog()
                Me.uxfndPropietario_Asociado.TextoTextBox = oFormulario.NombreRegistroSeleccionado
                Me.uxfndPropietario_Asociado.Valor = oFormulario.IdRegistroSeleccionado
                oFormulario.Dispose()
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietarioAsociado_ClickBoton]")
        End Try
    End Sub

    ' Propietarios Realizadores
    Private Sub uxcmbTipoPropietarioRealizador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario_Realizador.SelectedValueChanged
        ' Same configuration steps as the associated-type handler, but without extra field
        ' rebuilds or list reloads. The classification reload for the realizer happens in
        ' IdSeleccionadoCambiado instead.
        Try
            Me.uxfndPropietario_Realizador.TextoTextBox = ""
            Me.uxfndPropietario_Realizador.Valor = 0
            Dim drTipoPropietario As System.Data.DataRow
            drTipoPropietario = Recursos.Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", Me.uxcmbTipoPropietario_Realizador.Valor)
            If Not drTipoPropietario Is Nothing Then
                Me.uxfndPropietario_Realizador.Texto = drTipoPropietario("Nombre")
                Me.uxfndPropietario_Realizador.NombreParametroFiltrado = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("ParametroBuscar"), "")
                Me.uxfndPropietario_Realizador.MiembroValor = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("RegistroId"), "")
                Me.uxfndPropietario_Realizador.MiembroMostrar = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("RegistroMostrar"), "")
                Me.uxfndPropietario_Realizador.ProcSelect = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("ProcedimientoSelect"), "")
                ' Any non-zero preset id filters the load to that realizer.
                If Me.IdPropietario_Realizador <> 0 Then
                    Me.uxfndPropietario_Realizador.ParametrosSelect.Parametros.Clear()
                    Me.uxfndPropietario_Realizador.ParametrosSelect.Parametros.Add(drTipoPropietario("RegistroId"), Me.IdPropietario_Realizador)
                    Me.uxfndPropietario_Realizador.CargaDatos()
                End If
                Me.sFormulario_Realizador = Recursos.Comun.Datos.IsNullOrNothing(drTipoPropietario("Formulario"), "")
            Else
                Me.uxfndPropietario_Realizador.ProcSelect = String.Empty
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietarioRealizador_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfndPropietarioRealizador_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Realizador.ClickBoton
        ' Same reflection-based launch as for the associated owner, but it writes to the realizer
        ' finder.
        If Recursos.Comun.Datos.IsNullOrNothing(Me.sFormulario_Realizador, "") = "" Then Exit Sub
        Try
            Dim position As Int32
            Dim nombreEnsamblado As String

            Dim oObjeto As Object = Nothing
            Dim tArguments As Type = Nothing
            Dim oAssembly As System.Reflection.Assembly
            Dim nombreFormulario As String
            Dim oFormulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20
            Dim oFormulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda

            position = InStrRev(Me.sFormulario_Realizador, ".")
            If position > 0 Then
                nombreEnsamblado = Mid(Me.sFormulario_Realizador, 1, position - 1)
                nombreFormulario = Mid(Me.sFormulario_Realizador, position + 1, Me.sFormulario_Realizador.Length - position)
                oAssembly = System.Reflection.Assembly.Load(nombreEnsamblado)
            Else
                nombreFormulario = Me.sFormulario_Realizador
                oAssembly = System.Reflection.Assembly.GetEntryAssembly()
            End If

            Recursos.Comun.WindowsAPI.CogerObjetosParaInvocacion(oAssembly, oObjeto, tArguments, nombreFormulario, Nothing)
            oFormulario20 = TryCast(oObjeto, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
            oFormulario = TryCast(oObjeto, Recursos.Comun.ControlUX.GalvaraFormBusqueda)

            If Not oFormulario20 Is Nothing Then
                oFormulario20.ModoSeleccion = True
                oFormulario20.ShowDialog()
                Me.uxfndPropietario_Realizador.TextoTextBox = oFormulario20.NombreRegistroSeleccionado
                Me.uxfndPropietario_Realizador.Valor = oFormulario20.IdRegistroSeleccionado
                oFormulario20.Dispose()

            Else
                oFormulario.ModoSeleccion = True
                oFormulario.ShowDialog()
                Me.uxfndPropietario_Realizador.TextoTextBox = oFormulario.NombreRegistroSeleccionado
                Me.uxfndPropietario_Realizador.Valor = oFormulario.IdRegistroSeleccionado
                oFormulario.Dispose()
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietarioRealizador_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the finder's data when the finder requests it.
    ''' </summary>
    Private Sub uxfndPropietario_Asociado_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Asociado.DatosNecesitados
        Try
            Me.uxfndPropietario_Asociado.CargaDatos()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Asociado_DatosNecesitados]")
        End Try
    End Sub

    Private Sub uxfndPropietario_Realizador_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Realizador.DatosNecesitados
        Try
            Me.uxfndPropietario_Realizador.CargaDatos()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Realizador_DatosNecesitados]")
        End Try
    End Sub

    ''' <summary>
    ''' For a new contact, choosing a realizer reloads the classifications with the same four
    ''' filters as the associated-type handler, so the default reflects both owners.
    ''' </summary>
    Private Sub uxfndPropietario_Realizador_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Realizador.IdSeleccionadoCambiado
        Dim drsRegistroClasificado() As System.Data.DataRow
        Try
            If Me.Id = 0 Then
                Dim nRegistro As Int32 = 0
                If Me.uxfndPropietario_Realizador.ValorNullableOfInteger > nRegistro Then
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Clear()
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@Activo", 1)
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@IdContactoTipoPropietario", Me.uxcmbTipoPropietario_Asociado.Valor)
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@IdTipoPropietarioRealizador", Me.uxcmbTipoPropietario_Realizador.Valor)
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@IdPropietarioRealizador", Me.uxfndPropietario_Realizador.Valor)
                    Me.uxcmbClasificado.CargaDatosAhora()
                    drsRegistroClasificado = CType(Me.uxcmbClasificado.ComboBox.DataSource, Data.DataTable).Select("PorDefecto=1")
                    If drsRegistroClasificado.Length > 0 Then PonerValor(drsRegistroClasificado(0)("IdContactoClasificacion"), Me.uxcmbClasificado)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Realizador_IdSeleccionadoCambiado]")
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether a follow-up can be created. It is allowed for an unsaved contact when the
    ''' combo is 1, or for a loaded one whose Rellamada is 0 or null and the combo is 1.
    ''' </summary>
    Private Sub uxcmRecontacto_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbRecontacto.SelectedValueChanged
        Try
            ' The data table is not yet available early in the form's life, so the handler exits.
            If Me.myDataTable Is Nothing Then Exit Sub
            If Me.myDataTable.Rows.Count <= 0 And CType(Me.uxcmbRecontacto.Valor, Int32) = 1 Then
                Me.Recontacto = True
            Else
                Dim bNoRellamar As Integer = 0
                ' A loaded row with Rellamada 1 keeps bNoRellamar at 0, which blocks the
                ' follow-up.
                If Me.myDataTable.Rows.Count > 0 AndAlso CType(Recursos.Comun.Datos.IsNull(Me.myDataTable.Rows(0)("Rellamada"), 0), Integer) = 0 Then bNoRellamar = 1
                ' This is a bitwise And of Integer and Boolean. 1 And True (−1) gives 1, which is
                ' true; 1 And False gives 0; and bNoRellamar 0 always gives 0.
                If bNoRellamar And CType(Me.uxcmbRecontacto.Valor, Int32) = 1 Then
                    Me.Recontacto = True
                Else
                    Me.Recontacto = False
                End If
            End If
            Me.uxcmbTipoRecontacto.Visible = Me.Recontacto
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxcmRecontacto_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Before the finder's search, hands it a new PersonasContactoForm scoped to the contact-person
    ''' owner type and id.
    ''' </summary>
    Private Sub uxfndPersonaContacto_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPersonaContacto.ClickBoton
        Try
            Dim oFormPersonaContacto As New PersonasContactoForm
            oFormPersonaContacto.IdTipoPropietario = Me.IdTipoPropietario_PersonaContacto
            oFormPersonaContacto.IdPropietario = Me.IdPropietario_PersonaContacto
            Me.uxfndPersonaContacto.ControlEnlazado = oFormPersonaContacto

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPersonaContacto_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the chosen contact person's display text into the free-text person field on both
    ''' selection and assignment.
    ''' </summary>
    Private Sub uxfndPersonaContacto_AsignacionCompletada(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPersonaContacto.IdSeleccionadoCambiado, uxfndPersonaContacto.AsignacionCompletada
        Me.uxtxtPersonaContacto.Valor = Me.uxfndPersonaContacto.TextoTextBox
    End Sub

    ''' <summary>
    ''' Builds and fills both extra field panels once loading finishes, then sets bCargado so later
    ''' owner type changes can rebuild the second panel.
    ''' </summary>
    Public Sub ContactosModiForm_LoadTerminado(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LoadTerminado
        Try
            If Me.IdCampoEspecificoTipoPropietario_Contactos > 0 Then
                Me.myListCampos_Contacto = CamposEspecificosCargarCampos(Me, Me.uxTableLayoutPanel_Contacto, Me.IdCampoEspecificoTipoPropietario_Contactos, 0, Me.Id, sContraseña)
                CamposEspecificosCargarDatos(Me, Me.myListCampos_Contacto, Me.uxTableLayoutPanel_Contacto, Me.IdCampoEspecificoTipoPropietario_Contactos, 0, Me.Id, sContraseña)
            Else
                Me.uxSplitContainer.Panel1Collapsed = True
            End If

            If IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoContacto > 0 Then
                Me.myListCampos_TipoContacto = CamposEspecificosCargarCampos(Me, Me.uxTableLayoutPanel_TipoContacto, Me.IdCampoEspecificoTipoPropietario_TipoContacto, CType(Me.uxcmbTipoPropietario_Asociado.Valor, Integer), Me.Id, sContraseña)
                CamposEspecificosCargarDatos(Me, Me.myListCampos_TipoContacto, Me.uxTableLayoutPanel_TipoContacto, Me.IdCampoEspecificoTipoPropietario_TipoContacto, CType(Me.uxcmbTipoPropietario_Asociado.Valor, Integer), Me.Id, sContraseña)
            Else
                Me.uxSplitContainer.Panel2Collapsed = True
            End If
            ' With no extra field sets at all, the group is hidden and the observations box is
            ' stretched to the group's bottom edge. For example, with a box top of 300 and a group
            ' top of 320 with height 180, the new height is 500 − 300 = 200.
            If ((Me.IdCampoEspecificoTipoPropietario_Contactos + Me.IdCampoEspecificoTipoPropietario_TipoContacto) = 0) Then
                Me.uxgbxCamposEspecificos.Visible = False
                Me.uxtxtObservaciones.Height = Me.uxgbxCamposEspecificos.Top + Me.uxgbxCamposEspecificos.Height - Me.uxtxtObservaciones.Top
            End If
            Me.bCargado = True
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ContactosModiForm_LoadTerminado]")
        End Try
    End Sub

    ''' <summary>
    ''' Stops and disposes the timer, then, after a save with a follow-up chosen, opens a new
    ''' planned contact prefilled from this one.
    ''' </summary>
    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        Dim oForm As New ContactosModiForm
        Try
            Me.myTimer.Stop()
            Me.myTimer.Dispose()
            MyBase.OnClosed(e)
            ' All four must hold: saved, Recontacto True, the recontact combo at 1, and a
            ' follow-up type other than NoCrear.
            If Me.bGuardado And Me.Recontacto AndAlso Me.uxcmbRecontacto.ValorNullableOfInteger = 1 AndAlso Me.uxcmbTipoRecontacto.ValorNullableOfInteger <> eTipoCreacionRecontacto.NoCrear Then
                ' Mete los datos del contacto anterior como recontacto
                oForm.Id = 0
                oForm.Recontacto = False
                ' These owner presets make the new form's CargarControles select and lock the same
                ' owners.
                oForm.IdTipoPropietario_Asociado = Recursos.Comun.Datos.IsNullOrNothing(Me.uxcmbTipoPropietario_Asociado.Valor, 0)
                oForm.IdTipoPropietario_Realizador = Recursos.Comun.Datos.IsNullOrNothing(Me.uxcmbTipoPropietario_Realizador.Valor, 0)
                oForm.IdPropietario_Asociado = Recursos.Comun.Datos.IsNullOrNothing(Me.uxfndPropietario_Asociado.Valor, 0)
                oForm.IdPropietario_Realizador = Recursos.Comun.Datos.IsNullOrNothing(Me.uxfndPropietario_Realizador.Valor, 0)
                ' A follow-up is always planned, and both options are disabled so that it stays
                ' planned.
                oForm.uxoptPlanificado.Checked = True
                oForm.uxoptPlanificado.Enabled = False
                oForm.uxoptRealizado.Enabled = False
                ' The finders receive both id and display text, so no lookup is needed to show the
                ' owner.
                PonerValor(Me.uxfndPropietario_Asociado.Valor, Me.uxfndPropietario_Asociado.TextoTextBox, oForm.uxfndPropietario_Asociado)
                PonerValor(Me.uxfndPropietario_Realizador.Valor, Me.uxfndPropietario_Realizador.TextoTextBox, oForm.uxfndPropietario_Realizador)
                PonerValor(Me.uxfndPersonaContacto.Valor, Me.uxfndPersonaContacto.TextoTextBox, oForm.uxfndPersonaContacto)
                PonerValor(Me.uxtxtPersonaContacto.Valor, oForm.uxtxtPersonaContacto)
                Dim oStringBuilder As New StringBuilder
                ' Observations start with the original start date-time in the "f" format, followed
                ' by the original observations on new lines.
                oStringBuilder.AppendLine(String.Format("Recontacto con origen el {0:f}", CDate(DateValue(Me.uxpckFechaInicio.Valor) & " " & TimeValue(Me.uxpckHoraInicio.Valor))))
                oStringBuilder.AppendLine(String.Format("Observaciones de origen:{0}{1}", vbCrLf, Me.uxtxtObservaciones.Valor))
                PonerValor(oStringBuilder.ToString, oForm.uxtxtObservaciones)
                PonerValor(Me.uxcmbTipoContacto.Valor, oForm.uxcmbTipoContacto)
                PonerValor(Me.uxcmbClasificado.Valor, oForm.uxcmbClasificado)
                ' Ahora calculamos la fecha de inicio/fin.
                Select Case Me.uxcmbTipoRecontacto.ValorNullableOfInteger
                    ' Shifts both dates by whole months. AddMonths clamps to the last valid day,
                    ' so the 31st moved into a 30-day month becomes the 30th. Personalizado has no
                    ' branch, so the new form keeps its own dates.
                    Case eTipoCreacionRecontacto.Mes1
                        PonerValor(Me.uxpckFechaInicio.Valor.AddMonths(1), oForm.uxpckFechaInicio)
                        PonerValor(Me.uxpckFechaFin.Valor.AddMonths(1), oForm.uxpckFechaFin)
                    Case eTipoCreacionRecontacto.Mes2
                        PonerValor(Me.uxpckFechaInicio.Valor.AddMonths(2), oForm.uxpckFechaInicio)
                        PonerValor(Me.uxpckFechaFin.Valor.AddMonths(2), oForm.uxpckFechaFin)
                    Case eTipoCreacionRecontacto.Mes3
                        PonerValor(Me.uxpckFechaInicio.Valor.AddMonths(3), oForm.uxpckFechaInicio)
                        PonerValor(Me.uxpckFechaFin.Valor.AddMonths(3), oForm.uxpckFechaFin)
                    Case eTipoCreacionRecontacto.Mes6
                        PonerValor(Me.uxpckFechaInicio.Valor.AddMonths(6), oForm.uxpckFechaInicio)
                        PonerValor(Me.uxpckFechaFin.Valor.AddMonths(6), oForm.uxpckFechaFin)
                    Case eTipoCreacionRecontacto.Mes12
                        PonerValor(Me.uxpckFechaInicio.Valor.AddMonths(12), oForm.uxpckFechaInicio)
                        PonerValor(Me.uxpckFechaFin.Valor.AddMonths(12), oForm.uxpckFechaFin)
                End Select
                ' Opens as a child of the main MDI form without blocking the closing form.
                oForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                oForm.Show()
                ' Assigned only after Show, once the new form has loaded its controls.
                oForm.uxfndTipificacionContacto.Valor = Me.uxfndTipificacionContacto.Valor
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[OnClosed]")
        End Try
    End Sub

#End Region

#Region "Validar datos"

    ''' <summary>
    ''' Checks the start date and both owners. Every check runs so that all errors show at once, and
    ''' each passing check clears its stale error. The extra field sets are validated only if those
    ''' basic checks pass.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            If String.IsNullOrEmpty(Me.uxpckFechaInicio.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxpckFechaInicio, "Por favor, introduzca una fecha.")
                ValidarDatos = False

            Else
                Me.uxErrorProvider.SetError(Me.uxpckFechaInicio, String.Empty)

            End If

            'Propietarios
            If String.IsNullOrEmpty(Me.uxfndPropietario_Realizador.TextBox.Text) Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Realizador, "Por favor, seleccione el registro que realiza el contacto.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Realizador, String.Empty)
            End If
            If String.IsNullOrEmpty(Me.uxfndPropietario_Asociado.TextBox.Text) Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Asociado, "Por favor, seleccione el registro al que se asocia el contacto.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Asociado, String.Empty)
            End If

            ' Campos específicos
            If ValidarDatos AndAlso Me.IdCampoEspecificoTipoPropietario_Contactos > 0 Then ValidarDatos = CamposEspecificosValidarDatos(Me.myListCampos_Contacto, Me.IdCampoEspecificoTipoPropietario_Contactos, 0, Me.Id, Me.uxErrorProvider, sContraseña)
            If ValidarDatos AndAlso IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoContacto > 0 Then ValidarDatos = CamposEspecificosValidarDatos(Me.myListCampos_TipoContacto, Me.IdCampoEspecificoTipoPropietario_TipoContacto, Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.uxErrorProvider, sContraseña)

        Catch ex As Exception
            ' An exception counts as invalid, so the save does not proceed on a failed check.
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
        End Try
    End Function


#End Region

#Region "Guardar datos"
    ''' <summary>
    ''' Adds the combined start and end date-times, status, identity and call id to the main save
    ''' parameters, then freezes the counter and marks the form as saved.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            ' Takes the date part from the date picker and the time part from the hour picker,
            ' joins them as text, and parses them back into one Date.
            enlaces.ParametrosExtra.Add("@Fecha", CDate(DateValue(Me.uxpckFechaInicio.Valor) & " " & TimeValue(Me.uxpckHoraInicio.Valor)))
            enlaces.ParametrosExtra.Add("@FechaFin", CDate(DateValue(Me.uxpckFechaFin.Valor) & " " & TimeValue(Me.uxpckHoraFin.Valor)))
            ' 1 for Realizado and 0 for Planificado, the same encoding PostInicializacion reads
            ' back.
            enlaces.ParametrosExtra.Add("@PlanificadoRealizado", IIf(Me.uxoptRealizado.Checked, 1, 0))
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            ' The preset call id wins; otherwise any call id the calls panel holds is used, and
            ' with neither, no parameter is sent.
            If Me.IdLlamadaCentralita > 0 Then
                enlaces.ParametrosExtra.Add("@IdLlamadaCentralita", Me.IdLlamadaCentralita)
            ElseIf Me.uxPanelLlamadas.IdLlamadaCentralita > 0 Then
                enlaces.ParametrosExtra.Add("@IdLlamadaCentralita", Me.uxPanelLlamadas.IdLlamadaCentralita)
            End If
            ' Stops the timer so the saved end time is not overwritten by a later tick.
            Me.myTimer.Stop()
            Me.bGuardado = True
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarDatos]")

        End Try
    End Sub

    ''' <summary>
    ''' After the main save, links both owners to the contact and saves the extra field values.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            Dim oParametros As Recursos.Comun.Datos.GestorParametros
            ' The link rows are written only when TipoApertura is 0 and AutoGuardar is on.
            If Me.TipoApertura = 0 And Me.AutoGuardar Then
                oParametros = New Recursos.Comun.Datos.GestorParametros
                oParametros.Add("@IdContactoPropietario", 0, ParameterDirection.Output)
                oParametros.Add("@IdContacto", Me.Id)
                oParametros.Add("@IdPropietario", Me.uxfndPropietario_Asociado.ValorNullableOfInteger)
                oParametros.Add("@IdTipoPropietario", Me.uxcmbTipoPropietario_Asociado.ValorNullableOfInteger)
                Recursos.Comun.Datos.Execute("up_Contactos_Propietarios_Insert", oParametros.Clonar)

                ' The same parameter set is reused for the realizer link by overwriting the owner
                ' id and type; each call is passed oParametros.Clonar.
                oParametros("@IdPropietario").Value = Me.uxfndPropietario_Realizador.ValorNullableOfInteger
                oParametros("@IdTipoPropietario").Value = Me.uxcmbTipoPropietario_Realizador.ValorNullableOfInteger
                Recursos.Comun.Datos.Execute("up_Contactos_Propietarios_Insert", oParametros.Clonar)
            End If

            ' Campos específicos
            If Me.IdCampoEspecificoTipoPropietario_Contactos > 0 Then CamposEspecificosGuardarDatos(Me.myListCampos_Contacto, Me.IdCampoEspecificoTipoPropietario_Contactos, 0, Me.Id, Me.uxErrorProvider, sContraseña, "")
            ' Mirrors the validation condition, so only a set that was built and validated is
            ' saved.
            If IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoContacto > 0 Then CamposEspecificosGuardarDatos(Me.myListCampos_TipoContacto, Me.IdCampoEspecificoTipoPropietario_TipoContacto, Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.uxErrorProvider, sContraseña, "")

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

#End Region

#Region "Planificado / Realizado / Manual / Contador"
    ''' <summary>
    ''' A planned contact cannot be timed live, so it forces Manual and disables Contador. Checking
    ''' Manual runs its handler, which stops the timer.
    ''' </summary>
    Private Sub uxoptPlanificado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptPlanificado.CheckedChanged
        Try
            If Me.uxoptPlanificado.Checked Then
                Me.uxoptContador.Enabled = False
                Me.uxoptManual.Checked = True
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxoptPlanificado_CheckedChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Marking a contact as done enables the counter and, for an existing contact that was planned,
    ''' stamps the start as now.
    ''' </summary>
    Private Sub uxoptRealizado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptRealizado.CheckedChanged
        Try
            If CType(uxoptRealizado.Checked, Boolean) Then
                ' An existing contact already stored as done keeps its recorded start time and
                ' exits early.
                If Me.Id > 0 AndAlso Not Me.myDataTable Is Nothing AndAlso Me.myDataTable.Rows.Count > 0 AndAlso CInt(Recursos.Comun.Datos.IsNull(Me.myDataTable.Rows(0)("PlanificadoRealizado"), 0)) = 1 Then Return
                If Me.Id > 0 Then
                    PonerValor(Today, Me.uxpckFechaInicio)
                    PonerValor(Now, Me.uxpckHoraInicio)
                End If
                Me.uxoptContador.Enabled = True
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxoptRealizado_CheckedChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Manual mode stops the timer, hides the duration label and returns editing of the end
    ''' date-time to the user.
    ''' </summary>
    Private Sub uxoptManual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptManual.CheckedChanged
        Try
            If CType(Me.uxoptManual.Checked, Boolean) Then
                Me.myTimer.Stop()
                Me.uxlblDuracion.Visible = False
                ' Moves the end pickers up 2 pixels, undoing the 2-pixel drop that Contador
                ' applies, so repeated toggles stay balanced.
                Me.uxpckFechaFin.Top -= 2
                Me.uxpckHoraFin.Top -= 2
                Me.uxpckFechaFin.Enabled = True
                Me.uxpckHoraFin.Enabled = True
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxoptManual_CheckedChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Counter mode starts the timer, shows the duration label, and locks the end date-time so that
    ''' the ticks set it.
    ''' </summary>
    Private Sub uxoptContador_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptContador.CheckedChanged
        Try
            If CType(Me.uxoptContador.Checked, Boolean) Then
                Me.myTimer.Start()
                Me.uxlblDuracion.Visible = True
                Me.uxpckFechaFin.Top += 2
                Me.uxpckHoraFin.Top += 2
                Me.uxpckFechaFin.Enabled = False
                Me.uxpckHoraFin.Enabled = False
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxoptContador_CheckedChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Each tick shows the time elapsed since the start date-time and sets the end to now. For 1
    ''' day 2 h 5 m 30 s, it shows "Duración : 1 días 2 horas 5 minutos"; for 3 m 7 s, it shows " 3
    ''' minutos 7 segundos".
    ''' </summary>
    Private Sub Timer_Tick()
        Dim tsDuracion As TimeSpan
        Dim dtAhora As DateTime
        dtAhora = Now
        tsDuracion = dtAhora.Subtract(CDate(DateValue(Me.uxpckFechaInicio.Valor) & " " & TimeValue(Me.uxpckHoraInicio.Valor)))
        Dim oStringBuilder As New StringBuilder("Duración :")
        ' Seconds appear only under one hour, and minutes are skipped when both hours and minutes
        ' are zero. For example, exactly 1 day gives " 1 días 0 horas".
        If tsDuracion.Days > 0 Then oStringBuilder.AppendFormat(" {0} días", tsDuracion.Days)
        If tsDuracion.Days > 0 Or tsDuracion.Hours > 0 Then oStringBuilder.AppendFormat(" {0} horas", tsDuracion.Hours)
        If tsDuracion.Hours > 0 Or tsDuracion.Minutes > 0 Then oStringBuilder.AppendFormat(" {0} minutos", tsDuracion.Minutes)
        If tsDuracion.Days = 0 And tsDuracion.Hours = 0 Then oStringBuilder.AppendFormat(" {0} segundos", tsDuracion.Seconds)
        Me.uxlblDuracion.Text = oStringBuilder.ToString
        oStringBuilder = Nothing
        ' Writing the end on every tick means a save records the moment the timer last ticked.
        PonerValor(Today, Me.uxpckFechaFin)
        PonerValor(Now, Me.uxpckHoraFin)
    End Sub
#End Region

End Class
