' Search form that lists ledger entries for one analytic accounting account and totals them. The
' caller sets company, fiscal year, account and the search-on-start flag before initialization.
' PostInicializacion then fills and locks those filters and may search right away. The filters are
' chained: changing the company reloads the year list, and changing the year clears the account
' and reloads the account list for that year. After data loads, Debe, Haber and their difference
' are summed into the footer text boxes.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class ContabilidadAnaliticaLibroMayorForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' A value of zero or less leaves the matching filter free. Values only take effect if set
    ''' before PostInicializacion runs.
    ''' </summary>
    Private _IdSociedad As Integer
    Private _IdEjercicio As Integer
    Private _IdCuentaContable As Integer
    ''' <summary>
    ''' When True, PostInicializacion calls Busqueda directly, which does not go through the account
    ''' check in Buscar.
    ''' </summary>
    Private _BuscarAlIniciar As Boolean

    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal value As Integer)
            _IdSociedad = value
        End Set
    End Property

    Public Property IdEjercicio() As Integer
        Get
            Return _IdEjercicio
        End Get
        Set(ByVal value As Integer)
            _IdEjercicio = value
        End Set
    End Property

    Public Property IdCuentaContable() As Integer
        Get
            Return _IdCuentaContable
        End Get
        Set(ByVal value As Integer)
            _IdCuentaContable = value
        End Set
    End Property

    Public Property BuscarAlIniciar() As Boolean
        Get
            Return _BuscarAlIniciar
        End Get
        Set(ByVal value As Boolean)
            _BuscarAlIniciar = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()
    End Sub

    ''' <summary>
    ''' Each button's handler is stored in its Tag. Nuevo, Modificar, Eliminar and Ver are then
    ''' removed, so the toolbar keeps only Salir, Filtrar and Buscar.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        'Barra de herramientas
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        'Barra de herramientas
        'No puede estar habilitado el botón nuevo 
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        'No puede estar habilitado el botón modificar 
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        'No puede estar habilitado el botón eliminar 
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        'No puede estar habilitado el botón ver 
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)

    End Sub

    ''' <summary>
    ''' Company is filled before year, and year before account. If setting the year raises
    ''' uxfltEjercicio_SelectedValueChanged, that handler clears the account, so the account must
    ''' come last.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            If IdSociedad > 0 Then
                uxfltSociedad.Checked = True
                PonerValor(IdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If

            If IdEjercicio > 0 Then
                uxfltEjercicio.Checked = True
                PonerValor(IdEjercicio, uxfltEjercicio.ComboBox)
                uxfltEjercicio.Enabled = False
            End If

            If IdCuentaContable > 0 Then
                ' The row fetched here is the account's row, despite the variable name; it
                ' supplies the display text. If no row is found, the account filter stays
                ' unchecked and editable.
                Dim drEjercicio As DataRow = Datos.SelectRegistro(uxfltCuentaContableAnalitica.ProcSelect, uxfltCuentaContableAnalitica.NombreParametro, IdCuentaContable)
                If Not drEjercicio Is Nothing Then
                    uxfltCuentaContableAnalitica.Checked = True
                    uxfltCuentaContableAnalitica.TextoTextBox = CStr(drEjercicio(uxfltCuentaContableAnalitica.MiembroMostrar))
                    uxfltCuentaContableAnalitica.Valor = IdCuentaContable
                    uxfltCuentaContableAnalitica.Enabled = False
                End If
            End If

            If BuscarAlIniciar Then
                Busqueda()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Search is refused while the account value is 0 or negative. 0 is also the value the year
    ''' handler resets the account to.
    ''' </summary>
    Public Overrides Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If uxfltCuentaContableAnalitica.Valor <= 0 Then
                MsgBox("Por favor, seleccione la cuenta contable", , "Buscar")
                Return
            End If
            MyBase.Buscar(sender, e)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns an unconfigured GalvaraFormModi20, since every edit button is removed from this
    ''' form.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim formularioAccion = New Recursos.Comun.ControlUX.GalvaraFormModi20
        Return formularioAccion
    End Function

    ''' <summary>
    ''' Adds no parameters and leaves the filter string as received.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
        Try
            CalculaTotales()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

    ''' <summary>
    ''' Null cells count as 0. Example: rows (Debe 100, Haber null) and (Debe null, Haber 30.5) give
    ''' debe 100, haber 30.5 and Saldo 69.5, shown as "69.50". A negative balance such as -1234.5
    ''' shows as "-1,234.50", and an empty table shows 0.00 in all three boxes.
    ''' </summary>
    Private Sub CalculaTotales()
        Dim debe As Decimal
        Dim haber As Decimal

        Try
            For Each dtr As DataRow In myDataTable.Rows
                debe = debe + CDec(Datos.IsNullOrNothing(dtr("Debe"), 0))
                haber = haber + CDec(Datos.IsNullOrNothing(dtr("Haber"), 0))
            Next
            ' The "##,##0.00" format always shows two decimals and groups thousands, using the
            ' current culture's separators.
            uxtxtDebe.Valor = Format(debe, "##,##0.00")
            uxtxtHaber.Valor = Format(haber, "##,##0.00")
            uxtxtSaldo.Valor = Format(debe - haber, "##,##0.00")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            ' The parameter list is cleared first so that repeated company changes never stack
            ' several @IdSociedad entries.
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
            uxfltEjercicio.CargaDatosAhora()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltEjercicio_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltEjercicio.SelectedValueChanged
        Try
            ' The account is reset because the previously chosen account may not belong to the new
            ' year. Buscar then refuses to search until another account is picked.
            uxfltCuentaContableAnalitica.Valor = 0
            uxfltCuentaContableAnalitica.TextoTextBox = ""
            uxfltCuentaContableAnalitica.ParametrosSelect.Parametros.Clear()
            uxfltCuentaContableAnalitica.ParametrosSelect.Parametros.Add("@IdEjercicio", uxfltEjercicio.Valor)
            uxfltCuentaContableAnalitica.CargaDatos()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfltCuentaContable_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltCuentaContableAnalitica.ClickBoton
        ' The picker form is scoped to the company and year currently selected, then attached as
        ' the linked control that supplies the chosen account.
        Dim contabilidadCuentaContable As New ContabilidadAnaliticaCuentasContablesForm
        Try
            contabilidadCuentaContable.IdSociedad = CInt(uxfltSociedad.Valor)
            contabilidadCuentaContable.IdEjercicio = CInt(uxfltEjercicio.Valor)
            uxfltCuentaContableAnalitica.ControlEnlazado = contabilidadCuentaContable
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
