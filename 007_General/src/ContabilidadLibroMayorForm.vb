' A search form that lists entries with Debe and Haber amounts, filtered by company, fiscal year,
' accounting account and an end date, and totals them under the grid. A caller can set the public
' properties before the form initializes; PostInicializacion then copies them into the filters,
' locks the ones given and can run the search at once. The filters cascade: choosing a company
' reloads its years, and choosing a year clears the account and reloads that year's accounts. Both
' searching and opening reports require a chosen account. Reports open in a separate form loaded
' by reflection from General.dll.
Imports Recursos
Imports Recursos.Comun

Public Class ContabilidadLibroMayorForm
    Inherits ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' Read only in PostInicializacion; a value above zero presets and locks the matching filter,
    ''' while zero leaves that filter free.
    ''' </summary>
    Private iIdSociedad As Integer
    Private iIdEjercicio As Integer
    Private iIdCuentaContable As Integer
    ''' <summary>
    ''' Empty means no end date is preset; any other value must convert with CDate, or
    ''' PostInicializacion logs the error and skips the initial search.
    ''' </summary>
    Private sFechaHasta As String = String.Empty
    Private bBuscarAlIniciar As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal valor As Integer)
            iIdSociedad = valor
        End Set
    End Property

    Public Property IdEjercicio() As Integer
        Get
            Return iIdEjercicio
        End Get
        Set(ByVal valor As Integer)
            iIdEjercicio = valor
        End Set
    End Property

    Public Property IdCuentaContable() As Integer
        Get
            Return iIdCuentaContable
        End Get
        Set(ByVal valor As Integer)
            iIdCuentaContable = valor
        End Set
    End Property

    Public Property FechaHasta() As String
        Get
            Return sFechaHasta
        End Get
        Set(ByVal valor As String)
            sFechaHasta = valor
        End Set
    End Property

    Public Property BuscarAlIniciar() As Boolean
        Get
            Return bBuscarAlIniciar
        End Get
        Set(ByVal valor As Boolean)
            bBuscarAlIniciar = valor
        End Set
    End Property


#Region "Funciones"

    Public Overrides Sub PreInicializacion()

    End Sub

    ''' <summary>
    ''' Each handler is stored in its button's Tag after the base setup runs. Nuevo, Modificar and
    ''' Eliminar are then removed from the toolbar, so the separate
    ''' uxToolStripButtonModificarAsiento becomes the only toolbar path to the Modificar handler.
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

        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)

        uxToolStripButtonModificarAsiento.Tag = New EventHandler(AddressOf Modificar)
    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()

        ' The presets go in the order company, year, account, because the change handlers below
        ' reload the years on a company change and blank the account on a year change. Setting the
        ' account last keeps it from being wiped. Any exception stops the remaining steps,
        ' including the initial search.
        Try

            If iIdSociedad > 0 Then
                uxfltSociedad.Checked = True
                PonerValor(iIdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If

            If iIdEjercicio > 0 Then
                uxfltEjercicio.Checked = True
                PonerValor(iIdEjercicio, uxfltEjercicio.ComboBox)
                uxfltEjercicio.Enabled = False
            End If

            If iIdCuentaContable > 0 Then
                ' The account row is fetched only to show its display text. If no row is found,
                ' the filter stays unchecked and editable with no value, so a later search stops
                ' at the account check in Buscar.
                Dim dr As DataRow = SelectRegistro(uxfltCuentaContable.ProcSelect, uxfltCuentaContable.NombreParametro, iIdCuentaContable)
                If dr IsNot Nothing Then
                    uxfltCuentaContable.Checked = True
                    uxfltCuentaContable.TextoTextBox = CStr(dr(uxfltCuentaContable.MiembroMostrar))
                    uxfltCuentaContable.Valor = iIdCuentaContable
                    uxfltCuentaContable.Enabled = False
                End If
            End If

            ' Unlike the other presets, the date filter is checked but not disabled, so the user
            ' can still change it.
            If sFechaHasta <> String.Empty Then
                uxfltFechaHasta.Checked = True
                uxfltFechaHasta.Valor = CDate(sFechaHasta)
            End If

            If bBuscarAlIniciar Then Busqueda()

        Catch ex As Exception
            Log(ex, Me)
        End Try


    End Sub

    Public Overrides Sub Buscar(sender As Object, e As System.EventArgs)

        Try

            ' A value of zero or less means no account is chosen, which is also the state the year
            ' handler leaves behind.
            If uxfltCuentaContable.Valor <= 0 Then
                MsgBox("Por favor, seleccione la cuenta contable", MsgBoxStyle.OkOnly, "Buscar")
                Exit Sub
            End If

            MyBase.Buscar(sender, e)
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub myBotonInformes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim formularioInformes As Object = Nothing
        Dim objImpresionInformes As Object = Nothing
        Dim tipoFormulario As Type = Nothing
        Dim tipoImpresion As Type = Nothing
        Try

            ' A one-row table holds the chosen account's id and display text. It is shown in
            ' uxgrdParaInformes and passed as the report's source elements, so a report covers
            ' exactly the selected account.
            If uxfltCuentaContable.Valor <= 0 Then
                MsgBox("Por favor, seleccione la cuenta contable", MsgBoxStyle.OkOnly, "Buscar")
                Exit Sub
            End If

            Dim dtParaInformes As DataTable = New DataTable()
            dtParaInformes.Columns.Add("IdCuentaContable")
            dtParaInformes.Columns.Add("CodigoCuentaNombre")
            Dim drParaInformes As DataRow = dtParaInformes.NewRow()
            drParaInformes("IdCuentaContable") = uxfltCuentaContable.Valor
            drParaInformes("CodigoCuentaNombre") = uxfltCuentaContable.TextoTextBox
            dtParaInformes.Rows.Add(drParaInformes)
            CargaGrid(dtParaInformes, uxgrdParaInformes)

            'Comprobaciones
            If dtParaInformes Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            'Creando instancia para el formulario
            InstanciarObjetoSinReferencia(formularioInformes, tipoFormulario, GLOBAL_Ruta & "\General.dll", "InformesImpresion2Form")


            'Creando instancia para la impresión y establecer capa de datos genérica
            InstanciarObjetoSinReferencia(objImpresionInformes, tipoImpresion, GLOBAL_Ruta & "\General.dll", "ImpresionInformes")
            ' Each property is found by name on the reflected type. A missing name makes
            ' GetProperty return Nothing, and the resulting exception is logged, so the report
            ' form is never shown.
            tipoImpresion.GetProperty("IdOrigenImpresion").SetValue(objImpresionInformes, Me.InformacionInformes.IdOrigenImpresion, Nothing)
            tipoImpresion.GetProperty("DataTableElementosOrigen").SetValue(objImpresionInformes, dtParaInformes, Nothing)
            tipoImpresion.GetProperty("CampoValorId").SetValue(objImpresionInformes, Me.uxfltCuentaContable.MiembroValor, Nothing)
            tipoImpresion.GetProperty("ConcatenarCampoValorId").SetValue(objImpresionInformes, Me.InformacionInformes.ConcatenarCampoValorId, Nothing)

            ' The company id is passed only when a company filter combo is registered in
            ' InformacionInformes.
            If Me.InformacionInformes.FiltroComboSociedad IsNot Nothing Then
                tipoImpresion.GetProperty("IdSociedad").SetValue(objImpresionInformes, Me.InformacionInformes.FiltroComboSociedad.Valor, Nothing)
            End If

            tipoImpresion.GetProperty("IdTipoPropietario").SetValue(objImpresionInformes, Me.InformacionArchivos.IdTipoPropietario, Nothing)
            tipoImpresion.GetProperty("CampoValorEmail").SetValue(objImpresionInformes, Me.InformacionInformes.CampoEmail, Nothing)
            tipoImpresion.GetProperty("CampoIdentificador").SetValue(objImpresionInformes, Me.InformacionInformes.CampoIdentificador, Nothing)


            'Establece Impresion al formulario
            tipoFormulario.GetProperty("MostrarOpcionesInformesPersonalizados").SetValue(formularioInformes, Me.InformacionInformes.MostrarOpcionesInformesPersonalizados, Nothing)
            tipoFormulario.GetProperty("DataGridView").SetValue(formularioInformes, uxgrdParaInformes, Nothing)
            tipoFormulario.GetProperty("ImpresionInformes").SetValue(formularioInformes, objImpresionInformes, Nothing)

            'Mostrando informes
            Dim informesImpresionForm As Form = CType(formularioInformes, Form)

            ' The report form opens as a non-modal MDI child of the main window, so this form
            ' stays usable.
            informesImpresionForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            informesImpresionForm.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Every action type gets a new ContabilidadAsientosModiForm, whatever tipoAccion is.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(tipoAccion As ControlUX.TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20

        Dim Formulario As New ContabilidadAsientosModiForm
        Return Formulario

    End Function

    ''' <summary>
    ''' No extra parameters or filter text are added here, so the search relies only on what the
    ''' base class gathers.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    'No se usa
    Public Overrides Function CargarDatos(id As Object) As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Totals are recomputed after each data load, so they always match the rows just loaded.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        Try
            CalculaTotales()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(id As Integer)

    End Sub


    'Funciones propias
    Private Sub CalculaTotales()

        ' Sums every row in myDataTable and counts a null Debe or Haber as 0. For example, rows
        ' (Debe 100, Haber null) and (Debe null, Haber 30.5) give Debe 100.00, Haber 30.50 and
        ' Saldo 69.50. A negative Saldo keeps its minus sign, and grouping uses the current
        ' culture's separators.
        Dim totalDebe As Decimal
        Dim totalHaber As Decimal
        Dim fila As DataRow

        Try

            For Each fila In myDataTable.Rows
                totalDebe += CDec(Datos.IsNullOrNothing(fila("Debe"), 0))
                totalHaber += CDec(Datos.IsNullOrNothing(fila("Haber"), 0))
            Next

            uxtxtDebe.Valor = Format(totalDebe, "##,##0.00")
            uxtxtHaber.Valor = Format(totalHaber, "##,##0.00")
            uxtxtSaldo.Valor = Format(totalDebe - totalHaber, "##,##0.00")

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxcmbSociedad_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged

        Try

            'Carga los ejercicios de la sociedad seleccionada 
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
            uxfltEjercicio.CargaDatosAhora()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxfltEjercicio_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxfltEjercicio.SelectedValueChanged

        Try

            ' The account is blanked before its list is reloaded, so it cannot keep an account
            ' from the previous year.
            uxfltCuentaContable.Valor = 0
            uxfltCuentaContable.TextoTextBox = ""
            uxfltCuentaContable.ParametrosSelect.Parametros.Clear()
            uxfltCuentaContable.ParametrosSelect.Parametros.Add("@IdEjercicio", uxfltEjercicio.Valor)
            uxfltCuentaContable.CargaDatos()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxfltCuentaContable_ClickBoton(sender As Object, e As System.EventArgs) Handles uxfltCuentaContable.ClickBoton
        ' The lookup form is built before the Try. It is scoped to the current company and year
        ' and handed to the account filter as its linked control, so any pick comes from that
        ' company and year.
        Dim CuentaContableForm As New ContabilidadCuentasContablesForm

        Try

            CuentaContableForm.IdSociedad = CInt(uxfltSociedad.Valor)
            CuentaContableForm.IdEjercicio = CInt(uxfltEjercicio.Valor)
            uxfltCuentaContable.ControlEnlazado = CuentaContableForm

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


#End Region


End Class
