' Runs the client search form. It sets up the toolbar and grid before the form loads, presets
' filters after it loads and may start a search at once, builds the stored-procedure parameters
' and filter text for each search, and colours the result rows afterwards. The public properties
' pick the start mode in PostInicializacion: a client from an incoming call comes first, then the
' central search, then a search by IdCliente. CogeInformacionFiltros limits every search to the
' client types, provinces and countries assigned to idPersonal, which PreInicializacion sets to
' the current user.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports System.Windows.Forms
Imports Recursos.Declaraciones


Partial Public Class ClientesTelrivelForm

    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20


#Region "Declaraciones"

    ' Para manejar las llamadas a FrmPreClientes_Modi
    Private WithEvents myCallFormHelperFrmPreClientes_Modi As Compatibilidad.CallFormHelper

    ''/ <summary>
    ''/ Indica si se activa el filtro por "Con asociados"
    ''/ </summary>

    Public Property ActivarFiltroConAsociados() As Boolean
        Get
            ' When True, PostInicializacion checks the Con asociados filter, sets it to 1 and
            ' disables it, so every search is limited to clients with associates.
            Return _ActivarFiltroConAsociados
        End Get
        Set(ByVal value As Boolean)
            _ActivarFiltroConAsociados = value
        End Set
    End Property

    ''/ <summary>
    ''/ Indica el id de cliente a Buscar
    ''/ </summary>
    Public Property IdCliente() As Integer
        Get
            ' A value above zero makes PostInicializacion search at once, and
            ' CogeInformacionFiltros adds it as @IdCliente on every search while it stays set.
            Return _IdCliente
        End Get
        Set(ByVal Value As Integer)
            _IdCliente = Value
        End Set
    End Property

    ''/ <summary>
    ''/ Indica si busca cliente con llamada entrante en centralita 
    ''/ </summary>
    Public Property IdClienteLlamada() As Integer
        Get
            ' A nonzero value makes PostInicializacion look this client up, search by its CIF and
            ' skip the BuscarCentral and IdCliente modes.
            Return _IdClienteLlamada
        End Get
        Set(ByVal Value As Integer)
            _IdClienteLlamada = Value
        End Set
    End Property

    ''/ <summary>
    ''/ Indica si busca el cliente con la id de llamada entrante en centralita
    ''/ </summary>
    Public Property IdLlamadaCentralita() As Integer
        Get
            Return _IdLlamadaCentralita
        End Get
        Set(ByVal Value As Integer)
            _IdLlamadaCentralita = Value
        End Set
    End Property

    ''/ <summary>
    ''/ Indica si busca el cliente de centralitas
    ''/ </summary>
    Private _BuscarCentral As Boolean
    ''' <summary>
    ''' When True, PostInicializacion locks the central/delegation type filter to 513 and returns
    ''' without searching, so the user starts the search.
    ''' </summary>
    Public Property BuscarCentral() As Boolean
        Get
            Return _BuscarCentral
        End Get
        Set(ByVal Value As Boolean)
            _BuscarCentral = Value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Antes de Cargar el formulario inicialmente
    ''' Manejo de la página - Inicialización general del formulario
    ''' </summary>   
    Overrides Sub PreInicializacion()
        ' especifica si se pide Nuevo Ver Modificar Eliminar Imprimir Salir Buscar Ordenar Informe Filtrar en el formulario
        Try
            ' Obtiene identificador del usuario
            Me.idPersonal = GLOBAL_IdUsuario
            ' Only a read-only search is offered, so the create, view, modify and delete buttons
            ' are removed from the toolbar.
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonNuevo)
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonVer)
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonEliminar)
            ' Para que no muestre el valor de la lupa
            Me.uxColumnContratos.DefaultCellStyle.NullValue = Nothing
            ' Attached in code rather than with Handles; the handler is not in this file.
            AddHandler uxgrdContratos.LostFocus, AddressOf uxgrdContratos_LostFocus
        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    Overrides Sub EstablecerManejadoresAcciones()
        ' The base runs first, then each toolbar button's Tag gets the EventHandler for its
        ' action; Nuevo, Ver, Modificar and Eliminar get handlers even though PreInicializacion
        ' removes those buttons from the bar.
        MyBase.EstablecerManejadoresAcciones()

        ' Asignación de Tags a los botones
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    ''' <summary>
    ''' Despues de Cargar el formulario inicialmente
    ''' Manejo de la página - Inicialización general del formulario
    ''' </summary>   
    Overrides Sub PostInicializacion()
        Dim Dr As DataRow
        Try
            ' Inicio
            uxfltPais.Checked = True
            ' The combo is loaded with the Spain id while the filter is checked, then unchecked,
            ' so the value is ready but does not restrict the first search.
            PonerValor(General.Declaraciones.GLOBAL_IdPaisEspaña, uxfltPais.ComboBox)
            uxfltPais.Checked = False


            If Me.ActivarFiltroConAsociados Then
                uxfltConAsociados.Checked = True
                uxfltConAsociados.Enabled = False
                PonerValor(1, uxfltConAsociados.ComboBox)
            End If

            ' The query thread's wait time is raised to 60 for this form.
            Me.myThreadConsulta.TiempoEspera = 60

            ' Vemos si tenemos que buscar cliente por llamada
            If Me.IdClienteLlamada <> 0 Then
                ' The short client record supplies the CIF, and the search uses that single
                ' filter; Exit Sub keeps the later modes from also applying.
                Dr = SelectRegistro("up_fx_Clientes_Select_Corto", "@IdCliente", Me.IdClienteLlamada)
                uxfltCif.Checked = True
                uxfltCif.TextBox.Text = CogeTextoSinNulos(Dr("CIF"))
                Me.Busqueda()
                Exit Sub
            End If

            ' Vemos si tenemos que buscar centrales
            If Me.BuscarCentral Then
                uxfltIdTipoCentralDelegacion.Checked = True
                PonerValor(513, uxfltIdTipoCentralDelegacion.ComboBox)
                uxfltIdTipoCentralDelegacion.CheckBox.Enabled = False
                Exit Sub
            End If

            ' Zero or negative means no preset client; otherwise the filter panel is toggled and
            ' the search runs, with CogeInformacionFiltros adding @IdCliente.
            If Me.IdCliente > 0 Then
                Me.AlternarFiltros(uxgbxFiltros, uxgrd, Nothing)
                Me.Busqueda()
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

#Region "Manejo de Botones de Comando"

    ''' <summary>
    ''' Returning False always blocks deletion from this form.
    ''' </summary>
    Overrides Function ComprobacionEliminar() As Boolean
        ' No permitimos eliminar
        Return False
    End Function

#End Region


    ''' <summary>
    ''' Actualizaciones al final de la recarga de datos
    ''' </summary>
    Overrides Sub DespuesCargarDatos()
        Try
            PintaGrid()
            uxlblRecuento.Text = String.Format("Nº de clientes total {0:N0}, con email {1:N0}, con teléfono {2:N0}", myDataTable.Rows.Count, myDataTable.Select("LEN(TRIM(Email))>0").Length, myDataTable.Select("LEN(TRIM(Telefono))>0").Length)
        Catch ex As Exception
            Log(ex, Me, True, "[DespuesCargarDatos]")
        End Try
    End Sub

    ''' <summary>
    ''' Evento laza cuando se ordena el grid
    ''' </summary>
    Private Sub uxgrd_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted
        ' Row colours and icons are set per row, so they are applied again after each sort.
        PintaGrid()
    End Sub

    Private Sub PintaGrid()
        Dim dgvr As DataGridViewRow
        Try
            uxgrd.SuspendLayout()

            ' Missing IdCRM or IdColaborador values count as 0. A row that is both CRM and
            ' collaborator ends with the collaborator colour because it is painted second.
            For Each dgvr In uxgrd.Rows
                ' Clientes de CRM
                If CInt(IsNullOrNothing(dgvr.Cells(uxColumnIdCRM.Name).Value, 0)) > 0 Then
                    PintarFilaGrid(dgvr, uxlblProvieneCRMColor.BackColor, TipoColor.Fondo)

                End If

                ' Clientes colaboradores
                If CInt(IsNullOrNothing(dgvr.Cells(uxColumnIdColaborador.Name).Value, 0)) > 0 Then
                    PintarFilaGrid(dgvr, uxlblColaboradorColor.BackColor, TipoColor.Fondo)
                    ' Only collaborator rows get the magnifier icon; other rows show nothing
                    ' because PreInicializacion set the column's NullValue to Nothing.
                    dgvr.Cells(uxColumnContratos.Name).Value = CType(GLOBAL_ResourceManager.GetObject("Lupa16"), System.Drawing.Image)
                End If
            Next

            uxgrd.ResumeLayout()

        Catch ex As Exception
            Log(ex, Me, True, "[PintaGrid]")
        End Try
    End Sub

    ''/ <summary>
    ''/ Recogemos los parámetros de búsqueda y generamos el filtro
    ''/ </summary>
    Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
        Dim DtP As DataTable             ' Provincias
        Dim DtPais As DataTable         ' Pais
        Dim DtTiposCliente As DataTable ' Tipos de cliente

        Try
            ' Tipo de cliente
            DtTiposCliente = [Select]("up_fx_Personal_TipoCliente_Select", "@IdPersonal", Me.idPersonal)
            ' Runs only when the user has assigned client types; otherwise no client-type limit is
            ' added here.
            If DtTiposCliente.Rows.Count > 0 Then
                ' Aciones
                If uxfltTiposCliente.Checked Then
                    If uxfltTiposCliente.ValorColeccion.Count > 0 Then
                        ' Limits the user's allowed types to the selected ones. For example,
                        ' allowed 1,2,3 and selected 2,5 leave only 2, so @CadenaIdsTipoCliente
                        ' becomes "2". Checked with nothing selected keeps the full allowed list.
                        DtTiposCliente.DefaultView.RowFilter = "IdTipoCliente IN (" & uxfltTiposCliente.Valor & ")"
                    End If
                    ' Removes any value already present for this key, so the Add below puts in the
                    ' limited list instead.
                    parametros.Remove("@CadenaIdsTipoCliente")
                End If
                ' Para limitar por los tipos de cliente asignado al usuario
                parametros.Add("@CadenaIdsTipoCliente", CogeCadenaValores(DtTiposCliente.DefaultView.ToTable, "IdTipoCliente", ","c))
            End If
            ' Provincia
            DtP = [Select]("up_fx_Personal_Provincias_Select", "@IdPersonal", Me.idPersonal)
            If DtP.Rows.Count > 0 Then
                ' Provinces and countries follow the same rule: the user's assigned ids are sent
                ' as a comma list, and nothing is added when none are assigned.
                parametros.Add("@CadenaIdsProvincia", CogeCadenaValores(DtP, "IdProvincia", ","c))
            End If

            DtPais = [Select]("up_fx_Personal_Paises_Select", "@IdPersonal", Me.idPersonal)
            If DtPais.Rows.Count > 0 Then
                ' Para limitar por los paises asignado al usuario
                parametros.Add("@CadenaIdsPais", CogeCadenaValores(DtPais, "IdPais", ","c))
            End If

            If uxfltAsociado.Checked Then
                ' Only a positive associate id applies. A value of 1 in uxfltNoAsociadoA means
                ' "associated to" it; any other value means "not associated to" it, using a
                ' different parameter.
                If uxfltAsociado.ValorNullableOfInteger > 0 Then
                    If uxfltNoAsociadoA.ValorNullableOfInteger = 1 Then
                        parametros.Add("@IdAsociadoA", uxfltAsociado.Valor)
                        CreaCadenaFiltro(cadenaFiltrado, "Asociado a")
                    Else
                        parametros.Add("@IdNoAsociadoA", uxfltAsociado.Valor)
                        CreaCadenaFiltro(cadenaFiltrado, "No asociado a")
                    End If
                End If
            End If

            If uxchkNoAsociado.Checked Then
                ' Independent of the associate filter above; both can be sent in the same search.
                parametros.Add("@NoAsociado", 1)
                CreaCadenaFiltro(cadenaFiltrado, "No asociado")
            End If

            ' Central
            If uxfltCentral.Checked AndAlso Not String.IsNullOrEmpty(sFiltroIdsCentrales) Then
                ' sFiltroIdsCentrales is read as a ready-made comma list and is sent only when it
                ' is not empty.
                parametros.Add("@CadenaIdsCentral", sFiltroIdsCentrales)
                CreaCadenaFiltro(cadenaFiltrado, "Centrales IN (" & sFiltroIdsCentrales & ")")
            End If

            ' Buscando por id de cliente
            If Me.IdCliente > 0 Then
                ' Also shown in the filter text, so searches started from IdCliente say which
                ' client they are limited to.
                parametros.Add("@IdCliente", Me.IdCliente)
                CreaCadenaFiltro(cadenaFiltrado, "IdCliente=" & Me.IdCliente)
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[CogeInformacionFiltros]")
        End Try

    End Sub

    Private Sub uxfltZona_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltZona.SelectedValueChanged, uxfltZona.CheckedChanged
        Try
            If (uxfltZona.Checked) Then
                ' Zone types 0, 1 and 4 reload uxfltZonas with provinces, 2 and 3 with
                ' communities, and 5 hides it. Any other value leaves uxfltZonas unchanged.
                ' CargaDatosAhora runs after the procedure and member names are set, so the new
                ' list is loaded.
                Select Case uxfltZona.ValorNullableOfInteger
                    Case 0, 1, 4
                        uxfltZonas.Visible = True
                        uxfltZonas.Checked = True
                        uxfltZonas.ProcSelect = "up_fx_Provincias_Select"
                        uxfltZonas.MiembroMostrar = "NombrePro"
                        uxfltZonas.MiembroValor = "IdProvincia"
                        uxfltZonas.CargaDatosAhora()
                    Case 2, 3
                        uxfltZonas.Visible = True
                        uxfltZonas.Checked = True
                        uxfltZonas.ProcSelect = "up_fx_Comunidades_Select"
                        uxfltZonas.MiembroMostrar = "NombreComunidad"
                        uxfltZonas.MiembroValor = "IdComunidad"
                        uxfltZonas.CargaDatosAhora()
                    Case 5
                        uxfltZonas.Visible = False
                        uxfltZonas.Checked = False
                End Select

            Else
                uxfltZonas.Visible = False
                uxfltZonas.Checked = False
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxfltZona_SelectedValueChanged]")
        End Try

    End Sub

End Class
