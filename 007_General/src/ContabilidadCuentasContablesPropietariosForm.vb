' Lists the accounting accounts assigned to owners, filtered by company, fiscal year, owner type,
' owner and eight account slots. A caller can preset the company, owner type and owner through the
' properties before the form opens. PreInicializacion copies those presets into the filters and
' locks the type and owner filters when they are fixed. A change of company reloads the fiscal
' years and rebuilds the owner filter. The selected owner-type row decides which procedure fills
' the owner list and which account filters are enabled, and the new or edit form is seeded from
' the current filters.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos

Public Class ContabilidadCuentasContablesPropietariosForm

#Region " Propiedades "
    ''' <summary>
    ''' Company preset by the caller; zero leaves the company filter at whatever value it already
    ''' holds.
    ''' </summary>
    Private iIdSociedad As Integer
    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

    ''' <summary>
    ''' Owner-type preset; a nonzero value fixes the type filter and is passed to the edit form
    ''' ahead of the combo's own value.
    ''' </summary>
    Private iIdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Owner preset; a nonzero value locks the owner filter, and it is applied again after each
    ''' company change because rebuilding the owner list clears it.
    ''' </summary>
    Private iIdPropietario As Integer
    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' When True, PreInicializacion runs a search once every preset has been applied.
    ''' </summary>
    Private bBuscarAlIniciar As Boolean
    Public Property BuscarAlIniciar() As Boolean
        Get
            Return bBuscarAlIniciar
        End Get
        Set(ByVal value As Boolean)
            bBuscarAlIniciar = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as True, and True leaves the fiscal-year filter as it is; only False unchecks it, so
    ''' the search is not limited to one year.
    ''' </summary>
    Private bMarcarFiltroEjercicio As Boolean = True
    Public Property MarcarFiltroEjercicio() As Boolean
        Get
            Return bMarcarFiltroEjercicio
        End Get
        Set(ByVal value As Boolean)
            bMarcarFiltroEjercicio = value
        End Set
    End Property
#End Region

#Region " Manejadores Base"
    ''' <summary>
    ''' The search comes last so that it sees every preset filter; any exception is logged rather
    ''' than raised to the caller.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            If iIdSociedad <> 0 Then
                PonerValor(iIdSociedad, uxfltSociedad.ComboBox)
            End If

            If iIdTipoPropietario <> 0 Then
                uxfltTipoPropietario.Checked = True
                PonerValor(iIdTipoPropietario, uxfltTipoPropietario.ComboBox)
                ' Disabling the filter after setting it stops the user from changing a type the
                ' caller fixed.
                uxfltTipoPropietario.Enabled = False
            End If

            If iIdPropietario <> 0 Then
                uxfltPropietario.Checked = True
                PonerValor(iIdPropietario, uxfltPropietario.ComboBox)
                uxfltPropietario.Enabled = False
            End If

            If Not bMarcarFiltroEjercicio Then
                uxfltEjercicio.Checked = False
            End If

            If bBuscarAlIniciar Then
                Busqueda()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each toolbar button carries its action handler in its Tag.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        'Barra de Herramientas
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    ''' <summary>
    ''' Builds the new or edit form from the current filters. The fiscal year is passed only when
    ''' its filter is checked. For type and owner, a preset wins over the combo, and the combo is
    ''' used only when its filter is checked; otherwise the value is left unset. For example,
    ''' IdTipoPropietario = 3 sends 3 even if the combo shows another type.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        Dim modi As New ContabilidadCuentasContablesPropietariosModiForm

        modi.IdSociedad = Me.uxfltSociedad.Valor
        If uxfltEjercicio.Checked Then
            modi.IdEjercicio = Me.uxfltEjercicio.Valor
        End If
        If iIdTipoPropietario > 0 Then
            modi.IdTipoPropietario = iIdTipoPropietario
        ElseIf uxfltTipoPropietario.Checked Then
            modi.IdTipoPropietario = Me.uxfltTipoPropietario.Valor
        End If
        If iIdPropietario > 0 Then
            modi.IdPropietario = iIdPropietario
        ElseIf uxfltPropietario.Checked Then
            modi.IdPropietario = Me.uxfltPropietario.Valor
        End If

        Return modi
    End Function

    ''' <summary>
    ''' No extra filter parameters are added here.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    ''' <summary>
    ''' Nothing is loaded and nothing is done after loading, because the form keeps no record of its
    ''' own.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' siempre se puede eliminar
        Return True
    End Function

    ''' <summary>
    ''' No custom delete step is needed; ComprobacionEliminar never blocks a delete.
    ''' </summary>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub
#End Region

#Region " Otros Manejadores "
    ''' <summary>
    ''' Reloads the fiscal years for the new company, then rebuilds the owner filter, because the
    ''' owner procedure may take the company as a parameter.
    ''' </summary>
    Private Sub uxfltSociedad_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
            uxfltEjercicio.CargaDatosAhora()

            ConfigurarControlesPorTipoPropietario()

            ' The rebuild emptied the owner combo, so the preset owner is selected again and
            ' locked.
            If iIdPropietario <> 0 Then
                PonerValor(iIdPropietario, uxfltPropietario.ComboBox)
                uxfltPropietario.Enabled = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltEjercicio_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltEjercicio.DatosNecesitados
        Try
            Me.uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxfltSociedad.Valor)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The owner filter is usable only while a type is checked. Unchecking the type also unchecks
    ''' the owner, so no owner filter remains without its type.
    ''' </summary>
    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        Try
            ConfigurarControlesPorTipoPropietario()

            If uxfltTipoPropietario.Checked Then
                uxfltPropietario.Enabled = True
            Else
                uxfltPropietario.Enabled = False
                uxfltPropietario.Checked = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Another type can use a different procedure, different columns and different account slots,
    ''' so everything is rebuilt.
    ''' </summary>
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            ConfigurarControlesPorTipoPropietario()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' First resets the owner combo and all eight account filters to enabled, unchecked and with
    ''' generic labels. Only when the type filter is checked and has a current row is the form set
    ''' up from that row. With no type checked, the owner list stays empty and every account slot
    ''' stays enabled.
    ''' </summary>
    Private Sub ConfigurarControlesPorTipoPropietario()
        Try
            uxfltPropietario.ParametrosSelect.Parametros.Clear()
            uxfltPropietario.MiembroMostrar = ""
            uxfltPropietario.MiembroValor = ""
            uxfltPropietario.ProcSelect = ""
            uxfltPropietario.ComboBox.DataSource = Nothing

            uxfltCuentaContablePrimera.Texto = "C.C. Entidad 1"
            uxfltCuentaContableSegunda.Texto = "C.C. Entidad 2"
            uxfltCuentaContableTercera.Texto = "C.C. Entidad 3"
            uxfltCuentaContableCuarta.Texto = "C.C. Entidad 4"
            uxfltCuentaContableQuinta.Texto = "C.C. Entidad 5"
            uxfltCuentaContableSexta.Texto = "C.C. Entidad 6"

            uxfltCuentaContablePrimera.Enabled = True
            uxfltCuentaContableSegunda.Enabled = True
            uxfltCuentaContableTercera.Enabled = True
            uxfltCuentaContableCuarta.Enabled = True
            uxfltCuentaContableQuinta.Enabled = True
            uxfltCuentaContableSexta.Enabled = True
            uxfltCuentaContableGasto.Enabled = True
            uxfltCuentaContableIngreso.Enabled = True

            uxfltCuentaContablePrimera.Checked = False
            uxfltCuentaContableSegunda.Checked = False
            uxfltCuentaContableTercera.Checked = False
            uxfltCuentaContableCuarta.Checked = False
            uxfltCuentaContableQuinta.Checked = False
            uxfltCuentaContableSexta.Checked = False
            uxfltCuentaContableGasto.Checked = False
            uxfltCuentaContableIngreso.Checked = False

            Dim row As DataRow
            If uxfltTipoPropietario.Checked Then
                row = CogeRegistroActual(uxfltTipoPropietario.ComboBox)
            Else
                row = Nothing
            End If

            If row IsNot Nothing Then
                ' The type row names the display column, the value column and the stored procedure
                ' that lists its owners.
                uxfltPropietario.MiembroMostrar = row("RegistroMostrar")
                uxfltPropietario.MiembroValor = row("RegistroId")
                uxfltPropietario.ProcSelect = row("ProcedimientoSelect")

                ' The company parameter is added only when the row names one, under the name taken
                ' from the row. The earlier Clear keeps it from being added twice.
                If IsNullOrNothing(row("NombreParametroFiltroSociedad"), "") <> "" Then
                    uxfltPropietario.ParametrosSelect.Parametros.Add(row("NombreParametroFiltroSociedad"), uxfltSociedad.Valor)
                End If
                ' The list loads only after its procedure and parameters are set.
                uxfltPropietario.CargaDatosAhora()

                ' Only a flag of 1 enables a slot and shows the row's description; any other value
                ' disables it and restores the generic label. For example, with
                ' CuentaContablePrimeraActiva = 0, slot 1 is disabled and shows "C.C. Entidad 1".
                If row("CuentaContablePrimeraActiva") = 1 Then
                    uxfltCuentaContablePrimera.Enabled = True
                    uxfltCuentaContablePrimera.Texto = row("CuentaContablePrimeraDescripcion")
                Else
                    uxfltCuentaContablePrimera.Enabled = False
                    uxfltCuentaContablePrimera.Texto = "C.C. Entidad 1"
                End If

                If row("CuentaContableSegundaActiva") = 1 Then
                    uxfltCuentaContableSegunda.Enabled = True
                    uxfltCuentaContableSegunda.Texto = row("CuentaContableSegundaDescripcion")
                Else
                    uxfltCuentaContableSegunda.Enabled = False
                    uxfltCuentaContableSegunda.Texto = "C.C. Entidad 2"
                End If

                If row("CuentaContableTerceraActiva") = 1 Then
                    uxfltCuentaContableTercera.Enabled = True
                    uxfltCuentaContableTercera.Texto = row("CuentaContableTerceraDescripcion")
                Else
                    uxfltCuentaContableTercera.Enabled = False
                    uxfltCuentaContableTercera.Texto = "C.C. Entidad 3"
                End If

                If row("CuentaContableCuartaActiva") = 1 Then
                    uxfltCuentaContableCuarta.Enabled = True
                    uxfltCuentaContableCuarta.Texto = row("CuentaContableCuartaDescripcion")
                Else
                    uxfltCuentaContableCuarta.Enabled = False
                    uxfltCuentaContableCuarta.Texto = "C.C. Entidad 4"
                End If

                If row("CuentaContableQuintaActiva") = 1 Then
                    uxfltCuentaContableQuinta.Enabled = True
                    uxfltCuentaContableQuinta.Texto = row("CuentaContableQuintaDescripcion")
                Else
                    uxfltCuentaContableQuinta.Enabled = False
                    uxfltCuentaContableQuinta.Texto = "C.C. Entidad 5"
                End If

                If row("CuentaContableSextaActiva") = 1 Then
                    uxfltCuentaContableSexta.Enabled = True
                    uxfltCuentaContableSexta.Texto = row("CuentaContableSextaDescripcion")
                Else
                    uxfltCuentaContableSexta.Enabled = False
                    uxfltCuentaContableSexta.Texto = "C.C. Entidad 6"
                End If

                ' The expense and income slots change only their enabled state; their labels are
                ' left untouched.
                If row("CuentaContableGastoActiva") = 1 Then
                    uxfltCuentaContableGasto.Enabled = True
                Else
                    uxfltCuentaContableGasto.Enabled = False
                End If

                ' An income flag other than 1 disables the income filter, which the reset above
                ' has already unchecked.
                If row("CuentaContableIngresoActiva") = 1 Then
                    uxfltCuentaContableIngreso.Enabled = True
                Else
                    uxfltCuentaContableIngreso.Enabled = False
                End If
            End If
        Catch ex As Exception
            ' A missing column or a bad value stops the setup at that point and is only logged.
            Log(ex, Me)
        End Try
    End Sub
#End Region

End Class
