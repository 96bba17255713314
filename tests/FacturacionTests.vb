Imports NUnit.Framework
Imports Recursos
Imports Recursos.Comun
Imports Facturacion

' Invoicing and tariffs, on the stand-in database.
<TestFixture>
Public Class FacturacionTests
    Inherits Pantallas

    ''' <summary>
    ''' Reads the live settings object of the General assembly by reflection, so the report service
    ''' address its code looks up can be changed from the tests.
    ''' </summary>
    Private Shared ReadOnly Ajustes As Configuration.ApplicationSettingsBase = CType(GetType(General.InformesForm).Assembly.GetType("General.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
    Private Const ServicioInformes As String = "General_com_intecoingenieria_intecoinformes_GalvaraInformesSrv"
    ''' <summary>
    ''' Holds the setting's value from before Prepara overrode it; it stays Nothing in tests that
    ''' never call Prepara.
    ''' </summary>
    Private myServicioInformes As Object

    <TearDown>
    Public Sub RestauraServicioInformes()
        ' The setting is put back only once Prepara has saved a value, so screens opened by later
        ' tests read the setting Prepara found.
        If myServicioInformes IsNot Nothing Then Ajustes(ServicioInformes) = myServicioInformes
    End Sub

    ''' <summary>The definitions invoicing reads: months, the training centre (the first entity, which a new database's
    ''' IdEntidadCentroFormacion names), the export configuration with its password, and a client.</summary>
    Private Function Prepara() As Integer
        ' The index into this array plus 93 is each month's type id: 93 + 2 = 95 is "Marzo", 94 is
        ' "Febrero" and 97 is "Mayo", the periods the tests below pass around.
        Dim meses = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}
        For i As Integer = 0 To 11
            Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 93 + i, "@IdTipoDefinicion", 24, "@Nombre", meses(i))
        Next
        ' This entity is inserted before the client. Its RazonSocial, not its NombreComercial, is
        ' the text that the invoice line's "Centro:" check expects.
        Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Centro Norte", "@RazonSocial", "Centro Norte S.L.", "@Representante", "Luis Gil")
        ' "clave" is the password that undoing an invoice asks for later. The test answers once
        ' with a different word and once with this one.
        Inserta("up_cf_ConfiguracionesExportacion_Insert", "@IdConfiguracionExportacion", "@Contraseña", "clave", "@DirectorioArchivos", IO.Path.GetTempPath(),
                "@DirectorioEjecutableImportacion", IO.Path.GetTempPath(), "@BaseDatosEjecutableImportacion", "GLOBE")
        ' The report service, which the export reaches, is looked for on this machine until the test ends.
        myServicioInformes = Ajustes(ServicioInformes)
        ' The previous value is already saved in myServicioInformes, which the TearDown writes
        ' back.
        Ajustes(ServicioInformes) = "http://127.0.0.1:9/ReportsSrv.asmx"
        ' Inserta's result is this client's entity id. Every contract row and invoice in the tests
        ' is keyed on it.
        Return Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Hostal Sol", "@EntidadExisteEnGlobe", 0)
    End Function

    ''' <summary>A row of the contracts to invoice, as the database's procedure gives them.</summary>
    Private Shared Sub Contrato(ByVal cliente As Integer, ByVal periodo As Integer, ByVal nivel As Integer, ByVal id As Integer)
        ' Every row gets the same texts and money whatever periodo is passed ("marzo", 450, 11.25
        ' × 40 hours = 450). So only @IdTipoPeriodoFormacion decides whether a March search finds
        ' the row.
        Datos.Execute("up_cf_Facturacion_Insert", "@IdEntidad", cliente, "@NombreEntidad", "Hostal Sol", "@NivelAgrupado", nivel, "@IdTipoEntidad", 74,
                      "@IdTipoPeriodoFormacion", periodo, "@AnoFormacion", 2026, "@Importe", 450, "@IdContratoFormacion", id, "@Contrato", "CF-" & id,
                      "@NombreAlumno", "Ana", "@NombreApellidosAlumno", "Ana Pérez", "@DiasPeriodo", 20, "@HorasPeriodo", 40, "@Tarifa", 11.25,
                      "@Mes", "marzo", "@OcupacionProfesional", "Camarera", "@EsoAlumno", 1, "@VersionContrato", 2, "@Fechas", "01/03/2026 - 31/03/2026",
                      "@NombrePeriodo", "Marzo", "@ExisteRegistroFactura", 0)
    End Sub

    ''' <summary>The clients' invoicing, opened from the main window and given its type of entity as its
    ''' callers give it; the contracts trained in March are searched.</summary>
    Private Function FacturacionDeMarzo(Of T As Form)() As T
        ' The type argument picks which invoicing screen is opened. Both screens are searched the
        ' same way.
        Dim pantalla = AbreDesdeMenu(Of T)()
        ' T is only known to be a Form, so the property is set late-bound through CObj. The call
        ' resolves at run time and fails there if the form has no IdTipoEntidad.
        CObj(pantalla).IdTipoEntidad = 74
        ' The year must match the contracts' @AnoFormacion of 2026, or the search finds nothing.
        Control(Of NumericUpDown)(pantalla, "uxNumericUpDownAño").Value = 2026
        ' 95 is the type id Prepara gave "Marzo".
        Control(Of ComboBox)(pantalla, "uxcmbPeriodo").SelectedValue = 95
        ' Callers wait on the grid with Espera after this returns, rather than expecting its rows
        ' to be filled already.
        Control(Of Button)(pantalla, "uxbtnBuscar").PerformClick()
        Return pantalla
    End Function

    <Test>
    Public Sub FacturaUnPeriodoYLoDeshace()
        ' The client's id is needed for every contract and invoice row below.
        Dim cliente = Prepara()
        ' This is a row at level 2 with contract id 0, alongside the level-0 row of contract 7 for
        ' the same March period.
        Contrato(cliente, 95, 2, 0)
        Contrato(cliente, 95, 0, 7)
        ' This is a May row (97), which the March search must leave out.
        Contrato(cliente, 97, 0, 8)
        ' An invoice of February, already exported to Globe.
        Inserta("up_cf_FacturacionBPyme_Insert", "@IdFacturacionBPyme", "@IdEntidad", cliente, "@IdTipoEntidad", 74, "@IdTipoPeriodoFormacion", 94,
                "@AnoFormacion", 2026, "@FechaGeneracionXML", "10/03/2026")

        ' This opens the clients' screen rather than the generic one used for BasicPyme.
        Dim pantalla = FacturacionDeMarzo(Of FacturacionNuevoClientesForm)()
        ' The wait expects exactly the two March rows. The May row would make it three.
        Espera(Function() Filas(pantalla, "uxgrdContratosAFacturar").Count = 2)
        ' Both March rows are listed, grouped row first. The invoice assertions below show that
        ' only contract 7's data reaches the invoice text.
        Assert.That(Filas(pantalla, "uxgrdContratosAFacturar").Select(Function(r) CInt(r("IdContratoFormacion"))), [Is].EqualTo({0, 7}))

        ' Invoicing March: one invoice a contract, dated on the first of the next month; then the Globe export of the invoices made.
        Assert.That(Responde(Sub() Control(Of Button)(pantalla, "uxbtnFacturar").PerformClick()), [Is].EqualTo({"Se han realizado los cálculos para generar las facturas, a continuación puede realizar la exportación."}))
        ' The export ends by opening a report print window as a child of the main window. Waiting
        ' for it means the invoice rows have been written before they are read.
        Espera(Function() Principal.MdiChildren.OfType(Of General.InformesImpresion2Form)().Any())
        ' Only the March invoice is read. The February one inserted above has period 94.
        Dim factura = Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", "@IdTipoPeriodoFormacion", 95)
        ' The date is the first of the month after March, written with the day padded and the
        ' month not ("01/4/2026").
        Assert.That(factura("FechaFactura"), [Is].EqualTo("01/4/2026"))
        ' The text is built from the contract row's @Mes "marzo", @AnoFormacion 2026, @Contrato
        ' "CF-7" and @NombreAlumno "Ana". It does not use the full name "Ana Pérez".
        Assert.That(factura("Descripcion"), [Is].EqualTo("Formación correspondiente al mes de marzo de 2026 del contrato CF-7, alumno: Ana"))
        ' The line names the training centre by its RazonSocial from Prepara's first entity.
        StringAssert.Contains("Centro: Centro Norte S.L.", CStr(Datos.SelectRegistro("up_cf_FacturacionBPymeLineas_Select", "@IdFacturacionBPyme", factura("IdFacturacionBPyme"))("Descripcion")))
        ' The print window is checked for origin 53, read from the child form that the export
        ' opened.
        Assert.That(Hijo(Of General.InformesImpresion2Form)().ImpresionInformes.IdOrigenImpresion, [Is].EqualTo(53))
        ' The grid of real invoices shows only the March one just made. The February invoice is
        ' not counted.
        Assert.That(Filas(pantalla, "uxgrdFacturacionReal").Count, [Is].EqualTo(1))

        ' Undoing it asks for the export password: a wrong one undoes nothing.
        Assert.That(Responde(Sub() Control(Of Button)(pantalla, "uxbtnDesfacturar").PerformClick(), "mala"), [Is].Empty)
        ' Responde returned no messages for the wrong password, and the March invoice is still
        ' stored.
        Assert.That(Datos.Select("up_cf_FacturacionBPyme_Select", "@IdTipoPeriodoFormacion", 95).Rows.Count, [Is].EqualTo(1))
        ' With the configured password the undo reports one message, and the invoice row goes.
        Assert.That(Responde(Sub() Control(Of Button)(pantalla, "uxbtnDesfacturar").PerformClick(), "clave"), [Is].EqualTo({"Facturas eliminadas."}))
        Assert.That(Datos.Select("up_cf_FacturacionBPyme_Select", "@IdTipoPeriodoFormacion", 95).Rows.Count, [Is].EqualTo(0))
        ' The grid refreshes on its own after the undo, so the test waits for it to empty.
        Espera(Function() Filas(pantalla, "uxgrdFacturacionReal").Count = 0)
        ' Invoicing again gives a new number: the undone invoice's line goes with none of the new ones.
        Responde(Sub() Control(Of Button)(pantalla, "uxbtnFacturar").PerformClick())
        ' There is again a single March invoice, since the earlier one was deleted.
        Dim nueva = Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", "@IdTipoPeriodoFormacion", 95)
        ' The new invoice gets a higher id than the undone one, rather than reusing its number.
        Assert.That(CInt(nueva("IdFacturacionBPyme")), [Is].GreaterThan(CInt(factura("IdFacturacionBPyme"))))
        ' Exactly one line belongs to the new invoice. The undone invoice's line is not carried
        ' over to it.
        Assert.That(Datos.Select("up_cf_FacturacionBPymeLineas_Select", "@IdFacturacionBPyme", nueva("IdFacturacionBPyme")).Rows.Count, [Is].EqualTo(1))
    End Sub

    ' In the generic screen: a period's invoices pushed to BasicPyme, once.
    <Test>
    Public Sub PasaUnPeriodoABasicPyme()
        ' There is no February invoice here. Only the client and its two March rows are set up.
        Dim cliente = Prepara()
        Contrato(cliente, 95, 2, 0)
        Contrato(cliente, 95, 0, 7)
        ' This opens the generic invoicing screen, which carries the BasicPyme buttons.
        Dim pantalla = FacturacionDeMarzo(Of FacturacionNuevoForm)()
        Espera(Function() Filas(pantalla, "uxgrdContratosAFacturar").Count = 2)
        ' The same button is pressed twice below, so it is kept.
        Dim boton = Control(Of Button)(pantalla, "uxbtnPasarABasicPyme")
        ' Responde collects every message shown: a confirmation, which it answers, then the
        ' result.
        Assert.That(Responde(Sub() boton.PerformClick()), [Is].EqualTo({"¿Confirma que desea exportar las facturas a BasicPyme?", "Las facturas han sido exportadas al BasicPyme correctamente."}))
        Dim factura = Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", "@IdTipoPeriodoFormacion", 95)
        ' The concept speaks of the whole period, unlike the per-contract description of the
        ' clients' screen. The date is again the first of April.
        Assert.That({factura("ConceptoFactura"), factura("FechaFactura")}, [Is].EqualTo({"Facturación de la formación correspondiente al mes de marzo de 2026", "01/4/2026"}))
        ' The invoice's line is contract 7, not the grouped row with contract id 0.
        Assert.That(Datos.SelectRegistro("up_cf_FacturacionBPymeLineas_Select", "@IdFacturacionBPyme", factura("IdFacturacionBPyme"))("IdContratoFormacion"), [Is].EqualTo(7))
        ' The second press is refused with a single message, without asking for confirmation,
        ' because the period is already exported.
        Assert.That(Responde(Sub() boton.PerformClick()), [Is].EqualTo({"Las facturas del período seleccionado ya están exportadas al BasicPyme."}))
        ' Deleted from BasicPyme, the period's invoices are gone.
        Dim elimina = Control(Of Button)(pantalla, "uxbtnEliminarDeBasicPyme")
        ' Deleting also asks for confirmation first, then reports success.
        Assert.That(Responde(Sub() elimina.PerformClick()), [Is].EqualTo({"¿Confirma que desea eliminar las facturas de BasicPyme?", "Las facturas han sido eliminadas del BasicPyme correctamente."}))
        ' No March invoice remains after the deletion.
        Assert.That(Datos.Select("up_cf_FacturacionBPyme_Select", "@IdTipoPeriodoFormacion", 95).Rows.Count, [Is].EqualTo(0))
    End Sub

    ''' <summary>An entity's tariffs, opened as TeldaVan's entities screen opens them: a renewal tariff of
    ''' the year is added and listed; a second one of the same type and dates is refused; no handler of
    ''' the screen failed on the way (a combo read while it loads).</summary>
    Private Sub TarifasDeEntidad(Of TLista As Form, TModi As Form)(ByVal lista As TLista, ByVal porcentaje As Decimal)
        ' This creates type 125, "Renovación", the tariff type that the loop below picks in the
        ' combo.
        Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 125, "@IdTipoDefinicion", 27, "@Nombre", "Renovación")
        ' The log lives under GLOBAL_Ruta. Its length before the test is taken so that only text
        ' written during it is checked at the end.
        Dim errores = IO.Path.Combine(GLOBAL_Ruta, "Errores.log")
        ' A missing log counts as length 0, so a log created during the test is read whole.
        Dim anotados = If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Length
        ' The list is shown as a child of the main window, the way the entities screen opens it.
        lista.MdiParent = Principal
        lista.Show()
        ' Both passes save the same type and percentage with the editor's default dates. The
        ' second pass is the duplicate that must be refused.
        For i As Integer = 1 To 2
            Pulsa(lista, "uxToolStripButtonNuevo")
            ' Each press of Nuevo opens a fresh edit form, which Hijo finds among the main
            ' window's children.
            Dim modi = Hijo(Of TModi)()
            Control(Of LabelCombo)(modi, "uxcmbTipoTarifa").Valor = 125
            Control(Of LabelNumeric)(modi, "uxnudPorcentaje").Valor = porcentaje
            Pulsa(modi, "uxToolStripButtonGuardar")
            ' The refusal is shown beside the end-date picker, and is checked only on the second
            ' pass.
            If i = 2 Then Assert.That(Aviso(modi, Control(Of LabelDate)(modi, "uxpckFechaFin")), [Is].EqualTo("Error. Ya existe una tarifa de ese tipo en el período de fechas indicado."))
        Next
        ' The list holds one tariff despite two saves.
        Assert.That(Filas(lista, "uxgrd").Count, [Is].EqualTo(1))
        ' Anything the screen wrote to the error log while loading or saving makes this check
        ' fail.
        Assert.That(If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Substring(anotados), [Is].Empty)
    End Sub

    <Test>
    Public Sub TarifasDeAsesorias()
        ' This advisory firm's id is what the screen is opened with and what the stored tariff
        ' must carry.
        Dim asesoria = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Asesoría Vega")
        ' The percentage is 8 for this screen.
        TarifasDeEntidad(Of FacturacionTarifasAsesoriasForm, FacturacionTarifasAsesoriasModiForm)(New FacturacionTarifasAsesoriasForm With {.IdEntidadAsesoria = asesoria}, 8)
        Dim tarifa = Datos.SelectRegistro("up_cf_FacturacionTarifasAsesorias_Select")
        ' The stored tariff belongs to the advisory firm, has percentage 8 and is marked
        ' esTarifaGeneral 0.
        Assert.That({tarifa("IdEntidadAsesoria"), tarifa("Porcentaje"), tarifa("esTarifaGeneral")}, [Is].EqualTo({asesoria, 8, 0}))
    End Sub

    <Test>
    Public Sub TarifasDeEmpresasColaboradoras()
        ' This company's id is what the screen is opened with and what the stored tariff must
        ' carry.
        Dim empresa = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Talleres Ría")
        ' The percentage is 5 for this screen.
        TarifasDeEntidad(Of FacturacionTarifasEmpresasColaboradorasForm, FacturacionTarifasEmpresasColaboradorasModiForm)(New FacturacionTarifasEmpresasColaboradorasForm With {.IdEntidadProveedor = empresa}, 5)
        Dim tarifa = Datos.SelectRegistro("up_cf_FacturacionTarifasProveedores_Select")
        ' This screen stores its rate under PorcentajeTarifa, not Porcentaje.
        Assert.That({tarifa("IdEntidadProveedor"), tarifa("PorcentajeTarifa")}, [Is].EqualTo({empresa, 5}))
    End Sub

    ' A supplier's tariffs, from the advisory firms' list (Tarifas): periods and percentages added and typed in the grid as a user does; a period with no rate refused.
    <Test>
    Public Sub TarifasDeProveedores()
        ' The entity is created with type 41, so that the "asesorias" entry of the entities menu
        ' lists it.
        Dim asesoria = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Asesoría Miño", "@IdTipoEntidad", 41)
        ' The menu text chooses which entities entry opens the list.
        Dim lista = AbreDesdeMenu(Of TeldaVan.EntidadesForm)("Entidades: asesorias")
        Busca(lista)
        ' The new advisory firm is the only entity, so it is row 0.
        SeleccionaFila(lista, "uxgrdEntidades", 0)
        Pulsa(lista, "uxToolStripButtonTarifasProveedor")
        Dim modi = Hijo(Of FacturacionTarifasProveedoresModiForm)()
        Dim grid = Control(Of MultiDataGridView)(modi, "uxgrdTarifas")
        ' The grid is bound after the form opens, so typing waits for its DataSource.
        Espera(Function() grid.DataSource IsNot Nothing)
        Assert.That(modi.Text, [Is].EqualTo("Tarifas de asesoría"))
        ' The first period starts and ends mid-month to show the rounding to whole months. The
        ' second is given no rate so that the first save fails.
        For Each periodo In {({"17/01/2026", "10/06/2026", "10"}), ({"01/07/2026", "31/12/2026", Nothing})}
            Menu(grid, "AñadirRegistro")
            Escribe(grid, "uxColumnFechaInicio", periodo(0))
            Escribe(grid, "uxColumnFechaFin", periodo(1))
            If periodo(2) IsNot Nothing Then Escribe(grid, "uxColumnPorcentajeTarifa", periodo(2))
        Next
        ' Responde answers whatever dialogs the save shows, so the refusal can then be read from
        ' the save button.
        Responde(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
        StringAssert.StartsWith("- Existe incorrección en las tarifas.", Aviso(modi, Control(Of Button)(modi, "uxbtnGuardar")))
        ' The rate is typed into the grid's current row, which is the second period, the one left
        ' empty. The assertion below shows it as 12.
        Escribe(grid, "uxColumnPorcentajeTarifa", "12")
        ' With every rate filled, only the confirmation is shown.
        Assert.That(Responde(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick()), [Is].EqualTo({"¿Confirma que desea guardar los datos?"}))
        ' A successful save closes the editor.
        Assert.That(modi.IsDisposed, [Is].True)
        ' The screen takes each period from the first day of its start's month to the last day of its end's.
        Assert.That(Datos.Select("up_cf_FacturacionTarifasProveedores_Select", "@IdEntidadProveedor", asesoria).Rows.Cast(Of DataRow)().Select(Function(r) {CDate(r("FechaInicio")), CDate(r("FechaFin")), CDec(r("PorcentajeTarifa")), CInt(r("IdTipoPeriodicidad"))}),
                    [Is].EqualTo({({New Date(2026, 1, 1), New Date(2026, 6, 30), 10D, CInt(RecursosCF.ComunCF.Datos.TipoPeriodicidad.Asesoria)}), ({New Date(2026, 7, 1), New Date(2026, 12, 31), 12D, CInt(RecursosCF.ComunCF.Datos.TipoPeriodicidad.Asesoria)})}))
    End Sub

    ' A supplier's tariff of a single month, first to last day, is a whole month and is saved.
    <Test>
    Public Sub TarifaDeProveedorDeUnMes()
        ' This is the same advisory firm set-up as the test above, in a fresh database.
        Dim asesoria = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Asesoría Miño", "@IdTipoEntidad", 41)
        Dim lista = AbreDesdeMenu(Of TeldaVan.EntidadesForm)("Entidades: asesorias")
        Busca(lista)
        SeleccionaFila(lista, "uxgrdEntidades", 0)
        Pulsa(lista, "uxToolStripButtonTarifasProveedor")
        Dim modi = Hijo(Of FacturacionTarifasProveedoresModiForm)()
        Dim grid = Control(Of MultiDataGridView)(modi, "uxgrdTarifas")
        ' The grid is bound after the form opens, so typing waits for its DataSource.
        Espera(Function() grid.DataSource IsNot Nothing)
        Menu(grid, "AñadirRegistro")
        ' The start is already a first day and the end a last day, so no rounding should change
        ' them.
        Escribe(grid, "uxColumnFechaInicio", "01/07/2026")
        Escribe(grid, "uxColumnFechaFin", "31/07/2026")
        Escribe(grid, "uxColumnPorcentajeTarifa", "10")
        Assert.That(Responde(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick()), [Is].EqualTo({"¿Confirma que desea guardar los datos?"}))
        Assert.That(modi.IsDisposed, [Is].True)
        ' The single row keeps July 1 to July 31 exactly.
        Assert.That(Datos.Select("up_cf_FacturacionTarifasProveedores_Select", "@IdEntidadProveedor", asesoria).Rows.Cast(Of DataRow)().Select(Function(r) {CDate(r("FechaInicio")), CDate(r("FechaFin"))}),
                    [Is].EqualTo({({New Date(2026, 7, 1), New Date(2026, 7, 31)})}))
    End Sub

    ' A client's tariff whose end date is emptied is not saved.
    <Test>
    Public Sub TarifaDeClientesSinFechaDeFin()
        ' Two full-year tariffs are inserted, 2025 and 2026, so the grid has two rows.
        For Each año In {2025, 2026}
            Inserta("up_cf_FacturacionTarifasClientes_Insert", "@IdFacturacionTarifaCliente", "@FechaInicio", New Date(año, 1, 1), "@FechaFin", New Date(año, 12, 31),
                    "@Precio", 450, "@PrecioEso", 500, "@PrecioEsoVersion2", 520)
        Next
        Dim modi = AbreDesdeMenu(Of FacturacionTarifasClientesModiForm)()
        ' FechaFin is cleared directly on the second row's bound DataRow, bypassing the grid's
        ' editor.
        CType(Control(Of DataGridView)(modi, "uxgrdTarifas").Rows(1).DataBoundItem, DataRowView).Row("FechaFin") = DBNull.Value
        ' The save asks first and checks for empty values only after the confirmation is answered.
        Assert.That(Responde(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick()), [Is].EqualTo({"¿Confirma que desea guardar los datos?", "Por favor, cubra todos los valores editables."}))
        ' Both stored tariffs keep an end date in their own year. Nothing was written.
        Assert.That(Datos.Select("up_cf_FacturacionTarifasClientes_Select").Rows.Cast(Of DataRow)().Select(Function(r) CDate(r("FechaFin")).Year), [Is].EqualTo({2025, 2026}))
    End Sub

    ' The clients' tariffs, from the main window.
    <Test>
    Public Sub TarifasDeClientes()
        ' With an empty tariff table, the screen opens with no rows.
        Dim modi = AbreDesdeMenu(Of FacturacionTarifasClientesModiForm)()
        ' Saving an empty grid is refused after the confirmation.
        Assert.That(Responde(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick()), [Is].EqualTo({"¿Confirma que desea guardar los datos?", "Por favor, introduzca por lo menos 1 registro."}))
        ' The screen is closed so the reopened one loads the row inserted next.
        modi.Close()
        Dim id = Inserta("up_cf_FacturacionTarifasClientes_Insert", "@IdFacturacionTarifaCliente", "@FechaInicio", New Date(2026, 1, 1), "@FechaFin", New Date(2026, 12, 31),
                         "@Precio", 450, "@PrecioEso", 500, "@PrecioEsoVersion2", 520)
        modi = AbreDesdeMenu(Of FacturacionTarifasClientesModiForm)()
        ' The price is changed from 450 to 470 on the bound row.
        CType(Control(Of DataGridView)(modi, "uxgrdTarifas").Rows(0).DataBoundItem, DataRowView).Row("Precio") = 470
        Assert.That(Responde(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick()), [Is].EqualTo({"¿Confirma que desea guardar los datos?"}))
        ' The edited price is what the database now holds for that tariff.
        Assert.That(Datos.SelectRegistro("up_cf_FacturacionTarifasClientes_Select", "@IdFacturacionTarifaCliente", id)("Precio"), [Is].EqualTo(470))
    End Sub

    ' A type of supplier tariff, its general percentage and a percentage for each supplier, made and picked
    ' in the suppliers' list that the finder's button opens; with no supplier, Añadir warns and adds no line.
    <Test>
    Public Sub TiposDeTarifasDeProveedores()
        ' Type ids 130 and 131 of definition 28 are the choices of the type combo set below. "CIF"
        ' is inserted under definition 4.
        Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 130, "@IdTipoDefinicion", 28, "@Nombre", "Asesoría")
        Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 131, "@IdTipoDefinicion", 28, "@Nombre", "Entidad colaboradora")
        Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 12, "@IdTipoDefinicion", 4, "@Nombre", "CIF")
        Dim modi = AbreDesdeMenu(Of FacturacionTarifasNuevoModiForm)()
        ' 131 is the "Entidad colaboradora" type inserted above.
        Control(Of LabelCombo)(modi, "uxcmbTipoEntidad").Valor = 131
        Dim entidad = Control(Of LabelBuscar)(modi, "uxfndEntidad")
        Control(Of LabelNumeric)(modi, "uxnudPorcentaje").Valor = 12
        Control(Of Button)(modi, "uxbtnAñadir").PerformClick()
        ' Añadir with the finder still empty warns beside the finder.
        Assert.That(Aviso(modi, entidad), [Is].EqualTo("Atención, seleccione una entidad proveedora."))
        ' No line is added by the refused Añadir.
        Assert.That(Filas(modi, "uxgrd"), [Is].Empty)
        ' Elige opens the entities list from the finder's button, as its picker.
        Dim proveedores = Elige(Of TeldaVan.EntidadesForm)(modi, "uxfndEntidad")
        Pulsa(proveedores, "uxToolStripButtonNuevo")
        Dim proveedor = Hijo(Of TeldaVan.EntidadesModiForm)()
        Control(Of TextBox)(proveedor, "uxtxtNombreComercial").Text = "Talleres Ría"
        Control(Of TextBox)(proveedor, "uxtxtRazonSocial").Text = "Talleres Ría SL"
        Control(Of TextBox)(proveedor, "uxtxtDocumentoIdentificacion").Text = "B27111111"
        ' Acepta answers the save's dialog so the new supplier is stored.
        Acepta(Sub() Control(Of Button)(proveedor, "uxbtnGuardar").PerformClick())
        Busca(proveedores)
        ' The new supplier is the only entity, so it is row 0.
        SeleccionaFila(proveedores, "uxgrdEntidades", 0)
        ' Taking the current row hands its id and name back to the finder.
        proveedores.SeleccionaRegistroActual()
        ' Single holds because this supplier is the only entity in the database.
        Dim empresa = CInt(Datos.Select("up_cf_Entidades_Select").Rows.Cast(Of DataRow)().Single()("IdEntidad"))
        Assert.That({entidad.Valor, entidad.TextoTextBox}, [Is].EqualTo({empresa, "Talleres Ría"}))
        ' The first press adds the line. The second, with the same supplier, is the duplicate.
        Control(Of Button)(modi, "uxbtnAñadir").PerformClick()
        Control(Of Button)(modi, "uxbtnAñadir").PerformClick()
        ' The duplicate is refused with a warning beside the finder.
        Assert.That(Aviso(modi, entidad), [Is].EqualTo("Atención, el registro ya existe."))
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        ' One saved line proves the duplicate never reached the grid.
        Dim linea = Datos.Select("up_cf_TarifasFacturacionProveedores_Select").Rows.Cast(Of DataRow)().Single()
        ' Each value goes through CInt, so the comparison does not depend on the columns' types.
        Assert.That({linea("IdTipoTarifaFacturacion"), linea("IdEntidad"), linea("Porcentaje")}.Select(Function(v) CInt(v)), [Is].EqualTo({131, empresa, 12}))
        ' Opened again, the type chosen shows its saved line, with its supplier's name.
        modi = AbreDesdeMenu(Of FacturacionTarifasNuevoModiForm)()
        ' Choosing the type is what loads its lines into the grid.
        Control(Of LabelCombo)(modi, "uxcmbTipoEntidad").Valor = 131
        ' The line is found by supplier id compared as text, and it shows the supplier's
        ' NombreComercial.
        Assert.That(Filas(modi, "uxgrd").Where(Function(r) r("IdEntidad").ToString() = empresa.ToString()).Select(Function(r) r("Entidad")), [Is].EqualTo({"Talleres Ría"}))
    End Sub

    ' The billing periods of a contract, from the tariff mark of its row in the clients' invoicing.
    <Test>
    Public Sub PeriodosDeFacturacionDeUnContrato()
        Dim cliente = Prepara()
        ' There is one March row for contract 7, so the search lists one contract.
        Contrato(cliente, 95, 0, 7)
        ' The contract gets a record with a description, apart from its invoicing row.
        Datos.Execute("up_cf_ContratosFormacion_Insert", "@IdContratoFormacion", 7, "@Descripcion", "CF-7 Ana Pérez")
        ' After the loop this holds the id of the second, unbilled period.
        Dim periodo As Integer = 0
        ' The first period is inserted already billed to the client (1), the second not (0).
        For Each facturado In {1, 0}
            periodo = Inserta("up_cf_ContratosFormacionFacturacion_Insert", "@IdContratoFormacionFacturacion", "@IdContratoFormacion", 7, "@Horas", 40, "@Horas_manual", 40,
                              "@Tarifa", 11.25, "@Facturado_Cliente", facturado, "@Facturado_Asesoria", 0, "@Facturado_EmpresaColaboradora", 0, "@Facturado_Prescriptor", 0, "@Facturado_Consultor", 0)
        Next
        Dim contratos = Control(Of DataGridView)(FacturacionDeMarzo(Of FacturacionNuevoClientesForm)(), "uxgrdContratosAFacturar")
        ' The one March row must be loaded before its cell can be clicked.
        Espera(Function() contratos.Rows.Count = 1)
        ' The current cell is moved to the tariffs column, the cell whose click opens the periods.
        contratos.CurrentCell = contratos.Rows(0).Cells("uxColumnVerTarifas")
        ' OnCellClick is protected, so it is invoked by reflection to raise CellClick as a mouse
        ' click on that cell would.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(contratos, {New DataGridViewCellEventArgs(contratos.CurrentCell.ColumnIndex, 0)})

        Dim periodos = Hijo(Of ContratosFormacionPeriodosFacturacionModiForm)()
        Dim grid = Control(Of DataGridView)(periodos, "uxgrd")
        ' Both periods of contract 7 are listed.
        Assert.That(grid.Rows.Count, [Is].EqualTo(2))
        ' A period already invoiced is not edited.
        grid.CurrentCell = grid.Rows(0).Cells("uxColumnTarifa")
        ' Starting an edit on the billed period shows the refusal instead of opening the editor.
        ' This relies on the billed period being listed first.
        Assert.That(Responde(Sub() grid.BeginEdit(False)), [Is].EqualTo({"Atención. No se puede modificar un período facturado."}))
        ' The other's hours, still being typed as Guardar is pressed on the tool bar, are saved.
        grid.CurrentCell = grid.Rows(1).Cells("uxColumnHoras_manual")
        ' The edit is started on the unbilled period, and the hours are left uncommitted in the
        ' editing control.
        grid.BeginEdit(True)
        ' 38 replaces the inserted 40 only once the edit is committed.
        grid.EditingControl.Text = "38"
        ' A ToolStrip button does not take focus, so the grid is still editing when Guardar runs.
        ' The save must commit the pending text itself.
        Pulsa(periodos, "uxToolStripButtonGuardar")
        ' The unbilled period now holds 38 manual hours.
        Assert.That(CInt(Datos.SelectRegistro("up_cf_ContratosFormacionFacturacion_Select", "@IdContratoFormacionFacturacion", periodo)("Horas_manual")), [Is].EqualTo(38))
    End Sub

    ' The export configuration of a training centre, opened as TeldaVan's entities screen opens it.
    <Test>
    Public Sub ConfiguracionDeExportacion()
        ' This centre is created without Prepara, so it starts with no export configuration.
        Dim norte = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Centro Norte")
        Dim lista = AbreDesdeMenu(Of TeldaVan.EntidadesForm)("Entidades: centros formación")
        Pulsa(lista, "uxToolStripButtonConfiguracionesExportaciones")
        Dim modi = Hijo(Of ConfiguracionesExportacionModiForm)()
        Dim centro = Control(Of LabelCombo)(modi, "uxcmbEntidadCentroFormacion")
        ' Clearing the centre is what makes the first save fail.
        centro.Valor = Nothing
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        ' The refusal is shown beside the centre combo.
        Assert.That(Aviso(modi, centro), [Is].EqualTo("Atención. Debe de seleccionar un centro de formación."))
        modi.Close()
        ' A centre with no configuration yet, saved twice: it keeps one, with the last export password, which the screen shows again.
        For Each clave In {"primera", "segunda"}
            ' Each save is made on a freshly opened editor.
            Pulsa(lista, "uxToolStripButtonConfiguracionesExportaciones")
            modi = Hijo(Of ConfiguracionesExportacionModiForm)()
            Control(Of LabelCombo)(modi, "uxcmbEntidadCentroFormacion").Valor = norte
            Control(Of LabelText)(modi, "uxtxtContraseña").Valor = clave
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            ' A successful save closes the editor.
            Assert.That(modi.IsDisposed, [Is].True)
        Next
        ' The second save updated the centre's single configuration rather than adding a second
        ' one.
        Assert.That(Datos.Select("up_cf_ConfiguracionesExportacion_Select", "@IdEntidadCentroFormacion", norte).Rows.Cast(Of DataRow)().Select(Function(r) r("Contraseña")), [Is].EqualTo({"segunda"}))
        Pulsa(lista, "uxToolStripButtonConfiguracionesExportaciones")
        modi = Hijo(Of ConfiguracionesExportacionModiForm)()
        ' Choosing the centre loads its saved configuration into the form.
        Control(Of LabelCombo)(modi, "uxcmbEntidadCentroFormacion").Valor = norte
        ' The form shows the password from the last save.
        Assert.That(Control(Of LabelText)(modi, "uxtxtContraseña").Valor, [Is].EqualTo("segunda"))
    End Sub

    ' The hours of the last month of the contracts, from the main window.
    <Test>
    Public Sub HorasDelMesDeFin()
        ' Inserta's result is the row's id, used to read it back after the edit.
        Dim dia = Inserta("up_cf_FacturacionHorasMesFin_Insert", "@IdFacturacionHorasMesFin", "@Dia", 15, "@Horas", 60, "@HorasVersion2", 50, "@HorasVersion3Nuevos", 40, "@HorasVersion3Prorrogas", 30)
        Dim modi = AbreDesdeMenu(Of FacturacionHorasMesFinModiForm)()
        ' The hours are changed from 60 to 64 on the bound row.
        CType(Control(Of DataGridView)(modi, "uxgrdTarifas").Rows(0).DataBoundItem, DataRowView).Row("Horas") = 64
        Assert.That(Responde(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick()), [Is].EqualTo({"¿Confirma que desea guardar los datos?"}))
        ' The stored row now holds 64 hours.
        Assert.That(Datos.SelectRegistro("up_cf_FacturacionHorasMesFin_Select", "@IdFacturacionHorasMesFin", dia)("Horas"), [Is].EqualTo(64))
    End Sub

    ''' <summary>Opens a read-only list from the main window and searches; its rows are the procedure's own.</summary>
    Private Function Consulta(Of T As Form)() As T
        ' The list screen opens empty until its search is pressed.
        Dim lista = AbreDesdeMenu(Of T)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' The wait ends only once the search has filled at least one row, so a list with no data
        ' never gets past this.
        Espera(Function() Control(Of DataGridView)(lista, "uxgrd").Rows.Count > 0)
        Return lista
    End Function

    ' The audit of Globe against the clients: months in columns, the totals row marked where they differ.
    <Test>
    Public Sub AuditoriaDeGlobe()
        ' In Enero the four rows hold 3, 3, 3 and 0. In Febrero they hold 0, 2, 0 and 0. So the
        ' two invoice rows match in Enero but differ in Febrero.
        For Each fila In {"Facturas de clientes", "Facturas en Globe", "Diferencia", "Porcentaje"}
            Datos.Execute("up_cf_Facturacion_Insert", "@Concepto", fila, "@Enero", If(fila = "Porcentaje", 0, 3), "@Febrero", If(fila = "Facturas en Globe", 2, 0), "@Facturable", 1)
        Next
        ' A row with @Facturable 0, which the list must not show.
        Datos.Execute("up_cf_Facturacion_Insert", "@Concepto", "No facturable", "@Facturable", 0)
        Dim lista = Consulta(Of FacturacionAuditoriaGlobeClientesForm)()
        Dim grid = Control(Of DataGridView)(lista, "uxgrd")
        ' Only the four facturable rows are listed.
        Assert.That(grid.Rows.Count, [Is].EqualTo(4))
        ' Row 2 is "Diferencia". The expected colours follow its own values: red where it holds 3
        ' in Enero, not red where it holds 0 in Febrero.
        Assert.That(grid.Rows(2).Cells("Enero").Style.ForeColor, [Is].EqualTo(Color.Red))
        Assert.That(grid.Rows(2).Cells("Febrero").Style.ForeColor, [Is].Not.EqualTo(Color.Red))
    End Sub

    ' The monthly invoicing summary.
    <Test>
    Public Sub ResumenMensual()
        ' The summary is given one client with 450 in Marzo.
        Datos.Execute("up_cf_FacturacionClientesResumenMenual_Insert", "@Cliente", "Hostal Sol", "@Marzo", 450)
        Dim lista = Consulta(Of FacturacionClientesResumenMensualForm)()
        ' The single row's Marzo column shows the procedure's value unchanged.
        Assert.That(Filas(lista, "uxgrd").Single()("Marzo"), [Is].EqualTo(450))
    End Sub

    ' The consultant's dashboard, the years' columns marked.
    <Test>
    Public Sub CuadroDeMando()
        ' The parameter names carry spaces because they name the columns the grid shows.
        Datos.Execute("up_cf_PanelControlConsultor_Insert", "@Descripción", "Contratos", "@Año 2026", 12, "@Total general", 40)
        Dim lista = Consulta(Of PanelDeControlForm)()
        Dim grid = Control(Of DataGridView)(lista, "uxgrd")
        ' The year column is coloured aquamarine.
        Assert.That(grid.Columns("Año 2026").DefaultCellStyle.BackColor, [Is].EqualTo(Color.Aquamarine))
        ' The total column is coloured light green.
        Assert.That(grid.Columns("Total general").DefaultCellStyle.BackColor, [Is].EqualTo(Color.LightGreen))
    End Sub
End Class
