' Lists accounts in a search grid built on a shared search-form base, with company and fiscal-year
' filters that a caller can preset and lock. Toolbar buttons get their handlers through delegates
' stored in each button's Tag. Two extra actions open a ledger form or a balances form for the
' current row, as MDI children of the main form. When the base raises AsignacionCompletada, the
' ids of the selected rows are joined into CadenaIdsSeleccionados for the caller to read. Changing
' the company reloads the fiscal-year list for that company.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones

Public Class ContabilidadAnaliticaCuentasContablesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' When nonzero before PreInicializacion runs, the company filter is set to this value and
    ''' disabled; zero leaves the filter free.
    ''' </summary>
    Public Property IdSociedad() As Int32
    ''' <summary>
    ''' When nonzero, the optional fiscal-year filter is ticked, set to this value and disabled;
    ''' zero leaves it untouched.
    ''' </summary>
    Public Property IdEjercicio() As Int32
    ''' <summary>
    ''' Comma-separated ids of the selected rows, rebuilt on each AsignacionCompletada; empty when
    ''' nothing is selected.
    ''' </summary>
    Public Property CadenaIdsSeleccionados As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Preinicializacion"

    Public Overrides Sub PreInicializacion()
        Try
            If IdSociedad <> 0 Then
                PonerValor(IdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If
            If IdEjercicio <> 0 Then
                uxfltEjercicio.Checked = True
                PonerValor(IdEjercicio, uxfltEjercicio.ComboBox)
                uxfltEjercicio.Enabled = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Acciones"

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' The base call runs first, then each button's Tag receives the delegate that handles it.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonLibroMayor.Tag = New EventHandler(AddressOf VerLibroMayor)
        uxToolStripButtonSaldos.Tag = New EventHandler(AddressOf VerSaldos)
    End Sub

    Private Sub VerLibroMayor(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim drFila As DataRow
        Dim busqueda As New ContabilidadAnaliticaLibroMayorForm
        Try
            drFila = CogeRegistroActual(uxgrd)
            ' With no current row, only a message is shown and no form opens.
            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro mayor")
            Else
                ' The new form gets the row's company, year and account keys, and BuscarAlIniciar
                ' makes it search as soon as it is shown.
                busqueda.IdSociedad = drFila("IdSociedad")
                busqueda.IdEjercicio = drFila("IdEjercicio")
                busqueda.IdCuentaContable = drFila("IdCuentaContableAnalitica")
                busqueda.BuscarAlIniciar = True
                busqueda.MdiParent = GLOBAL_FormularioPrincipalInstancia
                busqueda.Show()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub VerSaldos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim drFila As DataRow
        Dim busqueda As New ContabilidadAnaliticaCuentasContablesSaldosForm
        Try
            drFila = CogeRegistroActual(uxgrd)
            If drFila Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Libro mayor")
            Else
                busqueda.IdSociedad = drFila("IdSociedad")
                busqueda.IdEjercicio = drFila("IdEjercicio")
                busqueda.IdCuentaContable = drFila("IdCuentaContableAnalitica")
                busqueda.BuscarAlIniciar = True
                busqueda.MdiParent = GLOBAL_FormularioPrincipalInstancia
                busqueda.Show()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim informacion As New ContabilidadAnaliticaCuentasContablesModiForm
        ' The edit form always gets the company filter's value; the fiscal year is passed only
        ' when its filter is ticked, otherwise the form keeps its default.
        informacion.IdSociedad = uxfltSociedad.Valor
        If uxfltEjercicio.Checked Then
            informacion.IdEjercicio = uxfltEjercicio.Valor
        End If
        Return informacion
    End Function

    ''' <summary>
    ''' Adds no parameters and no filter text, so parametros and cadenaFiltrado are left as passed
    ''' in.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As System.String)
    End Sub

#End Region

#Region "CRUD"

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

#Region "Eliminar"

    ''' <summary>
    ''' Returns True unconditionally, so this check never blocks a deletion.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Int32)
    End Sub

#End Region

#End Region

    Private Sub uxfltSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            ' Clearing first keeps only the current company's @IdSociedad parameter before the
            ' year list reloads.
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
            uxfltEjercicio.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub ContabilidadCuentasContablesForm_AsignacionCompletada(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.AsignacionCompletada
        Dim drFila As DataRow
        Try
            ' Reset on every assignment so ids from an earlier selection do not accumulate.
            CadenaIdsSeleccionados = String.Empty
            For Each drFila In CogeListaRegistrosSeleccionados(uxgrd)
                CadenaIdsSeleccionados &= CStr(drFila(NombreIdRegistro)) & ","
            Next
            ' Drops the trailing comma: ids 4 and 9 build "4,9," and become "4,9". With no
            ' selection the string stays empty and the trim is skipped.
            If CadenaIdsSeleccionados.Length > 0 Then
                CadenaIdsSeleccionados = Strings.Left(CadenaIdsSeleccionados, CadenaIdsSeleccionados.Length - 1)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
