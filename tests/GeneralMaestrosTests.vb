Imports NUnit.Framework
Imports Recursos
Imports General

' General's master data, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class GeneralMaestrosTests
    Inherits Pantallas

    ''' <summary>
    ''' Drives General's master-data screens end to end through their menus, toolbar buttons and
    ''' controls, then checks both what the screens show and what the stored procedures return. Each
    ''' test seeds rows with Inserta or Execute, opens a list or edit screen with AbreDesdeMenu,
    ''' reaches child screens with Hijo and presses buttons. It then compares validation messages
    ''' read with Aviso, or grid rows read with Filas, against the data. Columna reads a whole
    ''' column back from a select procedure, and Responde answers modal boxes while an action runs,
    ''' so that code which asks the user can go on. Several tests pass literal ids such as 1 and 2,
    ''' which only match when the tables start empty and number new rows from 1.
    ''' </summary>
    Private Const Guardar As String = "uxToolStripButtonGuardar"

    ''' <summary>
    ''' Runs the select procedure with no parameters and projects the named field of every row, in
    ''' the order the procedure returns them. The values stay Object, so assertions compare them
    ''' with what was inserted, and an empty table gives an empty sequence.
    ''' </summary>
    Private Shared Function Columna(ByVal procedimiento As String, ByVal campo As String) As IEnumerable(Of Object)
        Return Comun.Datos.Select(procedimiento).Rows.Cast(Of DataRow)().Select(Function(r) r(campo))
    End Function

    ''' <summary>Runs an action while answering, as the user would, each modal box or screen it opens
    ''' (Yes to a question); returns what mira reads of each, by default its title.</summary>
    Private Shared Function Responde(ByVal accion As Action, Optional ByVal mira As Func(Of Form, Object) = Nothing) As List(Of Object)
        Dim vistos As New List(Of Object)
        ' The timer has a Tick event, so it is the Windows Forms timer and its ticks run on the UI
        ' thread. A modal box runs its own message loop, so the ticks keep firing while accion is
        ' blocked in it, and that lets the box be answered. Disposing the timer at the end of
        ' Using stops the ticks once accion returns.
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       ' ToList takes a snapshot of OpenForms, because closing a
                                       ' form while iterating the live collection would change it.
                                       ' Only modal forms are answered, so MDI children opened by
                                       ' the action stay open.
                                       For Each modal In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           vistos.Add(If(mira Is Nothing, modal.Text, mira(modal)))
                                           ' Setting DialogResult closes the modal form and makes
                                           ' it return Yes. A box opened right after, as in the
                                           ' currency download, is caught on a later tick, so
                                           ' vistos lists the boxes in the order they appeared.
                                           ' mira runs before the form closes, so it can still
                                           ' read the form's contents.
                                           modal.DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
            reloj.Start()
            ' accion runs on this same thread; if it opens no modal form, the list comes back
            ' empty.
            accion()
        End Using
        Return vistos
    End Function

    <Test>
    Public Sub Provincias()
        ' The country is inserted directly, so only the province screen is under test; its id is
        ' later set in the country finder.
        Dim idPais = Inserta("up_Paises_Insert", "@IdPais", "@Nombre", "España")
        Dim lista = AbreDesdeMenu(Of ProvinciasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        ' A province saved with only a name is refused, and the warning sits on the country
        ' finder. The form is closed before the shared cycle opens its own.
        Dim modi = Hijo(Of ProvinciasModiForm)()
        Texto(modi, "uxtxtNombre").Valor = "Sin país"
        Pulsa(modi, Guardar)
        Assert.That(Aviso(modi, "uxfndPais"), [Is].EqualTo("Por favor, introduzca un país."))
        modi.Close()
        ' The setup lambda fills the country finder on each edit form the shared cycle opens, so
        ' every saved province carries idPais.
        AñadeFiltraModificaElimina(Of ProvinciasModiForm)(lista, "Nombre", Sub(f) Control(Of LabelBuscar)(f, "uxfndPais").Valor = idPais)
        ' After the cycle, the provinces table holds exactly one row, and its country is the
        ' seeded one.
        Assert.That(Columna("up_Provincias_Select", "IdPais"), [Is].EqualTo({idPais}))
    End Sub
    <Test>
    Public Sub Localidades()
        Dim idPais = Inserta("up_Paises_Insert", "@IdPais", "@Nombre", "España")
        ' The locality form takes both finders, so the province is inserted under the country to
        ' keep the pair consistent.
        Dim idProvincia = Inserta("up_Provincias_Insert", "@IdProvincia", "@Nombre", "Sevilla", "@IdPais", idPais)
        Dim lista = AbreDesdeMenu(Of LocalidadesForm)()
        AñadeFiltraModificaElimina(Of LocalidadesModiForm)(lista, "Nombre",
            Sub(f)
                Control(Of LabelBuscar)(f, "uxfndPais").Valor = idPais
                Control(Of LabelBuscar)(f, "uxfndProvincia").Valor = idProvincia
            End Sub)
        ' Exactly one locality is left, pointing to the seeded province.
        Assert.That(Columna("up_Localidades_Select", "IdProvincia"), [Is].EqualTo({idProvincia}))
    End Sub

    <Test>
    Public Sub TiposMateriales()
        Dim lista = AbreDesdeMenu(Of TiposMaterialesForm)()
        ' Types of material need no related record, so the shared cycle runs with no setup.
        AñadeFiltraModificaElimina(Of TiposMaterialesModiForm)(lista, "NombreTipo")
    End Sub

    <Test>
    Public Sub Sectores()
        ' The sector screen opens straight in edit mode from the menu, with no list, and a second
        ' open gives a fresh form for the duplicate.
        Dim modi = AbreDesdeMenu(Of SectoresModiForm)()
        Texto(modi, "uxtxtCodigo").Valor = "S1"
        Texto(modi, "uxtxtNombre").Valor = "Metal"
        Pulsa(modi, Guardar)
        modi = AbreDesdeMenu(Of SectoresModiForm)()
        Texto(modi, "uxtxtCodigo").Valor = "S1"
        Texto(modi, "uxtxtNombre").Valor = "Madera"
        Pulsa(modi, Guardar)
        ' The repeated code S1 is refused with the warning on the code box, and only the first
        ' sector, Metal, reaches the table.
        Assert.That(Aviso(modi, "uxtxtCodigo"), [Is].EqualTo("El código introducido ya existe."))
        Assert.That(Columna("up_Sectores_Select", "Nombre"), [Is].EqualTo({"Metal"}))
    End Sub

    <Test>
    Public Sub CnaeAños()
        Dim modi = AbreDesdeMenu(Of CnaeAñosModiForm)()
        ' Saving with an empty name is refused first; filling the name and saving again on the
        ' same form stores exactly one year.
        Pulsa(modi, Guardar)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "CNAE 2009"
        Pulsa(modi, Guardar)
        Assert.That(Columna("up_CnaeAños_Select", "Nombre"), [Is].EqualTo({"CNAE 2009"}))
    End Sub

    <Test>
    Public Sub Titulaciones()
        Dim modi = AbreDesdeMenu(Of TitulacionesModiForm)()
        ' Same pattern as the CNAE years: the empty save is refused, and the second save on the
        ' same form stores one degree.
        Pulsa(modi, Guardar)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "Ingeniería"
        Pulsa(modi, Guardar)
        Assert.That(Columna("up_Titulaciones_Select", "Nombre"), [Is].EqualTo({"Ingeniería"}))
    End Sub

    <Test>
    Public Sub CnaeGruposYCodigos()
        ' The year is inserted directly so that the group screen and the code screen can both pick
        ' it in their year combos.
        Dim idAño = Inserta("up_CnaeAños_Insert", "@IdCnaeAño", "@Nombre", "CNAE 2009")
        Dim grupos = AbreDesdeMenu(Of CnaeGruposModiForm)()
        Control(Of LabelCombo)(grupos, "uxcmbAñoCnae").Valor = idAño
        Texto(grupos, "uxtxtCodigo").Valor = "C"
        Texto(grupos, "uxtxtNombre").Valor = "Industria"
        Pulsa(grupos, Guardar)
        ' The second group reuses code C with another name and no year chosen. It is refused with
        ' the warning on the code box, so one group stays.
        grupos = AbreDesdeMenu(Of CnaeGruposModiForm)()
        Texto(grupos, "uxtxtCodigo").Valor = "C"
        Texto(grupos, "uxtxtNombre").Valor = "Otra"
        Pulsa(grupos, Guardar)
        Assert.That(Aviso(grupos, "uxtxtCodigo"), [Is].EqualTo("Existe un código igual en la base de datos."))
        ' SelectRegistro reads the one remaining group, whose id the code screen's group combo
        ' needs.
        Dim idGrupo = CInt(Comun.Datos.SelectRegistro("up_CnaeGrupos_Select")("IdCnaeGrupo"))

        Dim lista = AbreDesdeMenu(Of CnaeForm)()
        ' Each code form the cycle edits is given both the year and the group.
        AñadeFiltraModificaElimina(Of CnaeModiForm)(lista, "Nombre",
            Sub(f)
                Control(Of LabelCombo)(f, "uxcmbAñoCnae").Valor = idAño
                Control(Of LabelCombo)(f, "uxcmbGrupoCnae").Valor = idGrupo
            End Sub)
        Assert.That(Columna("up_Cnae_Select", "IdCnaeGrupo"), [Is].EqualTo({idGrupo}))
        ' The list shows each code's group and year by their names.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("CodigoGrupoCnae") & " " & r("AñoCnae")), [Is].EqualTo({"C CNAE 2009"}))
    End Sub
    <Test>
    Public Sub Zonas()
        ' The type is stored under definition 6, and the zone screen's type combo must offer it,
        ' since the test sets that combo to idTipo.
        Dim idTipo = Inserta("up_Tipos_Insert", "@IdTipo", "@Nombre", "Comerciales", "@IdTipoDefinicion", 6)
        Dim modi = AbreDesdeMenu(Of ZonasModiForm)()
        Pulsa(modi, Guardar)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "Sur"
        Control(Of LabelCombo)(modi, "uxcmbTipoZona").Valor = idTipo
        Pulsa(modi, Guardar)
        ' Zones are read back filtered by type, so the check also proves the type was saved with
        ' the zone.
        Assert.That(Comun.Datos.Select("up_Zonas_Select", "@IdTipo", idTipo).Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre")), [Is].EqualTo({"Sur"}))
    End Sub

    <Test>
    Public Sub TiposEstudiosTitulaciones()
        ' The study is a type under definition 5, and the single seeded degree is what the
        ' available grid will offer.
        Dim idEstudio = Inserta("up_Tipos_Insert", "@IdTipo", "@Nombre", "Grado", "@IdTipoDefinicion", 5)
        Dim idTitulacion = Inserta("up_Titulaciones_Insert", "@IdTitulacion", "@Nombre", "Ingeniería")
        Dim modi = AbreDesdeMenu(Of TiposEstudiosTitulacionesModiForm)()
        Pulsa(modi, Guardar)
        ' Saving before a study is chosen is refused, with the warning on the study combo.
        Assert.That(Aviso(modi, "uxcmbTipoEstudio"), [Is].EqualTo("Por favor, introduzca un estudio."))
        Control(Of LabelCombo)(modi, "uxcmbTipoEstudio").Valor = idEstudio
        ' Row 0 of the available grid is the only degree; uxbtnAsignar assigns it before saving,
        ' as the stored link row then shows.
        SeleccionaFila(modi, "uxgrdDisponibles", 0)
        Control(Of Button)(modi, "uxbtnAsignar").PerformClick()
        Pulsa(modi, Guardar)
        Dim asignadas = Comun.Datos.Select("up_TiposEstudios_Titulaciones_Select", "@IdTipoEstudios", idEstudio)
        Assert.That(asignadas.Rows.Cast(Of DataRow)().Select(Function(r) r("IdTitulacion")), [Is].EqualTo({idTitulacion}))
        ' Opened again on the study, its assigned degree shows its name.
        modi = AbreDesdeMenu(Of TiposEstudiosTitulacionesModiForm)()
        ' Choosing the study on a fresh form loads its assigned degrees, and the grid shows the
        ' degree's name as well as its id.
        Control(Of LabelCombo)(modi, "uxcmbTipoEstudio").Valor = idEstudio
        Assert.That(Filas(modi, "uxgrdAsignados").Select(Function(r) r("Nombre")), [Is].EqualTo({"Ingeniería"}))
    End Sub
    <Test>
    Public Sub CodigosPostales()
        ' The locality is seeded with only a name; it is the one row the finder's list will offer.
        Inserta("up_Localidades_Insert", "@IdLocalidad", "@Nombre", "Dos Hermanas")
        Dim lista = AbreDesdeMenu(Of CodigosPostalesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of CodigosPostalesModiForm)()
        Texto(modi, "uxtxtCodigo").Valor = "41700"
        Pulsa(modi, Guardar)
        ' With no locality chosen, saving is refused, and the warning goes to the locality finder.
        Assert.That(Aviso(modi, "uxfndLocalidad"), [Is].EqualTo("Por favor, seleccione una localidad válida."))

        ' The finder's button opens the localities' list to pick one.
        Dim localidad = Control(Of LabelBuscar)(modi, "uxfndLocalidad")
        ' The search button is nested inside the finder, so Find searches child controls
        ' recursively, and Single insists on exactly one match.
        CType(localidad.Controls.Find("uxbtnBuscador", True).Single(), Button).PerformClick()
        Dim localidades = Hijo(Of LocalidadesForm)()
        ' Busca runs the search so that a row 0 exists to be picked.
        Busca(localidades)
        SeleccionaFila(localidades, "uxgrd", 0)
        ' SeleccionaRegistroActual hands the current row back to the finder that opened the list,
        ' and the finder's text box then shows the locality's name.
        localidades.SeleccionaRegistroActual()
        Assert.That(localidad.TextBox.Text, [Is].EqualTo("Dos Hermanas"))
        Pulsa(modi, Guardar)
        ' After saving from the edit screen, the list screen's grid shows the new code.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Codigo")), [Is].EqualTo({"41700"}))

        ' Filter 41000 matches nothing, since the only code is 41700, so the grid is empty.
        ' Clearing the filter and searching again brings the row back to be deleted.
        Control(Of FiltroText)(lista, "uxfltCodigo").Valor = "41000"
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
        Control(Of FiltroText)(lista, "uxfltCodigo").Valor = String.Empty
        Busca(lista)
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub

    <Test>
    Public Sub Festividades()
        ' Execute inserts with the explicit id 102 under definition 17, because the type combo is
        ' later set to that literal value.
        Comun.Datos.Execute("up_TiposCerrados_Insert", "@IdTipo", 102, "@Nombre", "País", "@IdTipoDefinicion", 17)
        Dim idPais = Inserta("up_Paises_Insert", "@IdPais", "@Nombre", "España")
        Dim lista = AbreDesdeMenu(Of FestividadesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of FestividadesModiForm)()
        ' The festivity screen saves with its own uxbtnGuardar instead of the toolbar button named
        ' by Guardar; the empty description is refused first.
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(modi, "uxtxtDescripcion"), [Is].EqualTo("Por favor, introduzca un nombre."))

        Texto(modi, "uxtxtDescripcion").Valor = "Año nuevo"
        Control(Of LabelDate)(modi, "uxpckFecha").Valor = New Date(2025, 1, 1)
        Control(Of LabelCombo)(modi, "uxcmbTipo").Valor = 102
        Control(Of LabelBuscar)(modi, "uxfndLugar").Valor = idPais
        ' uxbtnSociedadNuevo is pressed after the place is chosen, and the later check of stored
        ' places expects exactly the seeded country.
        Control(Of Button)(modi, "uxbtnSociedadNuevo").PerformClick()
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()

        ' Single requires the list to show exactly one festivity after the save.
        Dim festividad = Filas(lista, "uxgrd").Single()
        Assert.That(festividad("Descripcion"), [Is].EqualTo("Año nuevo"))
        ' The places are read by the festivity's id taken from the grid row, and CInt turns each
        ' IdPais into an Integer to compare with idPais.
        Dim lugares = Comun.Datos.Select("up_Festividades_Lugares_Select", "@IdFestividad", festividad("IdFestividad"))
        Assert.That(lugares.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdPais"))), [Is].EqualTo({idPais}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub
    ''' <summary>The day's rates, served as the central bank publishes them by a stand-in on this machine.</summary>
    <Test>
    Public Sub MonedasYConversionesDelDia()
        Dim lista = AbreDesdeMenu(Of MonedasForm)()
        ' The shared cycle sets the short name USD on each form, the same code the rate feed below
        ' carries.
        AñadeFiltraModificaElimina(Of MonedasModiForm)(lista, "Nombre", Sub(f) Texto(f, "uxtxtNombreCorto").Valor = "USD")

        ' Binding to port 0 lets the operating system pick a free loopback port. The listener is
        ' stopped at once so that HttpListener can take that port next.
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto = CType(libre.LocalEndpoint, Net.IPEndPoint).Port
        libre.Stop()
        Using servidor As New Net.HttpListener
            servidor.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
            servidor.Start()
            ' The task answers every request with the same fixed XML, laid out like the daily
            ' reference-rate feed, with one date and rates for USD and JPY. It loops while the
            ' listener is running.
            Dim sirve = Task.Run(Sub()
                                     Dim xml = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8""?><gesmes:Envelope xmlns:gesmes=""http://www.gesmes.org/xml/2002-08-01"" xmlns=""http://www.ecb.int/vocabulary/2002-08-01/eurofxref""><Cube><Cube time=""2025-05-09""><Cube currency=""USD"" rate=""1.1214""/><Cube currency=""JPY"" rate=""163.25""/></Cube></Cube></gesmes:Envelope>")
                                     While servidor.IsListening
                                         ' GetContext blocks until a request arrives, so the same
                                         ' loop serves both downloads.
                                         Dim contexto = servidor.GetContext()
                                         contexto.Response.OutputStream.Write(xml, 0, xml.Length)
                                         contexto.Response.Close()
                                     End While
                                 End Sub)
            ' My.MySettings lives in the General assembly, so it is reached through reflection;
            ' Default is its shared instance. Writing the setting through ApplicationSettingsBase
            ' points the download at the local server.
            Dim ajustes = CType(GetType(MonedasForm).Assembly.GetType("General.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
            ajustes("UrlConversionesMonedas") = "http://127.0.0.1:" & puerto & "/eurofxref-daily.xml"

            ' The download shows a question, which Responde answers with Yes, and then a success
            ' box; the two titles are compared in that order.
            Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonDescargarUltimasConversiones")), [Is].EqualTo({"Actualización de conversiones", "Actualización correcta"}))
            Dim cambios = Comun.Datos.Select("up_MonedasHistoricoConversiones_Select").Rows.Cast(Of DataRow)()
            ' Decimals joined into strings use the current culture, so the expected comma forms
            ' require a culture whose decimal separator is a comma: 1.1214 in the feed reads as
            ' 1,1214.
            Assert.That(cambios.Select(Function(r) r("Codigo") & " " & CDec(r("Conversion"))), [Is].EqualTo({"USD 1,1214", "JPY 163,25"}))
            ' Distinct reduces the rows' dates to a single value, so both rates were stored with
            ' the feed's one date.
            Assert.That(cambios.Select(Function(r) CDate(r("FechaConversion"))).Distinct(), [Is].EqualTo({New Date(2025, 5, 9)}))

            ' The same day's rates are not stored twice.
            Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonDescargarUltimasConversiones")), [Is].EqualTo({"Actualización de conversiones", "Actualizar"}))
            ' The second download ends on a different second box, and the history still holds only
            ' the two rows from the first download.
            Assert.That(Comun.Datos.Select("up_MonedasHistoricoConversiones_Select").Rows.Count, [Is].EqualTo(2))

            SeleccionaFila(lista, "uxgrd", 0)
            ' mira runs while the history box is still open, so it counts that modal's grid rows;
            ' one box with two rows gives {2}.
            Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonHistoricoConversiones"), Function(f) Filas(f, "uxgrd").Count), [Is].EqualTo({2}))
            ' Once the listener stops, IsListening is false and the serving loop ends.
            servidor.Stop()
        End Using
    End Sub
    <Test>
    Public Sub UnidadesMedidaYConversiones()
        ' Units need a type, here stored under definition 1, and all three attempts use it.
        Dim idTipo = Inserta("up_Tipos_Insert", "@IdTipo", "@Nombre", "Longitud", "@IdTipoDefinicion", 1)
        Dim lista = AbreDesdeMenu(Of UnidadesMedidaForm)()
        Dim modi As UnidadesMedidaModiForm = Nothing
        ' Each entry splits at its space into name and symbol, so "Metro m" gives Metro and m. The
        ' third entry repeats the second to trigger the duplicate check.
        For Each unidad In {"Kilómetro km", "Metro m", "Metro m"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            modi = Hijo(Of UnidadesMedidaModiForm)()
            Texto(modi, "uxtxtNombre").Valor = unidad.Split(" "c)(0)
            Texto(modi, "uxtxtSimbolo").Valor = unidad.Split(" "c)(1)
            Control(Of LabelCombo)(modi, "uxcmbTipo").Valor = idTipo
            Pulsa(modi, Guardar)
        Next
        ' modi still refers to the third form, which stayed open after its save was refused.
        ' Closing it leaves the list with the two units in order.
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Esta unidad se repite. Por favor, cambie el nombre."))
        modi.Close()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Kilómetro", "Metro"}))

        ' The kilometre's conversions, from its list.
        SeleccionaFila(lista, "uxgrd", 0)
        ' With the kilometre selected, the conversion button opens its conversions list as a child
        ' screen.
        Pulsa(lista, "uxToolStripButtonConversion")
        Dim conversiones = Hijo(Of ConversionesForm)()
        Pulsa(conversiones, "uxToolStripButtonNuevo")
        Dim conversion = Hijo(Of ConversionesModiForm)()
        ' Ids 1 and 2 are the kilometre and the metre, the first two units stored in an empty
        ' table. Both combos start on the kilometre to hit the same-unit check.
        Control(Of LabelCombo)(conversion, "uxcmbUnidadInicial").Valor = 1
        Control(Of LabelCombo)(conversion, "uxcmbUnidadFinal").Valor = 1
        Texto(conversion, "uxtxtFactorConversion").Valor = "1000"
        Pulsa(conversion, Guardar)
        Assert.That(Aviso(conversion, "uxcmbUnidadFinal"), [Is].EqualTo("Por favor, introduzca una unidad de conversion final distinta a la inicial."))
        ' The inverse factor is derived from the factor even though the save was refused: 1 / 1000
        ' gives 0.001.
        Assert.That(CDbl(Texto(conversion, "uxtxtFactorConversionInverso").Valor), [Is].EqualTo(0.001))
        Control(Of LabelCombo)(conversion, "uxcmbUnidadFinal").Valor = 2
        Pulsa(conversion, Guardar)
        ' CDec(1000) prints as 1000, so the joined grid row reads start unit, factor and end unit.
        Assert.That(Filas(conversiones, "uxgrd").Select(Function(r) r("NombreUnidadMedidaInicial") & " " & CDec(r("FactorConversion")) & " " & r("NombreUnidadMedidaFinal")), [Is].EqualTo({"Kilómetro 1000 Metro"}))
    End Sub
    <Test>
    Public Sub TiposDefinicionesYTipos()
        Dim idDefinicion = Inserta("up_TiposDefiniciones_Insert", "@IdTipoDefinicion", "@Nombre", "Sectores de actividad")
        ' Fijo is stored as blocked and Libre as not, and that decides below which of the two may
        ' be edited.
        Inserta("up_Tipos_Insert", "@IdTipo", "@Nombre", "Fijo", "@Bloqueado", 1, "@IdTipoDefinicion", idDefinicion)
        Inserta("up_Tipos_Insert", "@IdTipo", "@Nombre", "Libre", "@Bloqueado", 0, "@IdTipoDefinicion", idDefinicion)
        Dim definiciones = AbreDesdeMenu(Of TiposDefinicionesForm)()
        ' No search has run, so no definition is selected, and asking for its types only raises a
        ' box titled Atención.
        Assert.That(Responde(Sub() Pulsa(definiciones, "uxToolStripButtonVerTipos")), [Is].EqualTo({"Atención"}))
        Busca(definiciones)
        SeleccionaFila(definiciones, "uxgrd", 0)
        Pulsa(definiciones, "uxToolStripButtonVerTipos")
        ' The types open only through their definition, listed and edited with their own procedures.
        Dim lista = Hijo(Of TiposForm)()
        ' The types screen's title carries the definition's name in brackets.
        Assert.That(lista.Text, [Is].EqualTo("Tipos (Sectores de actividad)"))
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Fijo", "Libre"}))
        SeleccionaFila(lista, "uxgrd", 0)
        ' Row 0 is the blocked Fijo, so modifying it raises Atención; row 1, Libre, opens the edit
        ' screen.
        Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonModificar")), [Is].EqualTo({"Atención"}))
        SeleccionaFila(lista, "uxgrd", 1)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim modi = Hijo(Of TiposModiForm)()
        Texto(modi, "uxtxtNombre").Valor = "Cambiado"
        Pulsa(modi, Guardar)
        Pulsa(lista, "uxToolStripButtonNuevo")
        modi = Hijo(Of TiposModiForm)()
        Texto(modi, "uxtxtNombre").Valor = "Nuevo"
        Pulsa(modi, Guardar)
        ' The open list shows the renamed and new types in order. The stored rows use
        ' EquivalentTo, so the select's order is not checked.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Fijo", "Cambiado", "Nuevo"}))
        Assert.That(Comun.Datos.Select("up_Tipos_Select", "@IdTipoDefinicion", idDefinicion).Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Fijo", "Cambiado", "Nuevo"}))
        ' The lower-case filter still finds Nuevo and drops the other two, so the name filter
        ' ignores case here.
        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "nuevo"
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Nuevo"}))
    End Sub
    ''' <summary>Nothing in the program opens the tree editor: it is made as its caller would, for one definition.</summary>
    <Test>
    Public Sub TiposJerarquicos()
        ' The definition and its type are seeded with every parameter given; IdTipoPadre -1 puts
        ' Grado at the top level under the definition.
        Dim idDefinicion = Inserta("up_TiposDefiniciones_Insert", "@IdTipoDefinicion", "@Nombre", "Estudios", "@Descripcion", "", "@IdIdentidad", 0, "@EsTipo", 0)
        Dim idGrado = Inserta("up_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", idDefinicion, "@Nombre", "Grado", "@Descripcion", "", "@IdIdentidad", 0, "@EsTipo", 1, "@IdTipoPadre", -1, "@Bloqueado", 0, "@PermiteSubtipo", 1)
        ' The form is given its definition id before it is shown, and it is hosted in the main
        ' window, Principal.
        Dim arbol As New TiposModiJerarquicoForm With {.IdTipoDefinicion = idDefinicion, .MdiParent = Principal}
        arbol.Show()
        ' DoEvents processes pending window messages before the tree is read.
        Application.DoEvents()
        Dim tipos = Control(Of TreeView)(arbol, "uxTreeViewTipos")
        ' The root node is the definition and its first child is the seeded type, so the path
        ' reads Estudios/Grado.
        Assert.That(tipos.Nodes(0).Text & "/" & tipos.Nodes(0).Nodes(0).Text, [Is].EqualTo("Estudios/Grado"))

        tipos.SelectedNode = tipos.Nodes(0).Nodes(0)
        Control(Of TextBox)(arbol, "uxtxtNombre").Text = String.Empty
        ' Adding a child with an empty name raises a box titled Información and adds no node.
        Assert.That(Responde(Sub() Control(Of Button)(arbol, "uxbtnAgregar").PerformClick()), [Is].EqualTo({"Información"}))
        Assert.That(tipos.Nodes(0).Nodes(0).Nodes, [Is].Empty)
        Control(Of TextBox)(arbol, "uxtxtNombre").Text = "Máster"
        Control(Of Button)(arbol, "uxbtnAgregar").PerformClick()
        ' The new node hangs under the selected Grado node, and the stored row's parent is Grado's
        ' id.
        Assert.That(tipos.Nodes(0).Nodes(0).Nodes(0).Text, [Is].EqualTo("Máster"))
        Dim master = Comun.Datos.SelectRegistro("up_Tipos_Select", "@Nombre", "Máster")
        Assert.That(CInt(master("IdTipoPadre")), [Is].EqualTo(idGrado))
        ' The node's Name holds the type's id as text, which ties the tree to the table.
        Assert.That(tipos.Nodes(0).Nodes(0).Nodes(0).Name, [Is].EqualTo(CStr(master("IdTipo"))))
    End Sub
    ''' <summary>A type saved with no description is still a type in the tree: renaming it renames the type, not its definition.</summary>
    <Test>
    Public Sub TiposJerarquicosSinDescripcion()
        Dim idDefinicion = Inserta("up_TiposDefiniciones_Insert", "@IdTipoDefinicion", "@Nombre", "Estudios", "@Descripcion", "", "@IdIdentidad", 0, "@EsTipo", 0)
        ' Unlike the previous test, the description is stored as DBNull.
        Dim idGrado = Inserta("up_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", idDefinicion, "@Nombre", "Grado", "@Descripcion", DBNull.Value, "@IdIdentidad", 0, "@EsTipo", 1, "@IdTipoPadre", -1, "@Bloqueado", 0, "@PermiteSubtipo", 1)
        Dim arbol As New TiposModiJerarquicoForm With {.IdTipoDefinicion = idDefinicion, .MdiParent = Principal}
        arbol.Show()
        Application.DoEvents()
        Dim tipos = Control(Of TreeView)(arbol, "uxTreeViewTipos")
        tipos.SelectedNode = tipos.Nodes(0).Nodes(0)
        Control(Of TextBox)(arbol, "uxtxtNombre").Text = "Grado superior"
        ' With the type node selected, uxbtnModificar renames the Grado row, found by its id.
        Control(Of Button)(arbol, "uxbtnModificar").PerformClick()
        Assert.That(Comun.Datos.SelectRegistro("up_Tipos_Select", "@IdTipo", idGrado)("Nombre"), [Is].EqualTo("Grado superior"))
        ' The definition keeps its own name, so the rename reached only the type.
        Assert.That(Columna("up_TiposDefiniciones_Select", "Nombre"), [Is].EqualTo({"Estudios"}))
    End Sub

    ''' <summary>A locality's edit screen shows its province, the province's its community and country, and the
    ''' postal codes' list and edit screen its locality, province, community and country (their selects join in the names):
    ''' country, community, province, locality and postal code made on their screens.</summary>
    <Test>
    Public Sub LocalidadConSuProvincia()
        ' Each record is made through its own screen, and each literal id 1 below is the first row
        ' of its table.
        Pulsa(AbreDesdeMenu(Of PaisesForm)(), "uxToolStripButtonNuevo")
        Dim pais = Hijo(Of PaisesModiForm)()
        Texto(pais, "uxtxtNombre").Valor = "España"
        Pulsa(pais, Guardar)
        Pulsa(AbreDesdeMenu(Of ComunidadesForm)(), "uxToolStripButtonNuevo")
        Dim comunidad = Hijo(Of ComunidadesModiForm)()
        Texto(comunidad, "uxtxtNombre").Valor = "Andalucía"
        Control(Of LabelBuscar)(comunidad, "uxfndPais").Valor = 1
        Pulsa(comunidad, Guardar)
        Dim provincias = AbreDesdeMenu(Of ProvinciasForm)()
        Pulsa(provincias, "uxToolStripButtonNuevo")
        Dim provincia = Hijo(Of ProvinciasModiForm)()
        Texto(provincia, "uxtxtNombre").Valor = "Sevilla"
        Control(Of LabelBuscar)(provincia, "uxfndPais").Valor = 1
        Control(Of LabelBuscar)(provincia, "uxfndComunidad").Valor = 1
        Pulsa(provincia, Guardar)
        Dim localidades = AbreDesdeMenu(Of LocalidadesForm)()
        Pulsa(localidades, "uxToolStripButtonNuevo")
        Dim localidad = Hijo(Of LocalidadesModiForm)()
        Texto(localidad, "uxtxtNombre").Valor = "Dos Hermanas"
        Control(Of LabelBuscar)(localidad, "uxfndPais").Valor = 1
        Control(Of LabelBuscar)(localidad, "uxfndProvincia").Valor = 1
        Pulsa(localidad, Guardar)
        Dim codigos = AbreDesdeMenu(Of CodigosPostalesForm)()
        Pulsa(codigos, "uxToolStripButtonNuevo")
        Dim codigo = Hijo(Of CodigosPostalesModiForm)()
        Texto(codigo, "uxtxtCodigo").Valor = "41700"
        Control(Of LabelBuscar)(codigo, "uxfndLocalidad").Valor = 1
        Pulsa(codigo, Guardar)
        ' The grid row joins locality, province, community and country names, all resolved from
        ' the one chain of ids.
        Assert.That(Filas(codigos, "uxgrd").Select(Function(r) String.Join("/", r("NombreLocalidad"), r("NombreProvincia"), r("NombreComunidad"), r("NombrePais"))),
                    [Is].EqualTo({"Dos Hermanas/Sevilla/Andalucía/España"}))
        ' Each list opens the edit screen for its only row, and Hijo then finds each edit screen
        ' by its type.
        For Each lista In New Form() {provincias, localidades, codigos}
            SeleccionaFila(lista, "uxgrd", 0)
            Pulsa(lista, "uxToolStripButtonModificar")
        Next
        Dim provinciaAbierta = Hijo(Of ProvinciasModiForm)()
        ' The province's edit screen shows the community and country names in its finders.
        Assert.That({"uxfndComunidad", "uxfndPais"}.Select(Function(f) Control(Of LabelBuscar)(provinciaAbierta, f).TextoTextBox), [Is].EqualTo({"Andalucía", "España"}))
        Assert.That(Control(Of LabelBuscar)(Hijo(Of CodigosPostalesModiForm)(), "uxfndLocalidad").TextoTextBox, [Is].EqualTo("Dos Hermanas"))
        Dim edita = Hijo(Of LocalidadesModiForm)()
        ' The locality's edit screen shows its province's name and has uxchkProvincia checked.
        Assert.That({Control(Of LabelBuscar)(edita, "uxfndProvincia").TextoTextBox, Control(Of CheckBox)(edita, "uxchkProvincia").Checked}, [Is].EqualTo({"Sevilla", True}))
    End Sub

    ' A saved festivity whose kind of place is changed twice: its saved place is deleted on saving.
    <Test>
    Public Sub FestividadesTipoCambiadoDosVeces()
        ' Two closed types are created so that the kind of place can be switched away and back.
        For Each tipo In {102, 103}
            Comun.Datos.Execute("up_TiposCerrados_Insert", "@IdTipo", tipo, "@Nombre", "Tipo " & tipo, "@IdTipoDefinicion", 17)
        Next
        Dim idPais = Inserta("up_Paises_Insert", "@IdPais", "@Nombre", "España")
        Dim lista = AbreDesdeMenu(Of FestividadesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of FestividadesModiForm)()
        Texto(modi, "uxtxtDescripcion").Valor = "Año nuevo"
        Control(Of LabelDate)(modi, "uxpckFecha").Valor = New Date(2025, 1, 1)
        Control(Of LabelCombo)(modi, "uxcmbTipo").Valor = 102
        Control(Of LabelBuscar)(modi, "uxfndLugar").Valor = idPais
        Control(Of Button)(modi, "uxbtnSociedadNuevo").PerformClick()
        ' The first save stores the festivity with the country as its place.
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim edita = Hijo(Of FestividadesModiForm)()
        ' Switching to 103 and back to 102 without choosing the place again is the case under
        ' test.
        Control(Of LabelCombo)(edita, "uxcmbTipo").Valor = 103
        Control(Of LabelCombo)(edita, "uxcmbTipo").Valor = 102
        Control(Of Button)(edita, "uxbtnGuardar").PerformClick()
        ' The places are read by the id in the list's single row, and none are left after the
        ' second save.
        Dim lugares = Comun.Datos.Select("up_Festividades_Lugares_Select", "@IdFestividad", Filas(lista, "uxgrd").Single()("IdFestividad"))
        Assert.That(lugares.Rows, [Is].Empty)
    End Sub
End Class
