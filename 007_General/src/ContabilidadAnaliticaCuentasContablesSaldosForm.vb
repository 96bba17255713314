Public Class ContabilidadAnaliticaCuentasContablesSaldosForm

#Region " *** Declaraciones *** "


#End Region
#Region " *** Manejadores de eventos *** "

    ''' <summary>
    ''' Each button's Tag holds its handler, and the New, Modify, Delete and View buttons are then
    ''' removed from the general bar, so this form offers no editing from the toolbar.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Zero, the default of an unset property, leaves a filter free. A positive id checks
            ' the filter, selects it and disables it so the user cannot override what the caller
            ' fixed.
            If IdSociedad > 0 Then
                uxfltSociedad.Checked = True
                Recursos.Comun.ControlUX.PonerValor(IdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If
            If IdEjercicio > 0 Then
                uxfltEjercicio.Checked = True
                Recursos.Comun.ControlUX.PonerValor(IdEjercicio, uxfltEjercicio.ComboBox)
                uxfltEjercicio.Enabled = False
            End If
            ' The account is looked up by id only to get its display text. If no row comes back,
            ' the filter stays unchecked and editable.
            If IdCuentaContable > 0 Then
                Dim Registro As DataRow
                Registro = Recursos.Comun.Datos.SelectRegistro(uxfltCuentaContable.ProcSelect, uxfltCuentaContable.NombreParametro, IdCuentaContable)
                If Not Registro Is Nothing Then
                    uxfltCuentaContable.Checked = True
                    uxfltCuentaContable.TextoTextBox() = CStr(Registro(uxfltCuentaContable.MiembroMostrar))
                    uxfltCuentaContable.Valor = IdCuentaContable
                    uxfltCuentaContable.Enabled = False
                End If
            End If
            ' The search runs last, so it sees every preset filter applied above.
            If BuscarAlIniciar Then
                Busqueda()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' An explicit date wins over a month, and a month wins over a quarter. Month and quarter need
    ''' the selected fiscal year row for its "Año". If none of them applies, no cut-off parameter is
    ''' added. Errors are logged rather than raised, so a failed conversion just leaves the
    ''' parameter out.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            Dim row As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxfltEjercicio.ComboBox)
            If uxfltFechaHasta.Checked Then
                parametros.Add("@FechaAsientoHasta", uxfltFechaHasta.Valor)
            ElseIf uxfltMesHasta.Checked And Not row Is Nothing Then
                ' Last day of the chosen month in the fiscal year's "Año". For February in a leap
                ' year, DaysInMonth gives 29. The date is built from year, month and day
                ' directly.
                Dim MaxFechaMes As Integer = Date.DaysInMonth(CInt(row("Año")), CInt(uxfltMesHasta.Valor))
                parametros.Add("@FechaAsientoHasta", New Date(CInt(row("Año")), CInt(uxfltMesHasta.Valor), MaxFechaMes))
            ElseIf uxfltTrimestreHasta.Checked And Not row Is Nothing Then
                ' A quarter ends in month quarter*3. For example, quarter 3 gives month 9,
                ' DaysInMonth returns 30, and the cut-off is 30 September of the fiscal year's
                ' "Año".
                Dim MaxFechaMes As Integer = Date.DaysInMonth(CInt(row("Año")), (CInt(uxfltTrimestreHasta.Valor) * 3))
                parametros.Add("@FechaAsientoHasta", New Date(CInt(row("Año")), CInt(uxfltTrimestreHasta.Valor) * 3, MaxFechaMes))
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            ' The parameters are cleared before adding, so "@IdSociedad" is never added twice. The
            ' fiscal year list is then reloaded immediately for the new company.
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
            uxfltEjercicio.CargaDatosAhora()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltEjercicio.SelectedValueChanged
        Try
            ' The account value and text are reset first, so an account from the previous fiscal
            ' year is not kept. Its candidate list is then reloaded filtered by "@IdEjercicio".
            uxfltCuentaContable.Valor = 0
            uxfltCuentaContable.TextoTextBox() = ""
            uxfltCuentaContable.ParametrosSelect.Parametros.Clear()
            uxfltCuentaContable.ParametrosSelect.Parametros.Add("@IdEjercicio", uxfltEjercicio.Valor)
            uxfltCuentaContable.CargaDatos()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltCuentaContable_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltCuentaContable.ClickBoton
        ' The account picker is scoped to the currently selected company and fiscal year and
        ' linked to the filter through ControlEnlazado.
        Dim Form As New ContabilidadAnaliticaCuentasContablesForm
        Try
            Form.IdSociedad = CInt(uxfltSociedad.Valor)
            Form.IdEjercicio = CInt(uxfltEjercicio.Valor)
            uxfltCuentaContable.ControlEnlazado = Form
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' These properties only store values. They take effect only if set before PostInicializacion
    ''' runs.
    ''' </summary>
    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal value As Integer)
            _IdSociedad = value
        End Set
    End Property
    Private _IdSociedad As Integer

    Public Property IdEjercicio() As Integer
        Get
            Return _IdEjercicio
        End Get
        Set(ByVal value As Integer)
            _IdEjercicio = value
        End Set
    End Property
    Private _IdEjercicio As Integer

    Public Property IdCuentaContable() As Integer
        Get
            Return _IdCuentaContable
        End Get
        Set(ByVal value As Integer)
            _IdCuentaContable = value
        End Set
    End Property
    Private _IdCuentaContable As Integer

    ''' <summary>
    ''' When true, PostInicializacion calls Busqueda right after applying the presets.
    ''' </summary>
    Public Property BuscarAlIniciar() As Boolean
        Get
            Return _BuscarAlIniciar
        End Get
        Set(ByVal value As Boolean)
            _BuscarAlIniciar = value
        End Set
    End Property
    Private _BuscarAlIniciar As Boolean

End Class
