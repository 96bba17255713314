' Lists the accounting accounts of a chosen company and fiscal year in the grid `uxgrd`, and opens
' related forms as MDI children, each seeded with the selected row's company, year and account. A
' company combo drives the parameter of the year combo's query. Preset ids, when set before
' initialization, fix and lock those filters in `PreInicializacion`. `BuscarAlIniciar` makes
' `PostInicializacion` run the search at once. After an assignment completes, the ids of the
' selected rows are gathered into a comma-separated string.
Imports Recursos.Comun

Public Class ContabilidadCuentasContablesForm


#Region "Propiedades"

    ''' <summary>
    ''' A value of zero means no preset. A nonzero `IdSociedad` or `IdEjercicio` is applied and its
    ''' filter disabled in `PreInicializacion`, so these must be set before that runs.
    ''' </summary>
    Public Property IdSociedad() As Integer = 0
    Public Property IdEjercicio() As Integer = 0
    ''' <summary>
    ''' Rebuilt by the `AsignacionCompletada` handler as the selected row ids joined by commas, for
    ''' example "3,7,12", or empty when nothing is selected.
    ''' </summary>
    Public Property CadenaIdsSeleccionados As String
    ''' <summary>
    ''' Backed by `bBuscarAlIniciar` and only read in `PostInicializacion`.
    ''' </summary>
    Public Property BuscarAlIniciar() As Boolean
        Get
            Return bBuscarAlIniciar
        End Get
        Set(ByVal value As Boolean)
            bBuscarAlIniciar = value
        End Set
    End Property
    Private bBuscarAlIniciar As Boolean

#End Region

#Region "Metodos"

#Region " Pre / Post"

    Public Overrides Sub PreInicializacion()
        Try

            If IdSociedad <> 0 Then
                PonerValor(IdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If

            If IdEjercicio <> 0 Then
                ' The year filter is switched on before its value is set, because
                ' `CogeFormularioAccion` only passes the year along when `Checked` is true.
                uxfltEjercicio.Checked = True
                PonerValor(IdEjercicio, uxfltEjercicio.ComboBox)
                uxfltEjercicio.Enabled = False
            End If


        Catch ex As Exception
            ' Errors are logged rather than raised, so a failed preset still lets the form open.
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' Botones de la botonera principal
        MyBase.EstablecerManejadoresAcciones()
        ' Each toolbar button's `Tag` holds the `EventHandler` it runs. These are assigned after
        ' the base call, so they are the values the buttons end up with.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        uxToolStripButtonVerLibroDiario.Tag = New EventHandler(AddressOf VerLibroDiario)
        uxToolStripButtonVerLibroMayor.Tag = New EventHandler(AddressOf VerLibroMayor)
        uxToolStripButtonAsientosPlantillas.Tag = New EventHandler(AddressOf VerAsientosPlantillas)
        uxToolStripButtonCopiarCuentasContables.Tag = New EventHandler(AddressOf CopiarCuentasContables)

    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()
        Try
            ' This runs after the base post-initialization, so the filters fixed in
            ' `PreInicializacion` are already in place when the search starts.
            If BuscarAlIniciar Then Busqueda()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Botonera principal"
    Public Sub VerLibroDiario(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New ContabilidadAsientosForm

        Dim drFila As DataRow
        Try
            ' `CogeRegistroActual` gives Nothing when no row is current, which is answered with a
            ' message and no form.
            drFila = CogeRegistroActual(uxgrd)
            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", vbInformation, "Libro diario")
                Exit Sub
            Else
                frm.IdSociedad = drFila("IdSociedad")
                frm.IdEjercicio = drFila("IdEjercicio")

                ' Using the same account code as both the lower and the upper bound limits the
                ' journal to that single account.
                frm.CodigoCuentaContableDesde = drFila("CodigoCuenta")
                frm.CodigoCuentaContableHasta = drFila("CodigoCuenta")

                frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                frm.BuscarAlIniciar = True
                frm.Show()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Public Sub VerLibroMayor(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New ContabilidadLibroMayorForm

        Dim drFila As DataRow
        Try
            drFila = CogeRegistroActual(uxgrd)
            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", vbInformation, "Libro mayor")
                Exit Sub
            Else
                frm.IdSociedad = drFila("IdSociedad")
                frm.IdEjercicio = drFila("IdEjercicio")
                ' The ledger form receives the account id, not its code as the journal does.
                frm.IdCuentaContable = drFila("IdCuentaContable")
                frm.BuscarAlIniciar = True

                frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                frm.Show()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Sub VerAsientosPlantillas(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New ContabilidadAsientosPlantillasForm

        Dim drFila As DataRow
        Try
            drFila = CogeRegistroActual(uxgrd)
            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", vbInformation, "Libro mayor")
                Exit Sub
            Else
                frm.IdSociedad = drFila("IdSociedad")
                frm.IdEjercicio = drFila("IdEjercicio")
                frm.IdCuentaContable = drFila("IdCuentaContable")
                ' Opens the template-entries form for the fiscal-year template type.
                frm.TipoAsientoPlantilla = General.ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio
                frm.BuscarAlIniciar = True

                frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                frm.Show()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    Public Sub CopiarCuentasContables(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New ContabilidadCuentasContablesCopiarForm
        Try
            ' The origin comes from the filter combos, not the grid, so copying needs no selected
            ' row.
            frm.IdSociedadOrigen = uxfltSociedad.Valor
            frm.IdEjercicioOrigen = uxfltEjercicio.Valor

            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


#End Region

#Region " Filtro"

    ''' <summary>
    ''' Builds the edit form used by the standard actions. The company filter is always passed. The
    ''' year is passed only when its filter is checked; otherwise the edit form keeps its own
    ''' default.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim frm As New ContabilidadCuentasContablesModiForm
        frm.IdSociedad = uxfltSociedad.Valor
        If uxfltEjercicio.Checked Then
            frm.IdEjercicio = uxfltEjercicio.Valor
        End If
        Return frm
    End Function

    ''' <summary>
    ''' The empty body leaves `parametros` and `cadenaFiltrado` as the caller passed them.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

#End Region

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    'Comprobaciones previas a la eliminacion
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always returns True, so no pre-delete check ever blocks a deletion.
        Return True
    End Function

    'Eliminar distintas filas de las relacionadas
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region


    Private Sub uxfltSociedad_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
            uxfltEjercicio.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The same parameter reset is done whenever the year combo asks for data itself, so later
    ''' loads also follow the current company.
    ''' </summary>
    Private Sub uxfltEjercicio_DatosNecesitados(sender As Object, e As System.EventArgs) Handles uxfltEjercicio.DatosNecesitados
        Try
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub ContabilidadCuentasContablesForm_AsignacionCompletada(sender As Object, e As EventArgs) Handles MyBase.AsignacionCompletada

        Dim drFila As DataRow
        Try
            ' Cleared first so ids from an earlier assignment don't pile up.
            CadenaIdsSeleccionados = String.Empty
            For Each drFila In CogeListaRegistrosSeleccionados(uxgrd)
                ' Each id is appended with a trailing comma. `Left` then cuts off the last
                ' character: rows 3 and 7 give "3,7," and then "3,7". The length check skips the
                ' cut when nothing was selected.
                CadenaIdsSeleccionados = CadenaIdsSeleccionados & CStr(drFila(Me.NombreIdRegistro)) & ","
            Next
            If CadenaIdsSeleccionados.Length > 0 Then
                CadenaIdsSeleccionados = Microsoft.VisualBasic.Left(CadenaIdsSeleccionados, CadenaIdsSeleccionados.Length - 1)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
