Imports NUnit.Framework
Imports Recursos
Imports General

' General's accounting and treasury, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class GeneralContabilidadTests
    Inherits Pantallas

    Private Shared Function Registros(ByVal procedimiento As String, ByVal ParamArray filtro() As Object) As List(Of DataRow)
        Return Comun.Datos.Select(procedimiento, filtro).Rows.Cast(Of DataRow)().ToList()
    End Function

    ''' <summary>
    ''' A year made twice from its list for the same company. The second save is refused as a
    ''' duplicate. The test then closes the saved year into a new opening year and undoes that
    ''' close. The two state changes are written straight to the database, and the list is searched
    ''' again each time before its row is used.
    ''' </summary>
    <Test>
    Public Sub Ejercicios()
        ' The second argument of Inserta names the id parameter, and the call's value is that new
        ' id, as the Ejercicio helper below also relies on. It is kept here to pick the company in
        ' the year screen's combo.
        Dim sociedad = Inserta("up_Sociedades_Insert", "@IdSociedad", "@NombreComercial", "Galvara")
        ' The plan combo further down picks id 1, which this first plan is expected to get on an
        ' empty table.
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        Dim lista = AbreDesdeMenu(Of ContabilidadEjerciciosForm)()
        ' Both passes use the same company and leave uxnudAño at whatever the screen proposes, so
        ' they ask for the same company and year. Only the name differs. The first save,
        ' "Ejercicio", is stored and the second, "Repetido", must be refused.
        For Each nombre In {"Ejercicio", "Repetido"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of ContabilidadEjerciciosModiForm)()
            Control(Of LabelComboSociedad)(modi, "uxcmbSociedad").Valor = sociedad
            Control(Of LabelText)(modi, "uxtxtNombre").Valor = nombre
            Control(Of LabelCombo)(modi, "uxcmbPlanGeneral").Valor = 1
            Control(Of LabelCombo)(modi, "uxcmbGenerarAsientosAutomaticamente").Valor = 0
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            ' The refusal is read from the year field, not the name field, because the clash is on
            ' company plus year. A different name does not avoid it.
            If nombre = "Repetido" Then Assert.That(Aviso(modi, "uxnudAño"), [Is].EqualTo("Ya existe un ejercicio para la sociedad y el año seleccionado."))
        Next
        ' Single fails if a second row exists, so this also proves the refused "Repetido" stored
        ' nothing.
        Dim ejercicio = Registros("up_cb_Ejercicios_Select").Single()
        Assert.That(ejercicio("Nombre"), [Is].EqualTo("Ejercicio"))
        ' A new year runs from 1 January to 31 December of this year, which the screen writes day first.
        Assert.That({ejercicio("FechaInicio"), ejercicio("FechaFin")}, [Is].EqualTo({New Date(Now.Year, 1, 1), New Date(Now.Year, 12, 31)}))

        ' The close and its undoing: the year's state comes as text from the database's own select.
        Comun.Datos.Execute("up_cb_Ejercicios_Update", "@IdEjercicio", ejercicio("IdEjercicio"), "@CerradoTexto", "No")
        ' The state was changed behind the screen's back. Searching again reloads the grid so that
        ' row 0 carries it before the close button acts on it.
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonCierre")
        ' The close screen is created by the list's close button. It asks for the name of the
        ' opening year it will create.
        Dim cierre = Hijo(Of ContabilidadEjerciciosCierreForm)()
        Control(Of LabelText)(cierre, "uxtxtNombreApertura").Valor = "Siguiente"
        Control(Of Button)(cierre, "uxbtnCrear").PerformClick()
        ' Creating "Siguiente" stores a year numbered one above the current one; for a current
        ' year N the row's Año is N + 1. It is compared as text because that is how this select
        ' returns Año.
        Assert.That(Registros("up_cb_Ejercicios_Select", "@Nombre", "Siguiente").Single()("Año"), [Is].EqualTo(CStr(Now.Year + 1)))
        ' The closing entries are the database's own (up_cb_Ejercicios_CierreContable): without them there is nothing to save.
        Assert.That(Control(Of Button)(cierre, "uxbtnGuardar").Enabled, [Is].False)
        ' The close screen is closed without saving, since its save button stays disabled, so the
        ' undo flow starts from the list alone.
        cierre.Close()

        ' The state text is now set to "Sí", the counterpart of the "No" used before the close.
        ' The search and row selection that follow reload it for the undo button.
        Comun.Datos.Execute("up_cb_Ejercicios_Update", "@IdEjercicio", ejercicio("IdEjercicio"), "@CerradoTexto", "Sí")
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonDeshacerCierre")
        Dim deshacer = Hijo(Of ContabilidadEjerciciosCierreDeshacerForm)()
        ' The undo screen finds the opening year made by the close above and shows its name, so it
        ' is tied to that year.
        Assert.That(Control(Of LabelText)(deshacer, "uxtxtNombreApertura").Valor, [Is].EqualTo("Siguiente"))
        ' Saving the undo is wrapped in Acepta, which must count one confirmation. The screen must
        ' then dispose itself on success.
        Assert.That(Acepta(Sub() Control(Of Button)(deshacer, "uxbtnGuardar").PerformClick()), [Is].EqualTo(1))
        Assert.That(deshacer.IsDisposed, [Is].True)
        
    End Sub

    ''' <summary>A company and its fiscal year of the given year, with eight-digit accounts; gives back the year's id.</summary>
    Private Shared Function Ejercicio(ByVal año As Integer, Optional ByVal sociedad As Integer = 1) As Integer
        ' The company is inserted only when its select finds none. Calling this twice for company
        ' 1, as several tests do for two years, leaves one company.
        If Registros("up_Sociedades_Select", "@IdSociedad", sociedad).Count = 0 Then Inserta("up_Sociedades_Insert", "@IdSociedad", "@NombreComercial", "Sociedad " & sociedad)
        ' NumeroDigitosPlanContable 8 drives the eight-digit rule that CuentasContablesYSuCopia
        ' checks. The year runs from 1 January to 31 December of año and uses plan 1, and
        ' Inserta's value is its id. Because the name is "Ejercicio " & año, two years of one
        ' company still differ by name.
        Return Inserta("up_cb_Ejercicios_Insert", "@IdEjercicio", "@IdSociedad", sociedad, "@Nombre", "Ejercicio " & año, "@Año", año, "@Cerrado", 0,
                       "@NumeroDigitosPlanContable", 8, "@IdPlanGeneral", 1, "@FechaInicio", New Date(año, 1, 1), "@FechaFin", New Date(año, 12, 31),
                       "@FechaPredeterminadaIntroduccionAsientos", 0, "@CrearAsientosProvisionales", 0, "@ModoVisualizacionLibroDiario", 0)
    End Function

    ''' <summary>
    ''' An account made on its screen under a year with eight-digit codes: a seven-digit code is
    ''' refused and an eight-digit one is saved. It is then copied from that year, chosen in the
    ''' list's year filter, to another year. Choosing the same year as destination is refused first.
    ''' </summary>
    <Test>
    Public Sub CuentasContablesYSuCopia()
        Dim origen = Ejercicio(2025)
        Dim destino = Ejercicio(2026)
        Dim lista = AbreDesdeMenu(Of ContabilidadCuentasContablesForm)()
        ' The list is narrowed to company 1, the company that Ejercicio made both years for.
        Control(Of FiltroComboSociedad)(lista, "uxfltSociedad").Valor = 1
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ContabilidadCuentasContablesModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbEjercicio").Valor = origen
        ' "4300001" has seven digits against the year's eight, so the save below must fail with
        ' the length message on the code field.
        Control(Of LabelText)(modi, "uxtxtCodigoCuenta").Valor = "4300001"
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Clientes"
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(modi, "uxtxtCodigoCuenta"), [Is].EqualTo("El código debe tener 8 dígitos."))
        Control(Of LabelText)(modi, "uxtxtCodigoCuenta").Valor = "43000001"
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' With the seven-digit attempt refused, the search shows exactly one account: the
        ' eight-digit code.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("CodigoCuenta")), [Is].EqualTo({"43000001"}))

        ' The copy screen takes its origin year from this filter. That is why picking the same
        ' year as destination, origen, draws the "origen debe ser diferente" message below.
        Control(Of FiltroCombo)(lista, "uxfltEjercicio").Checked = True
        Control(Of FiltroCombo)(lista, "uxfltEjercicio").Valor = origen
        Pulsa(lista, "uxToolStripButtonCopiarCuentasContables")
        Dim copia = Hijo(Of ContabilidadCuentasContablesCopiarForm)()
        Control(Of LabelComboSociedad)(copia, "uxcmbSociedadDestino").Valor = 1
        Control(Of LabelCombo)(copia, "uxcmbEjercicioDestino").Valor = origen
        Control(Of Button)(copia, "uxbtnCopiar").PerformClick()
        Assert.That(Aviso(copia, "uxcmbEjercicioDestino"), [Is].EqualTo("El ejercicio de origen debe ser diferente al ejercicio de destino."))
        Control(Of LabelCombo)(copia, "uxcmbEjercicioDestino").Valor = destino
        ' The copy itself is the database's own (up_cb_Ejercicios_CopiarCuentasContables).
        Assert.That(Acepta(Sub() Control(Of Button)(copia, "uxbtnCopiar").PerformClick()), [Is].EqualTo(1))
        Assert.That(copia.IsDisposed, [Is].True)
    End Sub

    ''' <summary>An account of a year, as the database's select gives it (with its company); gives back its id.</summary>
    Private Shared Function Cuenta(ByVal ejercicio As Integer, ByVal codigo As String, ByVal nombre As String) As Integer
        ' The account always belongs to company 1. CodigoCuentaNombre is code, a space and name,
        ' e.g. "43000630" and "Clientes" give "43000630 Clientes", the text the ledger's account
        ' filter later shows.
        Return Inserta("up_cb_CuentasContables_Insert", "@IdCuentaContable", "@IdSociedad", 1, "@IdEjercicio", ejercicio,
                       "@CodigoCuenta", codigo, "@Nombre", nombre, "@CodigoCuentaNombre", codigo & " " & nombre)
    End Function

    ''' <summary>Searches a screen of balances up to the end of a month or a quarter (its filter
    ''' uxfltMesHasta or uxfltTrimestreHasta); gives back the accounts' codes.</summary>
    Private Shared Function SaldosHasta(ByVal saldos As Form, ByVal filtro As String, ByVal valor As Integer) As IEnumerable(Of Object)
        ' Ticks only the filter named by filtro and unticks the other, so a month cut-off and a
        ' quarter cut-off never apply together. For example, ("uxfltTrimestreHasta", 2) leaves
        ' uxfltMesHasta unticked before the value and the search.
        For Each f In {"uxfltMesHasta", "uxfltTrimestreHasta"}
            Control(Of FiltroCombo)(saldos, f).Checked = (f = filtro)
        Next
        ' The value is set after the tick, on the one filter that stays active. The search then
        ' runs through Busca.
        Control(Of FiltroCombo)(saldos, filtro).Valor = valor
        Busca(saldos)
        Return Filas(saldos, "uxgrd").Select(Function(r) r("CodigoCuenta"))
    End Function

    ''' <summary>
    ''' The balances of one year's accounts, reached from the years' list. Each account is given one
    ''' cut-off date in the database, so each month or quarter search must return exactly the
    ''' account whose cut-off is that period's last day. An account of another year must never show.
    ''' </summary>
    <Test>
    Public Sub SaldosDeLasCuentasDeUnEjercicio()
        Dim año = Ejercicio(2025)
        ' The balances are the database's own, up to the cut-off that the search sends: each account stands for one.
        For Each corte In {New Date(2025, 2, 28), New Date(2025, 6, 30), New Date(2025, 12, 31)}
            ' Each cut-off date also builds the account's code as "4300" plus month and day: 28
            ' February gives "43000228", 30 June "43000630", 31 December "43001231".
            ' FechaAsientoHasta is set to that same date, so a code names its own cut-off.
            Comun.Datos.Execute("up_cb_CuentasContables_Update", "@IdCuentaContable", Cuenta(año, "4300" & corte.ToString("MMdd"), "Clientes"), "@FechaAsientoHasta", corte)
        Next
        ' An account of the following year, which the 2025 balances must not list.
        Cuenta(Ejercicio(2026), "57000001", "Caja")
        Dim ejercicios = AbreDesdeMenu(Of ContabilidadEjerciciosForm)()
        Control(Of Button)(ejercicios, "uxbtnBuscar").PerformClick()
        ' Row 0 of the years' list is taken to be 2025. The three 2025 codes asserted next confirm
        ' it.
        SeleccionaFila(ejercicios, "uxgrd", 0)
        Pulsa(ejercicios, "uxToolStripButtonCuentasContablesSaldos")
        Dim saldos = Hijo(Of ContabilidadCuentasContablesSaldosForm)()
        ' With no cut-off filter yet, all three 2025 accounts show, and the other year's "Caja"
        ' does not. EquivalentTo ignores the grid's order.
        Assert.That(Filas(saldos, "uxgrd").Select(Function(r) r("CodigoCuenta") & " " & r("Año")), [Is].EquivalentTo({"43000228 2025", "43000630 2025", "43001231 2025"}))
        ' The cut-off of a month or a quarter is its last day.
        Assert.That(SaldosHasta(saldos, "uxfltMesHasta", 2), [Is].EqualTo({"43000228"}))
        ' Quarter 4 ends on 31 December, matching 43001231. Quarter 2, next, ends on 30 June and
        ' matches 43000630.
        Assert.That(SaldosHasta(saldos, "uxfltTrimestreHasta", 4), [Is].EqualTo({"43001231"}))
        Assert.That(SaldosHasta(saldos, "uxfltTrimestreHasta", 2), [Is].EqualTo({"43000630"}))
        ' Ver opens the account's ledger up to the end of the quarter chosen.
        SeleccionaFila(saldos, "uxgrd", 0)
        Pulsa(saldos, "uxToolStripButtonVer")
        Dim mayor = Hijo(Of ContabilidadLibroMayorForm)()
        Assert.That(Control(Of FiltroBuscar)(mayor, "uxfltCuentaContable").TextoTextBox, [Is].EqualTo("43000630 Clientes"))
        ' The ledger's date-to filter is the end of quarter 2 chosen last, not the end of the
        ' year.
        Assert.That(Control(Of FiltroDate)(mayor, "uxfltFechaHasta").Valor, [Is].EqualTo(New Date(2025, 6, 30)))
    End Sub

    ''' <summary>
    ''' The ledger of one account with two lines, opened from the accounts' list, totals debit,
    ''' credit and balance. Printing it hands the account to the report screen without asking
    ''' anything.
    ''' </summary>
    <Test>
    Public Sub LibroMayorYSuImpresion()
        Dim año = Ejercicio(2025)
        Dim clientes = Cuenta(año, "43000001", "Clientes")
        ' Two lines, debits 100 and 50, each with a credit of 30. The ledger must total debit 150,
        ' credit 60 and balance 150 − 60 = 90.
        For Each importe In {100D, 50D}
            Inserta("up_cb_AsientosLineas_Insert", "@IdAsientoLinea", "@IdCuentaContable", clientes, "@Debe", importe, "@Haber", 30D, "@Descripcion", "Venta")
        Next
        Dim cuentas = AbreDesdeMenu(Of ContabilidadCuentasContablesForm)()
        Control(Of Button)(cuentas, "uxbtnBuscar").PerformClick()
        SeleccionaFila(cuentas, "uxgrd", 0)
        Pulsa(cuentas, "uxToolStripButtonVerLibroMayor")
        Dim mayor = Hijo(Of ContabilidadLibroMayorForm)()
        Assert.That(Filas(mayor, "uxgrd").Count, [Is].EqualTo(2))
        ' The totals are text with a comma decimal and two places, so "150,00", "60,00" and
        ' "90,00" are what the boxes hold.
        Assert.That({"uxtxtDebe", "uxtxtHaber", "uxtxtSaldo"}.Select(Function(t) Control(Of LabelText)(mayor, t).Valor), [Is].EqualTo({"150,00", "60,00", "90,00"}))
        ' Printing hands the account to the report screen of General.dll.
        Assert.That(Acepta(Sub() Pulsa(mayor, "uxToolStripButtonInformes")), [Is].EqualTo(0))
        Assert.That(Hijo(Of InformesImpresion2Form)().ImpresionInformes.DataTableElementosOrigen.Rows(0)("CodigoCuentaNombre"), [Is].EqualTo("43000001 Clientes"))
    End Sub

    ''' <summary>Adds a line to the entry being edited.</summary>
    Private Shared Sub AñadeLinea(ByVal asiento As Form, ByVal cuenta As Integer, ByVal debe As Decimal, ByVal haber As Decimal)
        ' Fills the line fields of the open entry screen and presses Añadir. The counterpart
        ' finder is not touched, so whatever value a caller left in uxfndContrapartida goes into
        ' the line too.
        Control(Of LabelBuscar)(asiento, "uxfndCuentaContable").Valor = cuenta
        ' The description is typed as text through TextoTextBox, not chosen as a value.
        Control(Of LabelBuscar)(asiento, "uxfndDescripcionLinea").TextoTextBox = "Venta"
        Control(Of LabelNumeric)(asiento, "uxnudDebe").Valor = debe
        Control(Of LabelNumeric)(asiento, "uxnudHaber").Valor = haber
        Control(Of Button)(asiento, "uxbtnAñadir").PerformClick()
    End Sub

    ''' <summary>
    ''' A journal entry made on its screen. A line with both debit and credit is refused. Its first
    ''' line keeps a counterpart account, the journal-type screen changes the type of the selected
    ''' entries, and a second entry keeps only its own lines. The print screen marks the selectable
    ''' origins.
    ''' </summary>
    <Test>
    Public Sub LibroDiarioYSuTipoDeDiario()
        ' The entries end up dated today, as asserted further down, so the year must be the
        ' current one.
        Dim año = Ejercicio(Now.Year)
        Dim clientes = Cuenta(año, "43000001", "Clientes")
        Dim ventas = Cuenta(año, "70000001", "Ventas")
        ' The journal type's id is what the type screen's combo picks later.
        Dim tipo = Inserta("up_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 14, "@Nombre", "Diario de ventas")
        Dim diario = AbreDesdeMenu(Of ContabilidadAsientosForm)()
        Pulsa(diario, "uxToolStripButtonNuevo")
        Dim asiento = Hijo(Of ContabilidadAsientosModiForm)()
        Control(Of LabelComboSociedad)(asiento, "uxcmbSociedad").Valor = 1
        Control(Of LabelCombo)(asiento, "uxcmbEjercicio").Valor = año
        Control(Of LabelText)(asiento, "uxtxtDescripcion").Valor = "Factura 1"
        ' 121 in both debit and credit of one line is refused, with the message on the debit
        ' field, and no line is added.
        AñadeLinea(asiento, clientes, 121, 121)
        Assert.That(Aviso(asiento, "uxnudDebe"), [Is].EqualTo("No puede introducir debe y haber en el mismo apunte."))
        ' The counterpart is set before the first line and cleared to 0 before the second.
        ' Reopening the entry must show ventas on the first line and nothing on the second.
        Control(Of LabelBuscar)(asiento, "uxfndContrapartida").Valor = ventas
        AñadeLinea(asiento, clientes, 121, 0)
        Control(Of LabelBuscar)(asiento, "uxfndContrapartida").Valor = 0
        AñadeLinea(asiento, ventas, 0, 121)
        Control(Of Button)(asiento, "uxbtnGuardar").PerformClick()
        ' Single proves the two lines were saved as one entry.
        Assert.That(Registros("up_cb_Asientos_Select").Single()("Descripcion"), [Is].EqualTo("Factura 1"))
        ' The grid lists lines, not entries: the clientes line with credit 0, then the ventas line
        ' with credit 121.
        Assert.That(Filas(diario, "uxgrd").Select(Function(r) Convert.ToDecimal(r("Haber"))), [Is].EqualTo({0D, 121D}))
        ' Its lines show the entry's date and description, which SQL Server's select joins from the entry.
        Assert.That(Filas(diario, "uxgrd").Select(Function(r) CDate(r("FechaAsiento")).Date & "|" & CStr(r("DescripcionAsiento"))).Distinct(), [Is].EqualTo({Today & "|Factura 1"}))
        ' Reopened, the first line keeps its counterpart account.
        SeleccionaFila(diario, "uxgrd", 0)
        Pulsa(diario, "uxToolStripButtonModificar")
        ' Convert.ToString turns the missing counterpart of the second line into "", so the pair
        ' is ventas' id and "".
        Assert.That(Filas(Hijo(Of ContabilidadAsientosModiForm)(), "uxgrd").Select(Function(r) Convert.ToString(r("IdCuentaContableContrapartida"))), [Is].EqualTo({CStr(ventas), ""}))
        ' The reopened entry is closed without saving, so nothing changes before the type test.
        Hijo(Of ContabilidadAsientosModiForm)().Close()

        ' The journal type of the selected entries: their numbers come from the database's own select.
        For Each linea In Registros("up_cb_AsientosLineas_Select")
            ' Every line gets entry number 7 directly. The search that follows reloads the grid
            ' with it.
            Comun.Datos.Execute("up_cb_AsientosLineas_Update", "@IdAsientoLinea", linea("IdAsientoLinea"), "@NumeroAsiento", 7)
        Next
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        ' All rows are selected, so the type screen acts on every line's entry.
        Control(Of DataGridView)(diario, "uxgrd").SelectAll()
        Pulsa(diario, "uxToolStripButtonModificarTiposDeDiario")
        Dim tipoDiario = Hijo(Of ContabilidadAsientosModificarTipoDiarioModiForm)()
        ' The type screen lists the selected entries' numbers; here only 7.
        Assert.That(Control(Of LabelText)(tipoDiario, "uxtxtLibroDiarios").Valor, [Is].EqualTo("7"))
        Control(Of LabelCombo)(tipoDiario, "uxcmbTipoDiario").Valor = tipo
        Control(Of Button)(tipoDiario, "uxbtnGuardar").PerformClick()
        ' A successful save disposes the type screen.
        Assert.That(tipoDiario.IsDisposed, [Is].True)

        ' A second entry loads and keeps only its own lines (by its id in @CadenaIdsAsiento), not the first one's.
        Pulsa(diario, "uxToolStripButtonNuevo")
        ' The same variable now holds the second entry's screen. The first one closed itself on
        ' save.
        asiento = Hijo(Of ContabilidadAsientosModiForm)()
        Control(Of LabelComboSociedad)(asiento, "uxcmbSociedad").Valor = 1
        Control(Of LabelCombo)(asiento, "uxcmbEjercicio").Valor = año
        Control(Of LabelText)(asiento, "uxtxtDescripcion").Valor = "Factura 2"
        AñadeLinea(asiento, clientes, 50, 0)
        AñadeLinea(asiento, ventas, 0, 50)
        Control(Of Button)(asiento, "uxbtnGuardar").PerformClick()
        ' Lines are grouped by entry and their debits summed, in order of first appearance: the
        ' first entry gives 121 + 0 = 121 and the second 50 + 0 = 50. Had the second entry picked
        ' up the first one's lines, its sum would be larger.
        Assert.That(Registros("up_cb_AsientosLineas_Select").GroupBy(Function(l) l("IdAsiento")).Select(Function(g) g.Sum(Function(l) Convert.ToDecimal(l("Debe")))), [Is].EqualTo({121D, 50D}))

        ' The selected entries' print screen marks each numbered entry to print.
        Control(Of DataGridView)(diario, "uxgrd").SelectAll()
        Pulsa(diario, "uxToolStripButtonImpresionInformes")
        ' The grid's "Imprimir" cells show the marks, also after "Todos no" and "Todos sí".
        Dim impresion = Hijo(Of InformesImpresionForm)()
        ' A lambda, so every call reads the grid's cells again after each button.
        Dim marcas = Function() Control(Of DataGridView)(impresion, "uxgrdOrigenes").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Imprimir").FormattedValue)
        Assert.That(marcas(), [Is].EqualTo({"Sí"}))
        Control(Of Button)(impresion, "uxbtnTodosNoOrigenes").PerformClick()
        Assert.That(marcas(), [Is].EqualTo({"No"}))
        Control(Of Button)(impresion, "uxbtnTodosSiOrigenes").PerformClick()
        Assert.That(marcas(), [Is].EqualTo({"Sí"}))
    End Sub

    ''' <summary>An entry whose lines the database refuses: the entry's screen stays open, not taken as saved.</summary>
    <Test>
    Public Sub AsientoConLineasRechazadas()
        ' The current year is used, as in the journal test, because the entry is dated today.
        Dim año = Ejercicio(Now.Year)
        Dim clientes = Cuenta(año, "43000001", "Clientes")
        Dim ventas = Cuenta(año, "70000001", "Ventas")
        Dim diario = AbreDesdeMenu(Of ContabilidadAsientosForm)()
        Pulsa(diario, "uxToolStripButtonNuevo")
        Dim asiento = Hijo(Of ContabilidadAsientosModiForm)()
        Control(Of LabelComboSociedad)(asiento, "uxcmbSociedad").Valor = 1
        Control(Of LabelCombo)(asiento, "uxcmbEjercicio").Valor = año
        Control(Of LabelText)(asiento, "uxtxtDescripcion").Valor = "Factura 1"
        AñadeLinea(asiento, clientes, 121, 0)
        AñadeLinea(asiento, ventas, 0, 121)
        ' Rechaza is set after both lines are added, so only the save meets the refusal of the
        ' entries' lines.
        Rechaza("AsientosLineas")
        Control(Of Button)(asiento, "uxbtnGuardar").PerformClick()
        ' The screen is still open after the failed save, so the entry is not taken as saved and
        ' its data stays on screen.
        Assert.That(asiento.IsDisposed, [Is].False)
    End Sub

    ''' <summary>
    ''' A year's entry template made from the years' list. A template with no line is refused. The
    ''' other year's templates list shows none. The templates are copied to the other year after a
    ''' same-year refusal. Finally the plan accounts' screen opens its own templates list.
    ''' </summary>
    <Test>
    Public Sub PlantillasDeAsientosYSuCopia()
        Dim año = Ejercicio(2025)
        Dim otro = Ejercicio(2026)
        ' The template line's account belongs to 2025, the year whose templates are tested first.
        Dim clientes = Cuenta(año, "43000001", "Clientes")
        ' With a general plan, the list still shows the year's template (its hidden plan filter narrows nothing).
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        Dim ejercicios = AbreDesdeMenu(Of ContabilidadEjerciciosForm)()
        Control(Of Button)(ejercicios, "uxbtnBuscar").PerformClick()
        ' Row 0 of the years' list is 2025, the year whose templates list gets the new template.
        SeleccionaFila(ejercicios, "uxgrd", 0)
        Pulsa(ejercicios, "uxToolStripButtonAsientosPlantillas")
        Dim lista = Hijo(Of ContabilidadAsientosPlantillasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim plantilla = Hijo(Of ContabilidadAsientosPlantillasModiForm)()
        Control(Of LabelText)(plantilla, "uxtxtDescripcion").Valor = "Venta a clientes"
        Control(Of Button)(plantilla, "uxbtnGuardar").PerformClick()
        ' Saving with a description but no lines is refused, and the message is placed on the
        ' lines grid.
        Assert.That(Aviso(plantilla, "uxgrd"), [Is].EqualTo("Por favor, introduzca las líneas de la plantilla de asiento."))
        Control(Of LabelBuscar)(plantilla, "uxfndCuentaContable").Valor = clientes
        Control(Of LabelText)(plantilla, "uxtxtDescripcionLinea").Valor = "Cliente"
        ' Tipo 0 is one of the combo's line types, and the one the test saves with.
        Control(Of LabelCombo)(plantilla, "uxcmbTipo").Valor = 0
        Control(Of Button)(plantilla, "uxbtnAñadir").PerformClick()
        Control(Of Button)(plantilla, "uxbtnGuardar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Descripcion")), [Is].EqualTo({"Venta a clientes"}))
        ' Single proves exactly one template line was stored, with the clientes account.
        Assert.That(Convert.ToInt32(Registros("up_cb_AsientosPlantillasLineas_Select").Single()("IdCuentaContable")), [Is].EqualTo(clientes))
        ' The other year's list shows none: its year, locked while the list opened, still narrows a search.
        SeleccionaFila(ejercicios, "uxgrd", Filas(ejercicios, "uxgrd").FindIndex(Function(r) CInt(r("IdEjercicio")) = otro))
        Pulsa(ejercicios, "uxToolStripButtonAsientosPlantillas")
        ' The other year's templates list is searched explicitly. Its grid must be empty because
        ' its locked year narrows the search.
        Control(Of Button)(Hijo(Of ContabilidadAsientosPlantillasForm)(), "uxbtnBuscar").PerformClick()
        Assert.That(Filas(Hijo(Of ContabilidadAsientosPlantillasForm)(), "uxgrd"), [Is].Empty)

        ' The copy starts from lista, the 2025 templates list opened first, so 2025 is the origin.
        Pulsa(lista, "uxToolStripButtonCopiarPlantillasAsientos")
        Dim copia = Hijo(Of ContabilidadAsientosPlantillasCopiarForm)()
        Control(Of LabelComboSociedad)(copia, "uxcmbSociedadDestino").Valor = 1
        Control(Of LabelCombo)(copia, "uxcmbEjercicioDestino").Valor = año
        Control(Of Button)(copia, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(copia, "uxcmbEjercicioDestino"), [Is].EqualTo("El ejercicio de origen debe ser diferente al ejercicio de destino."))
        ' The copy and its result are the database's own (up_cb_AsientosPlantillas_DeEjerciciosCopiar).
        Control(Of LabelCombo)(copia, "uxcmbEjercicioDestino").Valor = otro
        ' Copying to the other year asks one confirmation.
        Assert.That(Acepta(Sub() Control(Of Button)(copia, "uxbtnGuardar").PerformClick()), [Is].EqualTo(1))

        ' The templates of a general chart of accounts, from its accounts.
        Inserta("up_cb_PlanesGeneralesCuentas_Insert", "@IdPlanGeneralCuenta", "@IdPlanGeneral", 1, "@CodigoCuenta", "430", "@LongitudCodigoCuenta", 3)
        Dim planes = AbreDesdeMenu(Of ContabilidadPlanesGeneralesCuentasForm)()
        Control(Of FiltroCombo)(planes, "uxcmbPlanGeneral").Valor = 1
        Control(Of Button)(planes, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(planes, "uxgrd").Select(Function(r) r("CodigoCuenta")), [Is].EqualTo({"430"}))
        Pulsa(planes, "uxToolStripButtonAsientosPlantillas")
        ' Opened from a plan, the templates list shows the plan title instead of the year's one.
        Assert.That(Hijo(Of ContabilidadAsientosPlantillasForm)().Text, [Is].EqualTo("Plantillas de plan contable"))
    End Sub

    ''' <summary>
    ''' A balance made on its screen. It is refused without a plan and then without a name. One item
    ''' gets one account, and a second Añadir with no account is refused. Reopening the balance
    ''' shows the account's name. A balance marked official is not deleted, and the viewer opens on
    ''' the selected balance.
    ''' </summary>
    <Test>
    Public Sub BalancesYSuVisor()
        Dim lista = AbreDesdeMenu(Of ContabilidadBalancesForm)()
        ' No balance while there is no chart of accounts to choose.
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim balance = Hijo(Of ContabilidadBalancesModiForm)()
        Control(Of LabelText)(balance, "uxtxtNombre").Valor = "Situación"
        Pulsa(balance, "uxToolStripButtonGuardar")
        Assert.That(Aviso(balance, "uxcmbPlanGeneral"), [Is].EqualTo("Por favor, seleccione un plan general contable."))
        ' The failed save stored no balance.
        Assert.That(Registros("up_cb_Balances_Select"), [Is].Empty)
        balance.Close()

        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        ' The plan account's code and name feed the account combo. Its id is what the stored item
        ' account must point to.
        Dim cuenta = Inserta("up_cb_PlanesGeneralesCuentas_Insert", "@IdPlanGeneralCuenta", "@IdPlanGeneral", 1, "@CodigoCuenta", "430", "@Nombre", "Clientes", "@CodigoNombreCuenta", "430 Clientes")
        Pulsa(lista, "uxToolStripButtonNuevo")
        balance = Hijo(Of ContabilidadBalancesModiForm)()
        ' The plan is chosen but the name is left empty, so this save fails on the name instead.
        Control(Of LabelCombo)(balance, "uxcmbPlanGeneral").Valor = 1
        Pulsa(balance, "uxToolStripButtonGuardar")
        Assert.That(Aviso(balance, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre para el balance."))
        Control(Of LabelText)(balance, "uxtxtNombre").Valor = "Situación"
        Control(Of LabelText)(balance, "uxtxtPartida").Valor = "Activo"
        Control(Of Button)(balance, "uxbtnAñadirPartida").PerformClick()
        ' The first item's first account, on a data file with none yet.
        SeleccionaFila(balance, "uxgrdPartidas", 0)
        Control(Of LabelCombo)(balance, "uxcmbCuenta").Valor = cuenta
        Control(Of Button)(balance, "uxbtnAñadirCuenta").PerformClick()
        ' One account line for the item.
        Assert.That(Filas(balance, "uxgrdCuentas").Count, [Is].EqualTo(1))
        ' Añadir again, the account cleared by the first: no line without an account.
        Control(Of Button)(balance, "uxbtnAñadirCuenta").PerformClick()
        Assert.That(Aviso(balance, "uxcmbCuenta"), [Is].EqualTo("Por favor, seleccione la cuenta contable."))
        Assert.That(Filas(balance, "uxgrdCuentas").Count, [Is].EqualTo(1))
        Pulsa(balance, "uxToolStripButtonGuardar")
        ' The list refreshes itself after the save; no search is pressed.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Situación"}))
        Dim id = Registros("up_cb_Balances_Select").Single()("IdBalance")
        Dim partida = Registros("up_cb_BalancesPartidas_Select", "@IdBalance", id).Single()
        Assert.That(partida("Nombre"), [Is].EqualTo("Activo"))
        Dim cuentaGuardada = Registros("up_cb_BalancesPartidasCuentas_Select").Single()
        ' The stored account line points to the stored item's id and to the plan account chosen,
        ' both read as integers.
        Assert.That({Convert.ToInt32(cuentaGuardada("IdBalancePartida")), Convert.ToInt32(cuentaGuardada("IdPlanGeneralCuenta"))},
                    [Is].EqualTo({Convert.ToInt32(partida("IdBalancePartida")), cuenta}))
        ' Opened again, the item's account line shows the account's name.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim abierto = Hijo(Of ContabilidadBalancesModiForm)()
        SeleccionaFila(abierto, "uxgrdPartidas", 0)
        Assert.That(Filas(abierto, "uxgrdCuentas").Select(Function(r) r("Nombre")), [Is].EqualTo({"Clientes"}))
        abierto.Close()

        ' An official balance (as the database marks it) is not deleted.
        Comun.Datos.Execute("up_cb_Balances_Update", "@IdBalance", id, "@Oficial", 1)
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        ' The delete still asks once, but the official balance must remain.
        Assert.That(Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar")), [Is].EqualTo(1))
        Assert.That(Registros("up_cb_Balances_Select").Count, [Is].EqualTo(1))
        Pulsa(lista, "uxToolStripButtonVisor")
        ' The viewer's balance filter starts at the balance selected in the list.
        Assert.That(Convert.ToInt32(Control(Of FiltroCombo)(Hijo(Of ContabilidadBalancesVisorForm)(), "uxfltBalance").Valor), [Is].EqualTo(Convert.ToInt32(id)))
    End Sub

    ''' <summary>
    ''' An entry concept made, changed and deleted from its list. An empty concept is refused. No
    ''' search is pressed, so the list must refresh itself after each save and delete.
    ''' </summary>
    <Test>
    Public Sub ConceptosDeAsientos()
        Dim lista = AbreDesdeMenu(Of ContabilidadAsientosConceptosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim concepto = Hijo(Of ContabilidadAsientosConceptosModiForm)()
        ' Saving with no concept is refused, with the message on the concept field.
        Control(Of Button)(concepto, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(concepto, "uxtxtConcepto"), [Is].EqualTo("Por favor, introduzca un concepto."))
        Control(Of LabelText)(concepto, "uxtxtConcepto").Valor = "Cobro de factura"
        Control(Of Button)(concepto, "uxbtnGuardar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        concepto = Hijo(Of ContabilidadAsientosConceptosModiForm)()
        ' The edit screen loads the saved concept of the selected row.
        Assert.That(Control(Of LabelText)(concepto, "uxtxtConcepto").Valor, [Is].EqualTo("Cobro de factura"))
        Control(Of LabelText)(concepto, "uxtxtConcepto").Valor = "Pago de factura"
        Control(Of Button)(concepto, "uxbtnGuardar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Concepto")), [Is].EqualTo({"Pago de factura"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        ' After the delete the grid is empty without a new search.
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub

    ''' <summary>
    ''' A treasury account made on its screen. It is refused without a name, then refused for an
    ''' invalid bank account, and saved once the control digits are changed. It is then renamed,
    ''' found by its new name and deleted.
    ''' </summary>
    <Test>
    Public Sub CuentasDeTesoreria()
        Inserta("up_Sociedades_Insert", "@IdSociedad", "@NombreComercial", "Galvara")
        Dim lista = AbreDesdeMenu(Of CuentasTesoreriaForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim cuenta = Hijo(Of CuentasTesoreriaModiForm)()
        ' Nothing is filled in yet, so the save fails on the name.
        Pulsa(cuenta, "uxToolStripButtonGuardar")
        Assert.That(Aviso(cuenta, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(cuenta, "uxtxtNombre").Valor = "Banco"
        Control(Of LabelCombo)(cuenta, "uxcmbSociedad").Valor = 1
        ' Ticking the bank-data box makes the bank fields part of the save.
        Control(Of CheckBox)(cuenta, "uxchkDatosBancarios").Checked = True
        ' Each item is "control=value", split on "=" into the TextBoxI's name and its text, e.g.
        ' "uxtxtDC=00" sets uxtxtDC to "00".
        For Each campo In {"uxtxtEntidad=2100", "uxtxtOficina=0418", "uxtxtDC=00", "uxtxtCuenta=0200051332"}
            Control(Of TextBoxI)(cuenta, campo.Split("="c)(0)).Text = campo.Split("="c)(1)
        Next
        Pulsa(cuenta, "uxToolStripButtonGuardar")
        ' With control digits "00" the bank account is refused on the account field.
        Assert.That(Aviso(cuenta, "uxtxtCuenta"), [Is].EqualTo("La cuenta introducida no es válida."))
        ' Only the control digits change, to "45", and the same account is then accepted.
        Control(Of TextBoxI)(cuenta, "uxtxtDC").Text = "45"
        Pulsa(cuenta, "uxToolStripButtonGuardar")
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' The grid gives Iban1 and Cuenta as separate columns. They are joined into one string for
        ' the comparison.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Iban1").ToString() & r("Cuenta").ToString()), [Is].EqualTo({"ES910200051332"}))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        cuenta = Hijo(Of CuentasTesoreriaModiForm)()
        Control(Of LabelText)(cuenta, "uxtxtNombre").Valor = "Banco principal"
        Pulsa(cuenta, "uxToolStripButtonGuardar")
        ' The name filter narrows the search to the renamed account, so finding one row shows the
        ' rename was saved.
        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "Banco principal"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Count, [Is].EqualTo(1))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        ' The delete removed the treasury account from the database.
        Assert.That(Registros("up_CuentasTesoreria_Select"), [Is].Empty)
    End Sub

    ''' <summary>
    ''' The accounting accounts of one treasury account, set from its list. The owner type is
    ''' inserted with only its first account active, so the screen labels that finder with the
    ''' type's text. A second record for the same year and treasury account is refused, while
    ''' another owner's record does not count as a duplicate.
    ''' </summary>
    <Test>
    Public Sub CuentasContablesDeUnaCuentaDeTesoreria()
        Dim año = Ejercicio(2025)
        Dim banco = Cuenta(año, "57200001", "Banco")
        ' The first treasury account, whose id 1 is the owner the saved record must carry.
        Inserta("up_CuentasTesoreria_Insert", "@IdCuentaTesoreria", "@IdSociedad", 1, "@Nombre", "Banco", "@Predeterminado", 0)
        ' The owner type of treasury accounts, as the database describes it.
        Dim tipo = Inserta("up_cb_TiposPropietarios_Insert", "@IdTipoPropietario", "@Nombre", "Cuentas de tesorería", "@RegistroMostrar", "Nombre",
                           "@RegistroId", "IdCuentaTesoreria", "@ProcedimientoSelect", "up_CuentasTesoreria_Select", "@NombreParametroFiltroSociedad", "@IdSociedad",
                           "@CuentaContablePrimeraActiva", 1, "@CuentaContablePrimeraDescripcion", "C.C. Banco", "@CuentaContableSegundaActiva", 0,
                           "@CuentaContableTerceraActiva", 0, "@CuentaContableCuartaActiva", 0, "@CuentaContableQuintaActiva", 0,
                           "@CuentaContableSextaActiva", 0, "@CuentaContableGastoActiva", 0, "@CuentaContableIngresoActiva", 0)
        ' The accounts of another treasury account, already set.
        Inserta("up_cb_CuentasContables_Propietarios_Insert", "@IdCuentaContablePropietario", "@IdEjercicio", año, "@IdTipoPropietario", tipo, "@IdPropietario", 9)
        Dim tesoreria = AbreDesdeMenu(Of CuentasTesoreriaForm)()
        Control(Of Button)(tesoreria, "uxbtnBuscar").PerformClick()
        SeleccionaFila(tesoreria, "uxgrd", 0)
        Pulsa(tesoreria, "uxToolStripButtonCuentasContablesTesoreriaSeleccionada")
        Dim lista = Hijo(Of ContabilidadCuentasContablesPropietariosForm)()
        ' The same record is saved twice. The first pass saves it, and the second must be refused
        ' as a duplicate of year and owner.
        For Each intento In {1, 2}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of ContabilidadCuentasContablesPropietariosModiForm)()
            Control(Of LabelComboSociedad)(modi, "uxcmbSociedad").Valor = 1
            Control(Of LabelCombo)(modi, "uxcmbEjercicio").Valor = año
            Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = tipo
            ' The accounting's owner types are its own (up_cb_TiposPropietarios), not General's.
            Assert.That(CType(Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").ComboBox.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre")), [Is].EqualTo({DBNull.Value, "Cuentas de tesorería"}))
            Assert.That(Control(Of LabelBuscar)(modi, "uxfndCCEntidad1").Texto, [Is].EqualTo("C.C. Banco"))
            Control(Of LabelBuscar)(modi, "uxfndCCEntidad1").Valor = banco
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            If intento = 2 Then Assert.That(Aviso(modi, "uxcmbPropietario"), [Is].EqualTo("Ya existe un registro para el ejercicio y la entidad seleccionada."))
        Next
        ' Only one record exists for owner 1, so the refused second pass stored nothing. Its first
        ' account is the banco account.
        Dim registro = Registros("up_cb_CuentasContables_Propietarios_Select", "@IdPropietario", 1).Single()
        Assert.That({registro("IdPropietario"), registro("IdCuentaContablePrimera")}.Select(Function(v) Convert.ToInt32(v)), [Is].EqualTo({1, banco}))
    End Sub

    ''' <summary>
    ''' Analytic accounts of a year, from the analytic years' list. A code without a name is
    ''' refused. The balances screen shows the account, and month and quarter cut-offs each select
    ''' the one account whose cut-off is that period's last day. The ledger opens on the selected
    ''' account.
    ''' </summary>
    <Test>
    Public Sub ContabilidadAnalitica()
        Dim año = Ejercicio(2025)
        Dim ejercicios = AbreDesdeMenu(Of ContabilidadAnaliticaEjerciciosForm)()
        Control(Of Button)(ejercicios, "uxbtnBuscar").PerformClick()
        ' Row 0 is the only year, made by Ejercicio.
        SeleccionaFila(ejercicios, "uxgrd", 0)
        Pulsa(ejercicios, "uxToolStripButtonCuentasContables")
        Dim cuentas = Hijo(Of ContabilidadAnaliticaCuentasContablesForm)()
        Pulsa(cuentas, "uxToolStripButtonNuevo")
        Dim cuenta = Hijo(Of ContabilidadAnaliticaCuentasContablesModiForm)()
        Control(Of LabelText)(cuenta, "uxtxtCodigoCuenta").Valor = "A01"
        ' Only the code is filled in, so the save fails on the name.
        Control(Of Button)(cuenta, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(cuenta, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(cuenta, "uxtxtNombre").Valor = "Formación"
        Control(Of Button)(cuenta, "uxbtnGuardar").PerformClick()
        ' The database's select gives each account its year's company and its code with its name.
        Comun.Datos.Execute("up_cb_CuentasContablesAnalitica_Update", "@IdCuentaContableAnalitica", 1, "@IdSociedad", 1, "@CodigoCuentaNombre", "A01 Formación")
        Control(Of Button)(cuentas, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(cuentas, "uxgrd").Select(Function(r) r("CodigoCuenta")), [Is].EqualTo({"A01"}))
        SeleccionaFila(cuentas, "uxgrd", 0)
        Pulsa(cuentas, "uxToolStripButtonSaldos")
        Dim saldos = Hijo(Of ContabilidadAnaliticaCuentasContablesSaldosForm)()
        ' With no cut-off chosen, the balances list the one account.
        Assert.That(Filas(saldos, "uxgrd").Select(Function(r) r("CodigoCuenta")), [Is].EqualTo({"A01"}))
        ' The balances up to a month's or a quarter's last day are the database's own: each account stands for one cut-off.
        Comun.Datos.Execute("up_cb_CuentasContablesAnalitica_Update", "@IdCuentaContableAnalitica", 1, "@FechaAsientoHasta", New Date(2025, 2, 28))
        Inserta("up_cb_CuentasContablesAnalitica_Insert", "@IdCuentaContableAnalitica", "@IdSociedad", 1, "@IdEjercicio", año, "@CodigoCuenta", "A02", "@FechaAsientoHasta", New Date(2025, 6, 30))
        Assert.That(SaldosHasta(saldos, "uxfltMesHasta", 2), [Is].EqualTo({"A01"}))
        Assert.That(SaldosHasta(saldos, "uxfltTrimestreHasta", 2), [Is].EqualTo({"A02"}))
        ' The ledger opens from the accounts' list, where A01 is still the selected row, so its
        ' filter shows "A01 Formación".
        Pulsa(cuentas, "uxToolStripButtonLibroMayor")
        Assert.That(Control(Of FiltroBuscar)(Hijo(Of ContabilidadAnaliticaLibroMayorForm)(), "uxfltCuentaContableAnalitica").TextoTextBox, [Is].EqualTo("A01 Formación"))
    End Sub

    ''' <summary>
    ''' An analytic entry made on its screen. It is refused with no lines and saved with one line of
    ''' 60 on the Formación account. The journal's grid shows the line's concept.
    ''' </summary>
    <Test>
    Public Sub AsientosDeContabilidadAnalitica()
        Dim año = Ejercicio(2025)
        Dim formacion = Inserta("up_cb_CuentasContablesAnalitica_Insert", "@IdCuentaContableAnalitica", "@IdSociedad", 1, "@IdEjercicio", año, "@CodigoCuenta", "A01", "@Nombre", "Formación")
        Dim diario = AbreDesdeMenu(Of ContabilidadAnaliticaAsientosForm)()
        Pulsa(diario, "uxToolStripButtonNuevo")
        Dim asiento = Hijo(Of ContabilidadAnaliticaAsientosModiForm)()
        Control(Of LabelComboSociedad)(asiento, "uxcmbSociedad").Valor = 1
        Control(Of LabelCombo)(asiento, "uxcmbEjercicio").Valor = año
        Control(Of LabelText)(asiento, "uxtxtDescripcion").Valor = "Reparto de la factura 1"
        ' Saving with no lines is refused, with the message on the lines grid.
        Control(Of Button)(asiento, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(asiento, "uxgrd"), [Is].EqualTo("Por favor, introduzca las líneas del asiento."))
        Control(Of LabelBuscar)(asiento, "uxfndCuentaContableAnalitica").Valor = formacion
        Control(Of LabelText)(asiento, "uxtxtConcepto").Valor = "Curso"
        Control(Of LabelNumeric)(asiento, "uxnudDebe").Valor = 60
        Control(Of Button)(asiento, "uxbtnAñadir").PerformClick()
        Control(Of Button)(asiento, "uxbtnGuardar").PerformClick()
        Assert.That(Registros("up_cb_AsientosAnalitica_Select").Single()("Descripcion"), [Is].EqualTo("Reparto de la factura 1"))
        Dim linea = Registros("up_cb_AsientosAnaliticaLineas_Select").Single()
        ' Both values are converted to decimal so the account's integer id and the 60 debit
        ' compare alike.
        Assert.That({linea("IdCuentaContableAnalitica"), linea("Debe")}.Select(Function(v) Convert.ToDecimal(v)), [Is].EqualTo({formacion, 60D}))
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        ' The journal's Descripcion column holds the line's concept, "Curso", not the entry's
        ' description.
        Assert.That(Filas(diario, "uxgrd").Select(Function(r) r("Descripcion")), [Is].EqualTo({"Curso"}))
    End Sub

    ''' <summary>A company with a treasury account and its list of accounts open from the menu on it.</summary>
    Private Function AbreTesoreria() As Form
        ' The company and treasury account made here are the first of each, so the account is
        ' treasury account 1 of company 1, tied to treasury 1. The tests built on this rely on
        ' those ids.
        Inserta("up_Sociedades_Insert", "@IdSociedad", "@NombreComercial", "Galvara")
        Inserta("up_CuentasTesoreria_Insert", "@IdCuentaTesoreria", "@IdSociedad", 1, "@Nombre", "Banco", "@Predeterminado", 0, "@Tarjeta", 1, "@IdTesoreria", 1)
        Dim lista = AbreDesdeMenu(Of CuentasTesoreriaForm)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' Row 0 is selected, so the list's buttons act on this treasury account when it is handed
        ' back.
        SeleccionaFila(lista, "uxgrd", 0)
        Return lista
    End Function

    ''' <summary>
    ''' Movements of a treasury account, from its list. A movement's partial check is set in its
    ''' grid row and asks no confirmation. Posting entries asks one confirmation. A new movement
    ''' without a concept is refused.
    ''' </summary>
    <Test>
    Public Sub MovimientosDeTesoreria()
        Dim tesoreria = AbreTesoreria()
        ' A movement of the account, as the database's own procedures record it.
        Inserta("up_Transacciones_Insert", "@IdTransaccion", "@IdSociedad", 1, "@IdTesoreria", 1, "@fecha", Today, "@Descripcion", "Cobro",
                "@ingreso", 100, "@manual", 1, "@punteoparcial", 0, "@verificado", 0)
        Pulsa(tesoreria, "uxToolStripButtonVerMovimientos")
        Dim movimientos = Hijo(Of CuentasTesoreriaMovimientosForm)()
        ' The movement inserted for treasury 1 is the only row the movements screen shows.
        Assert.That(Filas(movimientos, "uxgrd").Select(Function(r) r("Descripcion")), [Is].EqualTo({"Cobro"}))
        SeleccionaFila(movimientos, "uxgrd", 0)
        Pulsa(movimientos, "uxToolStripButtonPunteoParcial")
        ' The partial check writes 1 into the selected row's punteoparcial.
        Assert.That(Convert.ToInt32(Filas(movimientos, "uxgrd")(0)("punteoparcial")), [Is].EqualTo(1))
        ' Posting asks first; the entries are the database's own (up_cb_Asientos_InsertYUpdate_DePropietarios).
        Assert.That(Acepta(Sub() Pulsa(movimientos, "uxToolStripButtonGenerarAsiento")), [Is].EqualTo(1))

        Pulsa(movimientos, "uxToolStripButtonNuevo")
        Dim movimiento = Hijo(Of CuentasTesoreriaMovimientosModiForm)()
        Pulsa(movimiento, "uxToolStripButtonGuardar")
        ' A new movement saved with nothing filled in fails on the concept.
        Assert.That(Aviso(movimiento, "uxtxtConcepto"), [Is].EqualTo("Por favor, introduzca un concepto."))
    End Sub

    ''' <summary>
    ''' A settlement of a treasury account. An empty one is refused. Income of 100 with a
    ''' withholding of 19 totals 81,00. It is saved, listed, and deleted after one confirmation.
    ''' </summary>
    <Test>
    Public Sub LiquidacionesDeTesoreria()
        Dim tesoreria = AbreTesoreria()
        ' The treasury row that the settlement screen's data needs, for company 1.
        Inserta("up_bp_Tesorerias_Insert", "@IdTesoreria", "@IdSociedad", 1, "@Nombre", "Banco")
        Pulsa(tesoreria, "uxToolStripButtonVerLiquidaciones")
        Dim lista = Hijo(Of CuentasTesoreriaLiquidacionesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim liquidacion = Hijo(Of CuentasTesoreriaLiquidacionesModiForm)()
        Pulsa(liquidacion, "uxToolStripButtonGuardar")
        ' Saving with nothing filled in fails on the concept field, whose message reads
        ' "descripcion".
        Assert.That(Aviso(liquidacion, "uxtxtConcepto"), [Is].EqualTo("Por favor, introduzca una descripcion."))
        Control(Of LabelText)(liquidacion, "uxtxtConcepto").Valor = "Intereses del trimestre"
        Control(Of LabelDate)(liquidacion, "uxpckFecha").Valor = Today
        Control(Of RadioButtonI)(liquidacion, "uxoptIngreso").Checked = True
        Control(Of LabelText)(liquidacion, "uxtxtImporte").Valor = "100"
        Control(Of LabelText)(liquidacion, "uxtxtRetencion").Valor = "19"
        ' For income the total is the amount less the withholding: 100 − 19 = 81, shown as
        ' "81,00".
        Assert.That(Control(Of LabelText)(liquidacion, "uxtxtTotal").Valor, [Is].EqualTo("81,00"))
        Pulsa(liquidacion, "uxToolStripButtonGuardar")
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Descripcion")), [Is].EqualTo({"Intereses del trimestre"}))
        SeleccionaFila(lista, "uxgrd", 0)
        ' Deleting asks one confirmation, and the settlement is gone from the database.
        Assert.That(Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar")), [Is].EqualTo(1))
        Assert.That(Registros("up_Tesorerias_Liquidaciones_Select"), [Is].Empty)
    End Sub

    ''' <summary>
    ''' A transfer between two treasuries. One whose destination equals its origin is refused. Then
    ''' it is saved with origin 1 and destination 2, and listed.
    ''' </summary>
    <Test>
    Public Sub TraspasosEntreCuentasDeTesoreria()
        Dim tesoreria = AbreTesoreria()
        ' Treasuries 1 and 2. The transfer starts from 1, as the stored origin shows.
        For Each nombre In {"Banco", "Caja"}
            Inserta("up_bp_Tesorerias_Insert", "@IdTesoreria", "@IdSociedad", 1, "@Nombre", nombre)
        Next
        Pulsa(tesoreria, "uxToolStripButtonVerTraspasos")
        Dim lista = Hijo(Of CuentasTesoreriaTraspasosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim traspaso = Hijo(Of CuentasTesoreriaTraspasosModiForm)()
        Control(Of LabelText)(traspaso, "uxtxtConcepto").Valor = "A caja"
        Control(Of LabelDate)(traspaso, "uxpckFecha").Valor = Today
        Control(Of LabelText)(traspaso, "uxtxtImporte").Valor = "50"
        Control(Of LabelCombo)(traspaso, "uxcmbTesoreriaDestino").Valor = 1
        Pulsa(traspaso, "uxToolStripButtonGuardar")
        ' Destination 1 equals the origin, so the save is refused on the destination field.
        Assert.That(Aviso(traspaso, "uxcmbTesoreriaDestino"), [Is].EqualTo("La Tesorería de destino no puede ser igual a la de origen."))
        Control(Of LabelCombo)(traspaso, "uxcmbTesoreriaDestino").Valor = 2
        Pulsa(traspaso, "uxToolStripButtonGuardar")
        Dim guardado = Registros("up_Traspasos_Select").Single()
        ' The saved transfer keeps origin 1 and destination 2.
        Assert.That({guardado("IdTesoreriaOrigen"), guardado("IdTesoreriaDestino")}.Select(Function(v) Convert.ToInt32(v)), [Is].EqualTo({1, 2}))
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Concepto")), [Is].EqualTo({"A caja"}))
    End Sub

    ''' <summary>
    ''' A card statement of a treasury account. It is made from two movements whose net is 70 and
    ''' refused when made again for the same date. Its due date proposes the pending 70, refuses 0,
    ''' and is saved at 70.
    ''' </summary>
    <Test>
    Public Sub ExtractosDeTarjetaYSusVencimientos()
        Dim tesoreria = AbreTesoreria()
        ' +100 goes to @ingreso and −30 to @gasto as 30, while @saldo keeps the sign. The
        ' statement's balance is 100 − 30 = 70.
        For Each importe In {100D, -30D}
            Inserta("up_Transacciones_Insert", "@IdTransaccion", "@IdTesoreria", 1, "@IdTipo", 1, "@fecha", Today, "@descripcion", "Compra",
                    If(importe > 0, "@ingreso", "@gasto"), Math.Abs(importe), "@saldo", importe)
        Next
        Pulsa(tesoreria, "uxToolStripButtonVerExtracto")
        Dim lista = Hijo(Of CuentasTesoreriaExtractosForm)()
        ' Both passes build a statement for the same date. The first is saved, and the second must
        ' be refused.
        For Each intento In {1, 2}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim extracto = Hijo(Of CuentasTesoreriaExtractosModiForm)()
            ' The proposed balance is "70,00" on both passes.
            Assert.That(Control(Of LabelText)(extracto, "uxtxtSaldo").Valor, [Is].EqualTo("70,00"))
            Pulsa(extracto, "uxToolStripButtonGuardar")
            If intento = 2 Then Assert.That(Aviso(extracto, "uxbtnGuardar"), [Is].EqualTo("Error, ya existe un extracto para esa fecha."))
        Next
        ' Single proves the second statement was not stored. The one saved is for treasury 1 and
        ' this month.
        Dim guardado = Registros("up_Tesorerias_ExtractosTarjetas_Select").Single()
        Assert.That({guardado("IdTesoreria"), guardado("Mes")}.Select(Function(v) Convert.ToInt32(v)), [Is].EqualTo({1, Today.Month}))
        ' Both movements were attached to the statement.
        Assert.That(Registros("up_Tesorerias_ExtractosTarjetas_Movimientos_Select").Count, [Is].EqualTo(2))

        ' Its due dates: the statement's company and total come from the database's select.
        Comun.Datos.Execute("up_Tesorerias_ExtractosTarjetas_Update", "@IdTesoreriaExtractoTarjeta", guardado("IdTesoreriaExtractoTarjeta"), "@IdSociedad", 1, "@Total", 70,
                            "@PendientePago", 70, "@NumVencimientos", 0)
        ' The company and totals were written straight to the database, so the list is searched
        ' again before the row is used.
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonVencimientos")
        Dim vencimientos = Hijo(Of CuentasTesoreriaExtractosVencimientosForm)()
        Pulsa(vencimientos, "uxToolStripButtonNuevo")
        Dim vencimiento = Hijo(Of CuentasTesoreriaExtractosVencimientosModiForm)()
        ' A new due date proposes the statement's pending amount, 70.
        Assert.That(Control(Of LabelNumeric)(vencimiento, "uxnudImporte").Valor, [Is].EqualTo(70D))
        Control(Of LabelNumeric)(vencimiento, "uxnudImporte").Valor = 0
        Control(Of Button)(vencimiento, "uxbtnGuardar").PerformClick()
        ' An amount of 0 is refused as not positive.
        Assert.That(Aviso(vencimiento, "uxnudImporte"), [Is].EqualTo("Por favor, introduzca un importe positivo."))
        Control(Of LabelNumeric)(vencimiento, "uxnudImporte").Valor = 70
        Control(Of LabelDate)(vencimiento, "uxpckFecha").Valor = Today
        Control(Of Button)(vencimiento, "uxbtnGuardar").PerformClick()
        ' Only one due date is stored, at 70.
        Assert.That(Convert.ToDecimal(Registros("up_Tesorerias_ExtractosTarjetas_Vencimientos_Select").Single()("Importe")), [Is].EqualTo(70D))
    End Sub

    ''' <summary>
    ''' The treasuries' balances screen lists each treasury and totals their balances. Ver opens the
    ''' movements of the selected treasury.
    ''' </summary>
    <Test>
    Public Sub SaldosDeTesoreria()
        Inserta("up_Sociedades_Insert", "@IdSociedad", "@NombreComercial", "Galvara")
        ' The balances are the database's own sums of each account's movements.
        For Each saldo In {"Banco=1250,5=250", "Caja=80=0"}
            Dim datos = saldo.Split("="c)
            Inserta("up_Tesorerias_Saldos_Insert", "@IdTesoreria", "@IdSociedad", 1, "@Tesoreria", datos(0), "@Ingresos", CDec(datos(1)), "@Gastos", CDec(datos(2)), "@Saldo", CDec(datos(1)) - CDec(datos(2)), "@FechaHasta", Today)
        Next
        Dim saldos = AbreDesdeMenu(Of CuentasTesoreriaSaldosForm)()
        Control(Of Button)(saldos, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(saldos, "uxgrd").Select(Function(r) r("Tesoreria")), [Is].EquivalentTo({"Banco", "Caja"}))
        ' The total is 1000,5 + 80 = 1080,5, shown with a dot for thousands and a comma for
        ' decimals.
        Assert.That(Control(Of LabelText)(saldos, "uxtxtSaldo").Valor, [Is].EqualTo("1.080,50"))
        SeleccionaFila(saldos, "uxgrd", 0)
        Pulsa(saldos, "uxToolStripButtonVer")
        ' The movements screen opens on row 0's treasury, whichever treasury the grid put first.
        Assert.That(Hijo(Of CuentasTesoreriaMovimientosForm)().IdTesoreria, [Is].EqualTo(Convert.ToInt32(Filas(saldos, "uxgrd")(0)("IdTesoreria"))))
    End Sub

    ''' <summary>The notices screen of two transfers, opened from the transfers' list after two notices were made from it
    ''' for one: it lists them (SQL Server's select finds them through their links to the screen's send origin, made on the
    ''' origins' screen); with both left out nothing is sent; each is sent for both transfers, handed to up_av_EnviarAvisos.</summary>
    <Test>
    Public Sub AvisosDeDosTraspasos()
        ' The send origin must exist before the notices are made, so that they are linked to it.
        OrigenDeLosTraspasos()
        Dim lista = DosAvisosDeUnTraspaso()
        ' The notices screen left open by DosAvisosDeUnTraspaso is closed before the list is used
        ' again.
        Hijo(Of Avisos.AvisosEnvioOrigenForm)().Close()
        For Each concepto In {"A banco", "Al socio"}
            ' Two more transfers, so the grid holds three and the selection can skip one.
            Inserta("up_Traspasos_Insert", "@IdTransaccionTraslado", "@IdSociedad", 1, "@Concepto", concepto)
        Next
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Dim grid = Control(Of DataGridView)(lista, "uxgrd")
        ' Rows 0 and 2 are selected directly. The assertion shows they are "A caja" and "Al
        ' socio", leaving "A banco" out.
        grid.ClearSelection()
        grid.Rows(0).Selected = True
        grid.Rows(2).Selected = True
        Pulsa(lista, "uxToolStripButtonAvisos")
        Dim avisos = Hijo(Of Avisos.AvisosEnvioOrigenForm)()
        ' EquivalentTo ignores the order of the two transfers.
        Assert.That(Filas(avisos, "uxgrdElementosOrigen").Select(Function(r) r("Concepto")), [Is].EquivalentTo({"A caja", "Al socio"}))
        Assert.That(Filas(avisos, "uxgrdAvisos").Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Traspaso hecho", "Traspaso revisado"}))
        ' With every notice set to not send, Enviar answers only the "no notices" message and
        ' sends nothing.
        Control(Of Button)(avisos, "uxbtnAvisosTodosNo").PerformClick()
        Assert.That(Responde(Sub() Control(Of Button)(avisos, "uxbtnEnviar").PerformClick()),
                    [Is].EqualTo({"No hay ningún aviso o todos se han marcado como ""Enviar = No"". No puede realizarse ningún envío."}))
        Control(Of Button)(avisos, "uxbtnAvisosTodosSi").PerformClick()
        ' With all set to send, Enviar asks first and then reports the sending.
        Assert.That(Responde(Sub() Control(Of Button)(avisos, "uxbtnEnviar").PerformClick()),
                    [Is].EqualTo({"Se van a enviar los avisos seleccionados. ¿Desea continuar?", "Se han enviado los avisos. Puede verse el detalle en el registro de avisos."}))
        ' The progress bar's maximum is 2 notices × 2 transfers = 4.
        Assert.That(Control(Of ProgressBar)(avisos, "uxBarraProgreso").Maximum, [Is].EqualTo(4))
    End Sub

    ''' <summary>A marker assigned to two journal entries through ModuloPunteos, and the journal filtered by it.</summary>
    <Test>
    Public Sub PunteoDeDosAsientosYElDiarioFiltradoPorEl()
        ' Three one-line entries numbered 1 to 3 and dated today. The third must drop out of the
        ' filtered journal.
        For Each asiento In {1, 2, 3}
            Inserta("up_cb_AsientosLineas_Insert", "@IdAsientoLinea", "@IdAsiento", asiento, "@NumeroAsiento", asiento, "@NumeroIntroduccion", asiento, "@FechaAsiento", Today,
                    "@DescripcionAsiento", "Asiento " & asiento, "@NumeroAsientoProvisional", asiento, "@Debe", 10D, "@Haber", 0D)
        Next
        ' Owner type 1 keys its owners by IdAsiento, which the assignment screen uses to read the
        ' selected entries.
        Comun.Datos.Execute("up_mc_TipoPropietario_Insert", "@IdTipoPropietario", 1, "@CampoID", "IdAsiento")
        Comun.Datos.Execute("up_mc_Marcador_Insert", "@IdMarcador", 1, "@IdTipoMarcador", 1, "@IdTipoPropietario", 1, "@Nombre", "Revisión")
        ' Value 1 of marker 1 is the value assigned and later filtered on. Its colour is stored as
        ' an ARGB integer.
        Comun.Datos.Execute("up_mc_MarcadorValor_Insert", "@IdMarcadorValor", 1, "@IdMarcador", 1, "@Marcador", "Revisión", "@Nombre", "Revisado", "@Color", Color.Red.ToArgb())
        Dim diario = AbreDesdeMenu(Of ContabilidadAsientosForm)()
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        Dim grid = Control(Of DataGridView)(diario, "uxgrd")
        grid.ClearSelection()
        ' Rows 0 and 1, entries 1 and 2, are selected. The assignment screen's owners must be
        ' exactly those two.
        grid.Rows(0).Selected = True
        grid.Rows(1).Selected = True
        Dim punteos = Control(Of ToolStrip)(diario, "uxToolStripPunteos")
        punteos.Items("uxToolStripButtonAsignarPunteo").PerformClick()
        Dim asignacion = Hijo(Of MarcadoresAsignacionForm)()
        Assert.That(asignacion.DataTablePropietarios.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdAsiento"))), [Is].EquivalentTo({1, 2}))
        Control(Of LabelCombo)(asignacion, "uxcmbMarcador").Valor = 1
        Control(Of LabelCombo)(asignacion, "uxcmbValor").Valor = 1
        ' Saving asks one confirmation, and the screen then closes.
        Assert.That(Acepta(Sub() Control(Of Button)(asignacion, "uxbtnGuardar").PerformClick()), [Is].EqualTo(1))
        Assert.That(asignacion.IsDisposed, [Is].True)
        ' The stand-in database stops at up_mc_Marca_Actualizacion; the marks as SQL Server records them:
        For Each asiento In {1, 2}
            ' The marks of entries 1 and 2 are written here directly, as the row that the
            ' assignment leads to, so the filter has them.
            Inserta("up_mc_Marca_Insert", "@IdMarca", "@IdMarcadorValor", 1, "@IdPropietario", asiento)
        Next

        ' EnDialogo runs the first action to open the filters dialog and the second on the dialog,
        ' which ticks value 1 and saves.
        EnDialogo(Of MarcadoresFiltrosForm)(Sub() punteos.Items("uxToolStripButtonFiltrar").PerformClick(),
                                            Sub(filtro)
                                                ' The values grid is bound to a DataView, so its
                                                ' table's row for value 1 is ticked directly.
                                                Dim valores = CType(Control(Of DataGridView)(filtro, "uxgrdValores").DataSource, DataView).Table
                                                valores.Select("IdMarcadorValor = 1").Single()("Check") = True
                                                Control(Of Button)(filtro, "uxbtnGuardar").PerformClick()
                                            End Sub)
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        ' The new search returns only entries 1 and 2, the marked ones; entry 3 is filtered out.
        Assert.That(Filas(diario, "uxgrd").Select(Function(r) CInt(r("IdAsiento"))), [Is].EqualTo({1, 2}))
    End Sub

    ''' <summary>A marker made from the journal's markers bar, then shown from the journal's "Punteos" menu: its column and
    ''' the entries' marks come into the grid (the main window merged the menu, and the module found it empty).</summary>
    <Test>
    Public Sub PunteoMostradoDesdeElMenuDelDiario()
        ' Two one-line entries. Only the second gets a mark before the marker is shown.
        For Each asiento In {1, 2}
            Inserta("up_cb_AsientosLineas_Insert", "@IdAsientoLinea", "@IdAsiento", asiento, "@NumeroAsiento", asiento, "@NumeroIntroduccion", asiento, "@FechaAsiento", Today,
                    "@DescripcionAsiento", "Asiento " & asiento, "@NumeroAsientoProvisional", asiento, "@Debe", 10D, "@Haber", 0D)
        Next
        Comun.Datos.Execute("up_mc_TipoPropietario_Insert", "@IdTipoPropietario", 1, "@CampoID", "IdAsiento")
        Dim diario = AbreDesdeMenu(Of ContabilidadAsientosForm)()
        ' The marker "Revisión" and its one value "Revisado" are made on the screens reached from
        ' the journal. As the first marker value it gets id 1, the id used below.
        Pulsa(diario, "uxToolStripButtonTiposPunteos")
        Dim marcadores = Hijo(Of MarcadoresForm)()
        Pulsa(marcadores, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of MarcadoresModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Revisión"
        Control(Of LabelText)(modi, "uxtxtNombreValor").Valor = "Revisado"
        Control(Of Button)(modi, "uxbtnAñadirValor").PerformClick()
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        marcadores.Close()
        ' The stand-in database stops at up_mc_Marca_Actualizacion; the mark as SQL Server records it:
        Inserta("up_mc_Marca_Insert", "@IdMarca", "@IdMarcadorValor", 1, "@IdPropietario", 2)
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        ' Activating the journal lets its "Punteos" menu be merged into the main window's menu.
        diario.Activate()
        ' If() takes the main window's "Punteos" when the menu was merged there and otherwise the
        ' journal's own.
        Dim punteos = CType(If(Principal.MainMenuStrip.Items("Punteos"), diario.MenuStrip.Items("Punteos")), ToolStripMenuItem)
        Dim mostrar = CType(punteos.DropDownItems("Mostrar punteo"), ToolStripMenuItem)
        ' Single requires exactly one item named after the marker.
        CType(mostrar.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Revisión"), ToolStripMenuItem).PerformClick()
        ' The marker's column first in the grid, with the second entry's mark (its value's id).
        Dim grid = Control(Of DataGridView)(diario, "uxgrd")
        Assert.That(grid.Columns("uxColumnPunteo").DisplayIndex, [Is].EqualTo(0))
        ' Entry 1 has no mark, "", and entry 2 shows its value's id, "1".
        Assert.That(grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("uxColumnPunteo").Value)), [Is].EqualTo({"", "1"}))
        ' A new search keeps the marker shown: its marks come into the new rows.
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        ' After a new search the column and both marks are back, in the same rows.
        Assert.That(grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("uxColumnPunteo").Value)), [Is].EqualTo({"", "1"}))
        ' The first entry marked in the grid: the module saves its mark with its owner and note.
        CType(grid.Rows(0).DataBoundItem, DataRowView).Row("IdMarcadorValorPunteo") = 1
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns("uxColumnPunteo").Index, 0)})
        ' Entry 1's new mark joins entry 2's, so the marker now has owners 1 and 2.
        Assert.That(Registros("up_mc_Marca_Select", "@IdMarcador", 1).Select(Function(r) Convert.ToInt32(r("IdPropietario"))), [Is].EquivalentTo({1, 2}))
    End Sub

    ''' <summary>A second balance starts with no accounts and saves its own: the accounts' select by balance joins in
    ''' each account's balance from its item.</summary>
    <Test>
    Public Sub SegundoBalance()
        ' One plan with account "430", which both balances use.
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        Dim cuenta = Inserta("up_cb_PlanesGeneralesCuentas_Insert", "@IdPlanGeneralCuenta", "@IdPlanGeneral", 1, "@CodigoCuenta", "430", "@CodigoNombreCuenta", "430 Clientes")
        Dim lista = AbreDesdeMenu(Of ContabilidadBalancesForm)()
        ' Two balances, each with one item "Activo" holding account 430. The second starts empty,
        ' so it gets only its own account.
        For Each nombre In {"Situación", "Gestión"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim balance = Hijo(Of ContabilidadBalancesModiForm)()
            Control(Of LabelCombo)(balance, "uxcmbPlanGeneral").Valor = 1
            Control(Of LabelText)(balance, "uxtxtNombre").Valor = nombre
            Control(Of LabelText)(balance, "uxtxtPartida").Valor = "Activo"
            Control(Of Button)(balance, "uxbtnAñadirPartida").PerformClick()
            SeleccionaFila(balance, "uxgrdPartidas", 0)
            Control(Of LabelCombo)(balance, "uxcmbCuenta").Valor = cuenta
            Control(Of Button)(balance, "uxbtnAñadirCuenta").PerformClick()
            Pulsa(balance, "uxToolStripButtonGuardar")
        Next
        ' Two stored account lines, on items 1 and 2, one per balance.
        Assert.That(Registros("up_cb_BalancesPartidasCuentas_Select").Select(Function(r) Convert.ToInt32(r("IdBalancePartida"))), [Is].EquivalentTo({1, 2}))
        ' Filtered by balance 2, only item 2's account is returned.
        Assert.That(Registros("up_cb_BalancesPartidasCuentas_Select", "@IdBalance", 2).Select(Function(r) Convert.ToInt32(r("IdBalancePartida"))), [Is].EqualTo({2}))
        ' A balance made on its screen is not official (a new row's Oficial): it is deleted.
        SeleccionaFila(lista, "uxgrd", 1)
        Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Registros("up_cb_Balances_Select").Select(Function(r) r("Nombre")), [Is].EqualTo({"Situación"}))
    End Sub

    ''' <summary>An item deleted with its account before the balance is saved: only the other item's account is saved, with its item.</summary>
    <Test>
    Public Sub BalanceConUnaPartidaEliminada()
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        ' The two plan accounts' ids in creation order: cuentas(0) is "430" and cuentas(1) is
        ' "400".
        Dim cuentas = {"430", "400"}.Select(Function(c) Inserta("up_cb_PlanesGeneralesCuentas_Insert", "@IdPlanGeneralCuenta", "@IdPlanGeneral", 1, "@CodigoCuenta", c, "@CodigoNombreCuenta", c)).ToList()
        Dim lista = AbreDesdeMenu(Of ContabilidadBalancesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim balance = Hijo(Of ContabilidadBalancesModiForm)()
        Control(Of LabelCombo)(balance, "uxcmbPlanGeneral").Valor = 1
        Control(Of LabelText)(balance, "uxtxtNombre").Valor = "Situación"
        ' Pass 0 adds "Activo" with account 430, and pass 1 adds "Pasivo" with account 400. Each
        ' pass selects its new item's row before adding the account.
        For i = 0 To 1
            Control(Of LabelText)(balance, "uxtxtPartida").Valor = {"Activo", "Pasivo"}(i)
            Control(Of Button)(balance, "uxbtnAñadirPartida").PerformClick()
            SeleccionaFila(balance, "uxgrdPartidas", i)
            Control(Of LabelCombo)(balance, "uxcmbCuenta").Valor = cuentas(i)
            Control(Of Button)(balance, "uxbtnAñadirCuenta").PerformClick()
        Next
        SeleccionaFila(balance, "uxgrdPartidas", 0)
        ' Deleting the selected "Activo" asks one confirmation.
        Assert.That(Acepta(Sub() Control(Of Button)(balance, "uxbtnEliminarPartida").PerformClick()), [Is].EqualTo(1))
        Pulsa(balance, "uxToolStripButtonGuardar")
        ' Only "Pasivo" remains as a stored item.
        Dim pasivo = Registros("up_cb_BalancesPartidas_Select").Single()
        Assert.That(pasivo("Nombre"), [Is].EqualTo("Pasivo"))
        ' The only stored account line is Pasivo's own item with account 400. Activo's account
        ' went with it.
        Assert.That(Registros("up_cb_BalancesPartidasCuentas_Select").Select(Function(r) Convert.ToInt32(r("IdBalancePartida")) & "|" & Convert.ToInt32(r("IdPlanGeneralCuenta"))),
                    [Is].EqualTo({Convert.ToInt32(pasivo("IdBalancePartida")) & "|" & cuentas(1)}))
    End Sub

    ''' <summary>An item made the child of its own child is refused, as the item itself is: no loop of items.</summary>
    <Test>
    Public Sub BalanceSinPartidasEnBucle()
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        Dim lista = AbreDesdeMenu(Of ContabilidadBalancesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim balance = Hijo(Of ContabilidadBalancesModiForm)()
        ' Row 0 is "Activo" and row 1 is "Corriente".
        For Each partida In {"Activo", "Corriente"}
            Control(Of LabelText)(balance, "uxtxtPartida").Valor = partida
            Control(Of Button)(balance, "uxbtnAñadirPartida").PerformClick()
        Next
        ' Corriente under Activo, then Activo under Corriente.
        For Each i In {1, 0}
            SeleccionaFila(balance, "uxgrdPartidas", i)
            ' 1 − i picks the other row, so each pass makes the selected item a child of the other
            ' one.
            Control(Of LabelCombo)(balance, "uxcmbPartidaPadre").Valor = CInt(Filas(balance, "uxgrdPartidas")(1 - i)("IdBalancePartida"))
            Control(Of Button)(balance, "uxbtnModificarPartida").PerformClick()
        Next
        Assert.That(Aviso(balance, "uxcmbPartidaPadre"), [Is].EqualTo("Atención, no se puede asignar la partida como padre de si mismo."))
        ' The refused change leaves Activo without a parent.
        Assert.That(Filas(balance, "uxgrdPartidas")(0)("IdBalancePartidaPadre"), [Is].EqualTo(DBNull.Value))
    End Sub

    ''' <summary>A balance whose items the database refuses: its screen stays open, not taken as saved.</summary>
    <Test>
    Public Sub BalanceConPartidasRechazadas()
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        Dim lista = AbreDesdeMenu(Of ContabilidadBalancesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim balance = Hijo(Of ContabilidadBalancesModiForm)()
        Control(Of LabelText)(balance, "uxtxtNombre").Valor = "Situación"
        Control(Of LabelText)(balance, "uxtxtPartida").Valor = "Activo"
        Control(Of Button)(balance, "uxbtnAñadirPartida").PerformClick()
        ' Rechaza is set just before the save, so the items' save is refused.
        Rechaza("BalancesPartidas")
        Pulsa(balance, "uxToolStripButtonGuardar")
        ' The screen is still open, so the balance is not taken as saved.
        Assert.That(balance.IsDisposed, [Is].False)
    End Sub

    ''' <summary>The send origin of the transfers' screen (its name), made on the origins' screen.</summary>
    Private Sub OrigenDeLosTraspasos()
        ' The send origin is named exactly like the transfers' screen class. That name is what
        ' later links its notices to it.
        Dim origenes = AbreDesdeMenu(Of Avisos.AvisosOrigenesEnvioForm)()
        Pulsa(origenes, "uxToolStripButtonNuevo")
        Dim origen = Hijo(Of Avisos.AvisosOrigenesEnvioModiForm)()
        Texto(origen, "uxtxtNombre").Valor = "CuentasTesoreriaTraspasosForm"
        Texto(origen, "uxtxtDescripcion").Valor = "Traspasos"
        Control(Of Button)(origen, "uxbtnGuardar").PerformClick()
    End Sub

    ''' <summary>Two notices made with "Nuevo aviso" on the notices screen of a transfer, opened from the transfers' list;
    ''' returns the list.</summary>
    Private Function DosAvisosDeUnTraspaso() As CuentasTesoreriaTraspasosForm
        ' A single transfer "A caja" is row 0 of the list when the notices screen opens on it.
        Dim tesoreria = AbreTesoreria()
        Inserta("up_Traspasos_Insert", "@IdTransaccionTraslado", "@IdSociedad", 1, "@Concepto", "A caja")
        Pulsa(tesoreria, "uxToolStripButtonVerTraspasos")
        Dim lista = Hijo(Of CuentasTesoreriaTraspasosForm)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonAvisos")
        Dim avisos = Hijo(Of Avisos.AvisosEnvioOrigenForm)()
        For Each nombre In {"Traspaso hecho", "Traspaso revisado"}
            ' Each pass opens the notice dialog from "Nuevo aviso" and fills and saves it inside
            ' EnDialogo, giving two notices.
            EnDialogo(Of Avisos.AvisosModiForm)(Sub() Control(Of Button)(avisos, "uxbtnNuevoAviso").PerformClick(),
                Sub(modi)
                    Texto(modi, "uxtxtNombre").Valor = nombre
                    Control(Of LabelCombo)(modi, "uxcmbIdTipoEjecucion").Valor = 1
                    Texto(modi, "uxtxtListaDestinatarios").Valor = "caja@ejemplo.es"
                    Texto(modi, "uxtxtAsunto").Valor = "Asunto"
                    Texto(modi, "uxtxtTexto").Valor = "Texto del aviso"
                    Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
                End Sub)
        Next
        ' The transfers' list comes back with its notices screen still open. Callers close that
        ' screen before reusing the list.
        Return lista
    End Function

    ''' <summary>A transfer's notices screen, reopened after two notices were made from it while no send origin of that
    ''' name exists: neither is linked to the screen's origin, so neither is listed.</summary>
    <Test>
    Public Sub AvisosDeUnTraspasoReabiertos()
        Dim lista = DosAvisosDeUnTraspaso()
        ' Both notices exist in the database even without an origin.
        Assert.That(Comun.Datos.Select("up_av_Avisos_Select").Rows.Count, [Is].EqualTo(2))
        Hijo(Of Avisos.AvisosEnvioOrigenForm)().Close()
        Pulsa(lista, "uxToolStripButtonAvisos")
        ' Reopened, the notices screen lists neither notice, because none is linked to its origin.
        Assert.That(Filas(Hijo(Of Avisos.AvisosEnvioOrigenForm)(), "uxgrdAvisos"), [Is].Empty)
    End Sub

    ''' <summary>Two notices made from a transfer's notices screen, with the screen's send origin made in the origins'
    ''' screen: each is linked to the origin by a link of its own key (the screen gives the key as 0).</summary>
    <Test>
    Public Sub DosAvisosDeUnTraspasoLigadosASuOrigen()
        OrigenDeLosTraspasos()
        DosAvisosDeUnTraspaso()
        ' Each notice gets its own link: link 1 to notice 1 and link 2 to notice 2, both to origin
        ' 1.
        Assert.That(Registros("up_av_AvisosOrigenesEnvio_Select").Select(Function(r) {Convert.ToInt32(r("IdAvisoOrigenEnvio")), Convert.ToInt32(r("IdAviso")), Convert.ToInt32(r("IdOrigenEnvio"))}),
                    [Is].EqualTo({({1, 1, 1}), ({2, 2, 1})}))
    End Sub

    ''' <summary>An item placed under another in the balance's parent list, which the screen fills again after each
    ''' item: it is saved with its parent's id, a level below it. The first item, under "Sin Asignar", is shown
    ''' unindented and saved at level 0 with no parent, as a loaded item without a parent is.</summary>
    <Test>
    Public Sub PartidaBajoOtra()
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        Pulsa(AbreDesdeMenu(Of ContabilidadBalancesForm)(), "uxToolStripButtonNuevo")
        Dim balance = Hijo(Of ContabilidadBalancesModiForm)()
        Control(Of LabelCombo)(balance, "uxcmbPlanGeneral").Valor = 1
        Control(Of LabelText)(balance, "uxtxtNombre").Valor = "Situación"
        ' The parent combo is taken before any item is added; the screen refills it after each
        ' item.
        Dim padre = Control(Of LabelCombo)(balance, "uxcmbPartidaPadre").ComboBox
        Control(Of LabelText)(balance, "uxtxtPartida").Valor = "Activo"
        Control(Of Button)(balance, "uxbtnAñadirPartida").PerformClick()
        Control(Of LabelText)(balance, "uxtxtPartida").Valor = "Caja"
        ' FindStringExact finds "Activo" among the refilled parents, so "Caja" is added under it.
        padre.SelectedIndex = padre.FindStringExact("Activo")
        Control(Of Button)(balance, "uxbtnAñadirPartida").PerformClick()
        ' The child's name is shown indented by one leading space.
        Assert.That(Filas(balance, "uxgrdPartidas").Select(Function(r) r("Nombre")), [Is].EqualTo({"Activo", " Caja"}))
        Pulsa(balance, "uxToolStripButtonGuardar")
        ' NumeroOrden gives the items' saved order, so index 0 is "Activo" and index 1 is "Caja".
        Dim partidas = Registros("up_cb_BalancesPartidas_Select").OrderBy(Function(r) r("NumeroOrden")).ToArray()
        Assert.That({partidas(0)("IdBalancePartidaPadre"), partidas(0)("Nivel")}, [Is].EqualTo({DBNull.Value, 0}))
        ' "Caja" is saved with Activo's id as its parent, at level 1.
        Assert.That({partidas(1)("IdBalancePartidaPadre"), partidas(1)("Nivel")}, [Is].EqualTo({partidas(0)("IdBalancePartida"), 1}))
    End Sub

    ''' <summary>A settlement switched to expense after its withholding was typed is totalled and saved at its whole amount.</summary>
    <Test>
    Public Sub LiquidacionDeGastoSinRetencion()
        Dim tesoreria = AbreTesoreria()
        Inserta("up_bp_Tesorerias_Insert", "@IdTesoreria", "@IdSociedad", 1, "@Nombre", "Banco")
        Pulsa(tesoreria, "uxToolStripButtonVerLiquidaciones")
        Dim lista = Hijo(Of CuentasTesoreriaLiquidacionesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim liquidacion = Hijo(Of CuentasTesoreriaLiquidacionesModiForm)()
        Control(Of LabelText)(liquidacion, "uxtxtConcepto").Valor = "Comisiones"
        Control(Of LabelDate)(liquidacion, "uxpckFecha").Valor = Today
        Control(Of LabelText)(liquidacion, "uxtxtImporte").Valor = "100"
        ' A withholding of 19 is typed while the settlement is still income.
        Control(Of LabelText)(liquidacion, "uxtxtRetencion").Valor = "19"
        Control(Of RadioButtonI)(liquidacion, "uxoptGasto").Checked = True
        ' Switching to expense drops the withholding from the total: 100, not 100 − 19.
        Assert.That(Control(Of LabelText)(liquidacion, "uxtxtTotal").Valor, [Is].EqualTo("100,00"))
        Pulsa(liquidacion, "uxToolStripButtonGuardar")
        ' The saved total is also 100.
        Assert.That(Convert.ToDecimal(Registros("up_Tesorerias_Liquidaciones_Select").Single()("Total")), [Is].EqualTo(100D))
    End Sub

    ''' <summary>The journal's marker assignment saved with no marker chosen: it asks for one and assigns nothing.</summary>
    <Test>
    Public Sub PunteoSinMarcadorNoSeGuarda()
        ' One entry line, owner type 1 keyed by IdAsiento, and marker 1 with no value.
        Inserta("up_cb_AsientosLineas_Insert", "@IdAsientoLinea", "@IdAsiento", 1, "@NumeroAsiento", 1, "@NumeroIntroduccion", 1, "@FechaAsiento", Today,
                "@DescripcionAsiento", "Asiento 1", "@NumeroAsientoProvisional", 1, "@Debe", 10D, "@Haber", 0D)
        Comun.Datos.Execute("up_mc_TipoPropietario_Insert", "@IdTipoPropietario", 1, "@CampoID", "IdAsiento")
        Comun.Datos.Execute("up_mc_Marcador_Insert", "@IdMarcador", 1, "@IdTipoMarcador", 1, "@IdTipoPropietario", 1, "@Nombre", "Revisión")
        Dim diario = AbreDesdeMenu(Of ContabilidadAsientosForm)()
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        SeleccionaFila(diario, "uxgrd", 0)
        Control(Of ToolStrip)(diario, "uxToolStripPunteos").Items("uxToolStripButtonAsignarPunteo").PerformClick()
        Dim asignacion = Hijo(Of MarcadoresAsignacionForm)()
        ' The marker is cleared before saving.
        Control(Of LabelCombo)(asignacion, "uxcmbMarcador").Valor = Nothing
        ' The save asks no confirmation, with a count of 0, and the screen stays open.
        Assert.That(Acepta(Sub() Control(Of Button)(asignacion, "uxbtnGuardar").PerformClick()), [Is].EqualTo(0))
        Assert.That(asignacion.IsDisposed, [Is].False)
        Assert.That(Aviso(asignacion, "uxcmbMarcador"), [Is].EqualTo("Por favor, seleccione un registro."))
    End Sub

    ''' <summary>A mark given in the journal after the user sorted it is saved for the entry of the row edited, not for
    ''' the entry at that position of the unsorted results.</summary>
    <Test>
    Public Sub PunteoEnElDiarioOrdenado()
        For Each asiento In {1, 2}
            Inserta("up_cb_AsientosLineas_Insert", "@IdAsientoLinea", "@IdAsiento", asiento, "@NumeroAsiento", asiento, "@NumeroIntroduccion", asiento, "@FechaAsiento", Today,
                    "@DescripcionAsiento", "Asiento " & asiento, "@NumeroAsientoProvisional", asiento, "@Debe", 10D, "@Haber", 0D)
        Next
        Comun.Datos.Execute("up_mc_TipoPropietario_Insert", "@IdTipoPropietario", 1, "@CampoID", "IdAsiento")
        Comun.Datos.Execute("up_mc_Marcador_Insert", "@IdMarcador", 1, "@IdTipoMarcador", 1, "@IdTipoPropietario", 1, "@Nombre", "Revisión")
        Comun.Datos.Execute("up_mc_MarcadorValor_Insert", "@IdMarcadorValor", 1, "@IdMarcador", 1, "@Marcador", "Revisión", "@Nombre", "Revisado", "@Color", Color.Red.ToArgb())
        ' Entry 2 is marked before the journal opens. Entry 1 must gain its own mark after the
        ' sort.
        Inserta("up_mc_Marca_Insert", "@IdMarca", "@IdMarcadorValor", 1, "@IdPropietario", 2)
        Dim diario = AbreDesdeMenu(Of ContabilidadAsientosForm)()
        Control(Of Button)(diario, "uxbtnBuscar").PerformClick()
        diario.Activate()
        Dim punteos = CType(If(Principal.MainMenuStrip.Items("Punteos"), diario.MenuStrip.Items("Punteos")), ToolStripMenuItem)
        Dim mostrar = CType(punteos.DropDownItems("Mostrar punteo"), ToolStripMenuItem)
        CType(mostrar.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Revisión"), ToolStripMenuItem).PerformClick()
        ' The user sorts the journal by entry, last first: the first entry is now the grid's second row.
        Dim grid = Control(Of DataGridView)(diario, "uxgrd")
        ' Sorting by entry number, highest first, puts entry 2 in row 0 and entry 1 in row 1.
        grid.Sort(grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = "NumeroAsiento"), ComponentModel.ListSortDirection.Descending)
        Assert.That(CInt(CType(grid.Rows(1).DataBoundItem, DataRowView).Row("IdAsiento")), [Is].EqualTo(1))
        ' The mark is set on row 1, entry 1, and end-edit is raised for row index 1. If the row
        ' were read by its place in the unsorted results, entry 2 would be marked twice and entry
        ' 1 not at all.
        CType(grid.Rows(1).DataBoundItem, DataRowView).Row("IdMarcadorValorPunteo") = 1
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns("uxColumnPunteo").Index, 1)})
        ' The marks are for entries 1 and 2, so entry 1 was marked.
        Assert.That(Registros("up_mc_Marca_Select", "@IdMarcador", 1).Select(Function(r) Convert.ToInt32(r("IdPropietario"))), [Is].EquivalentTo({1, 2}))
    End Sub

    ''' <summary>An account's analytic lines, added and then dropped by unticking its box, are not saved with it.</summary>
    <Test>
    Public Sub LineasAnaliticasQuitadasAlDesmarcar()
        Dim año = Ejercicio(2025)
        Dim formacion = Inserta("up_cb_CuentasContablesAnalitica_Insert", "@IdCuentaContableAnalitica", "@IdSociedad", 1, "@IdEjercicio", año, "@CodigoCuenta", "A01", "@Nombre", "Formación", "@CodigoCuentaNombre", "A01 Formación")
        Dim lista = AbreDesdeMenu(Of ContabilidadCuentasContablesForm)()
        Control(Of FiltroComboSociedad)(lista, "uxfltSociedad").Valor = 1
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ContabilidadCuentasContablesModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbEjercicio").Valor = año
        Control(Of LabelText)(modi, "uxtxtCodigoCuenta").Valor = "62900001"
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Gastos"
        ' The analytic tab is selected before its box and fields are used.
        Control(Of TabControl)(modi, "uxTabControl").SelectedTab = Control(Of TabPage)(modi, "uxTabPageContabilidadAnalitica")
        Control(Of CheckBoxI)(modi, "uxchkContabilidadAnalitica").Checked = True
        ' Two lines of 60 and 40 on the same analytic account. Both must be dropped once the box
        ' is unticked.
        For Each porcentaje In {60, 40}
            Control(Of LabelBuscar)(modi, "uxfndContabilidadAnaliticaCuentaContable").Valor = formacion
            Control(Of LabelNumeric)(modi, "uxnudContabilidadAnaliticaPorcentaje").Valor = porcentaje
            Control(Of Button)(modi, "uxbtnContabilidadAnaliticaAñadir").PerformClick()
        Next
        Control(Of CheckBoxI)(modi, "uxchkContabilidadAnalitica").Checked = False
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        ' The account itself is saved.
        Assert.That(Registros("up_cb_CuentasContables_Select", "@CodigoCuenta", "62900001").Count, [Is].EqualTo(1))
        ' No analytic line is stored with it.
        Assert.That(Registros("up_cb_CuentasContables_CuentasContablesAnalitica_Select"), [Is].Empty)
    End Sub

    ''' <summary>A template line of a general chart of accounts is saved with its account.</summary>
    <Test>
    Public Sub LineaDePlantillaDePlanContable()
        Inserta("up_Sociedades_Insert", "@IdSociedad", "@NombreComercial", "Galvara")
        Inserta("up_cb_PlanesGenerales_Insert", "@IdPlanGeneral", "@Nombre", "PGC 2007")
        ' The plan account's id is what the template line must store in IdPlanGeneralCuenta.
        Dim clientes = Inserta("up_cb_PlanesGeneralesCuentas_Insert", "@IdPlanGeneralCuenta", "@IdPlanGeneral", 1, "@CodigoCuenta", "430", "@LongitudCodigoCuenta", 3, "@CodigoNombreCuenta", "430 Clientes")
        Dim planes = AbreDesdeMenu(Of ContabilidadPlanesGeneralesCuentasForm)()
        Control(Of FiltroCombo)(planes, "uxcmbPlanGeneral").Valor = 1
        Control(Of Button)(planes, "uxbtnBuscar").PerformClick()
        ' The templates list opens from the plan accounts' screen after its search, so it works on
        ' the plan's templates.
        Pulsa(planes, "uxToolStripButtonAsientosPlantillas")
        Pulsa(Hijo(Of ContabilidadAsientosPlantillasForm)(), "uxToolStripButtonNuevo")
        Dim plantilla = Hijo(Of ContabilidadAsientosPlantillasModiForm)()
        Control(Of LabelComboSociedad)(plantilla, "uxcmbSociedad").Valor = 1
        Control(Of LabelCombo)(plantilla, "uxcmbPlanGeneral").Valor = 1
        Control(Of LabelText)(plantilla, "uxtxtDescripcion").Valor = "Venta a clientes"
        Control(Of LabelBuscar)(plantilla, "uxfndCuentaContable").Valor = clientes
        Control(Of LabelText)(plantilla, "uxtxtDescripcionLinea").Valor = "Cliente"
        Control(Of LabelCombo)(plantilla, "uxcmbTipo").Valor = 0
        Control(Of Button)(plantilla, "uxbtnAñadir").PerformClick()
        Control(Of Button)(plantilla, "uxbtnGuardar").PerformClick()
        ' Single proves exactly one line was stored, on the plan account chosen.
        Assert.That(Convert.ToInt32(Registros("up_cb_AsientosPlantillasLineas_Select").Single()("IdPlanGeneralCuenta")), [Is].EqualTo(clientes))
    End Sub
End Class
