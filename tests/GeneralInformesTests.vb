Imports NUnit.Framework
Imports Recursos
Imports Recursos.Comun
Imports General

' Reports, printing and external functions, on the stand-in database.
<TestFixture>
Public Class GeneralInformesTests
    Inherits Pantallas

    ''' <summary>Adds a report to the catalogue through its own procedure.</summary>
    Private Shared Function Informe(ByVal nombre As String, ByVal descripcion As String, ByVal contenido As String, ParamArray otros() As Object) As Integer
        Return Inserta("up_in_Informes_Insert", "@IdInforme", New Object() {"@Nombre", nombre, "@Descripcion", descripcion, "@Informe", Text.Encoding.UTF8.GetBytes(contenido),
                       "@Version", 1, "@Publicado", 1, "@Predeterminado", 1, "@Personalizado", 0, "@PermitePaginacion", 1, "@Comprimido", 0, "@FuncionExterna", 0,
                       "@TipoImpresion", "Individual"}.Concat(otros).ToArray())
    End Function

    ''' <summary>The print screen as its callers open it, on records of an origin.</summary>
    Private Function AbreImpresion(ByVal registros As DataTable, ByVal campoId As String, Optional ByVal idTipoPropietario As Integer = 0) As InformesImpresion2Form
        ' Every print property is set before Show, so the screen has its records, key column and
        ' origin when it opens.
        Dim formulario As New InformesImpresion2Form
        formulario.ImpresionInformes = New ImpresionInformes
        ' Origin 1 is fixed, so only reports linked to that origin, or inserted with no origin,
        ' are expected here.
        formulario.ImpresionInformes.IdOrigenImpresion = 1
        formulario.ImpresionInformes.DataTableElementosOrigen = registros
        ' The same column serves as the value id and the identifier, so generated file names carry
        ' that column's value, e.g. "Ficha - 12.xml" for IdEntidad 12.
        formulario.ImpresionInformes.CampoValorId = campoId
        formulario.ImpresionInformes.CampoIdentificador = campoId
        ' The default 0 is the case the last test covers, records with no owner type. Callers that
        ' file sends or read attachments pass the owner type explicitly, e.g. 11.
        formulario.ImpresionInformes.IdTipoPropietario = idTipoPropietario
        ' InformesNuevosTraidosPorLaPantallaDeImpresion instead opens the screen from its list and
        ' waits on ResaltarBotonActualizacion.
        formulario.NoComprobarActualizaciones = True
        formulario.MostrarOpcionesInformesPersonalizados = True
        formulario.MdiParent = Principal
        formulario.Show()
        ' Lets pending window messages run so the grid is filled before the caller reads it.
        Application.DoEvents()
        Return formulario
    End Function

    ''' <summary>
    ''' Lists, filters, opens and visualizes reports from the catalogue screen reached through the
    ''' menu.
    ''' </summary>
    <Test>
    Public Sub CatalogoDeInformes()
        ' Only Clientes.xml gets beta content, so the beta button on Facturas.xml must refuse at
        ' the end.
        Informe("Clientes.xml", "Listado de clientes", "<clientes/>", "@InformeBeta", Text.Encoding.UTF8.GetBytes("<beta/>"))
        Informe("Facturas.xml", "Listado de facturas", "<facturas/>")
        Dim lista = AbreDesdeMenu(Of InformesForm)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' EquivalentTo ignores order, because the grid's order is not what is under test.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Clientes.xml", "Facturas.xml"}))

        ' The filter is typed in lower case while the stored name is "Facturas.xml". The single
        ' row expected below shows the search matches regardless of case.
        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "facturas.xml"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Descripcion")), [Is].EqualTo({"Listado de facturas"}))

        ' After the filter, row 0 is the only row, Facturas.xml.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonVer")
        ' The detail screen opened by "Ver" must show the selected report, not the first one in
        ' the catalogue.
        Assert.That(Control(Of LabelText)(Hijo(Of InformesModiForm)(), "uxtxtNombre").Valor, [Is].EqualTo("Facturas.xml"))

        Pulsa(lista, "uxToolStripButtonVisualizar")
        ' The viewer's file holds the report bytes unchanged, so the text read back equals the
        ' content passed to Informe.
        Assert.That(IO.File.ReadAllText(Hijo(Of VisualizadorForm)().Ruta), [Is].EqualTo("<facturas/>"))
        ' Responde collects the messages shown while the action runs; exactly one is expected,
        ' because Facturas.xml was stored without @InformeBeta.
        Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonVisualizarBeta")), [Is].EqualTo({"Este registro no tiene un informe beta asociado."}))
    End Sub

    ''' <summary>
    ''' Shows how the print type decides how many files two records produce.
    ''' </summary>
    <Test>
    Public Sub VisualizarInformePorRegistro()
        ' Inserted through Informe, so its print type is "Individual": one file per record.
        Informe("Ficha.xml", "Ficha del cliente", "<ficha/>")
        ' A paged report: one file for both records, the downloaded report itself.
        Inserta("up_in_Informes_Insert", "@IdInforme", "@Nombre", "Lista.xml", "@Descripcion", "Lista de clientes", "@Informe", Text.Encoding.UTF8.GetBytes("<lista/>"),
                "@Version", 1, "@Publicado", 1, "@Predeterminado", 1, "@Personalizado", 0, "@PermitePaginacion", 1, "@Comprimido", 0, "@FuncionExterna", 0, "@TipoImpresion", "Paginado")
        ' Two records with ids 12 and 15; the column name must match the campoId passed to
        ' AbreImpresion.
        Dim registros As New DataTable
        registros.Columns.Add("IdEntidad", GetType(Integer))
        registros.Rows.Add(12)
        registros.Rows.Add(15)
        Dim impresion = AbreImpresion(registros, "IdEntidad")
        ' Both reports start marked "Sí" for printing; each was inserted with @Predeterminado 1.
        Assert.That(Filas(impresion, "uxgrdInformes").Select(Function(r) r("Imprimir")), [Is].EqualTo({"Sí", "Sí"}))

        ' Ficha.xml gives "Ficha - 12.xml" and "Ficha - 15.xml": the name, " - ", the record id,
        ' then the extension. Lista.xml gives a single file under its own name. That makes three
        ' viewers.
        Control(Of Button)(impresion, "uxbtnVisualizar").PerformClick()
        ' Takes only the file names of the open viewers, since their folders are not fixed.
        Dim visores = Principal.MdiChildren.OfType(Of VisualizadorForm)().Select(Function(v) IO.Path.GetFileName(v.Ruta))
        Assert.That(visores, [Is].EquivalentTo({"Ficha - 12.xml", "Ficha - 15.xml", "Lista.xml"}))
        ' Row 0 holds a report inserted with @Personalizado 0, so the button for custom reports
        ' must refuse it.
        SeleccionaFila(impresion, "uxgrdInformes", 0)
        Assert.That(Responde(Sub() Control(Of Button)(impresion, "uxbtnModificarInformePersonalizado").PerformClick()), [Is].EqualTo({"Por favor seleccione un registro de informe personalizado."}))
    End Sub
    ''' <summary>A supplier's invoice in Facturae, with one line.</summary>
    Private Const FacturaElectronica As String =
        "<Facturae><Parties>" &
        "<SellerParty><TaxIdentification><PersonTypeCode>J</PersonTypeCode><TaxIdentificationNumber>ESB11111111</TaxIdentificationNumber></TaxIdentification>" &
        "<LegalEntity><CorporateName>Proveedor SL</CorporateName><TradeName>Proveedor</TradeName><AddressInSpain><Address>Calle 1</Address><PostCode>28001</PostCode><Town>Madrid</Town><Province>Madrid</Province><CountryCode>ESP</CountryCode></AddressInSpain></LegalEntity></SellerParty>" &
        "<BuyerParty><TaxIdentification><PersonTypeCode>J</PersonTypeCode><TaxIdentificationNumber>ESB22222222</TaxIdentificationNumber></TaxIdentification>" &
        "<LegalEntity><CorporateName>Cliente SA</CorporateName><TradeName>Cliente</TradeName><AddressInSpain><Address>Calle 2</Address><PostCode>41001</PostCode><Town>Sevilla</Town><Province>Sevilla</Province><CountryCode>ESP</CountryCode></AddressInSpain></LegalEntity></BuyerParty>" &
        "</Parties><Invoices><Invoice><InvoiceHeader><InvoiceNumber>F-7</InvoiceNumber></InvoiceHeader><InvoiceIssueData><IssueDate>2026-01-15</IssueDate></InvoiceIssueData>" &
        "<InvoiceTotals><TotalGrossAmount>100.00</TotalGrossAmount><TotalTaxOutputs>21.00</TotalTaxOutputs><TotalTaxesWithheld>0.00</TotalTaxesWithheld><TotalOutstandingAmount>121.00</TotalOutstandingAmount></InvoiceTotals>" &
        "<Items><InvoiceLine><ItemDescription>Curso</ItemDescription><Quantity>1.00</Quantity><UnitPriceWithoutTax>100.000000</UnitPriceWithoutTax><TotalCost>100.000000</TotalCost>" &
        "<TaxesOutputs><Tax><TaxRate>21.00</TaxRate></Tax></TaxesOutputs><TaxesWithheld><Tax><TaxRate>0.00</TaxRate></Tax></TaxesWithheld></InvoiceLine></Items></Invoice></Invoices></Facturae>"

    ' A report whose external function imports a Facturae invoice as a supplier's.
    <Test>
    Public Sub FuncionExternaImportaFacturae()
        ' @FuncionExterna 1 and the assembly, class and function pairs make visualizing run
        ' FuncionesExternas.ImportarFacturae on the Facturae content instead of only showing the
        ' file.
        Informe("Factura.xml", "Importar Facturae", FacturaElectronica, "@FuncionExterna", 1, "@Ensamblado", "General.dll", "@Clase", "FuncionesExternas", "@Funcion", "ImportarFacturae")
        Dim registros As New DataTable
        registros.Columns.Add("IdEntidad", GetType(Integer))
        ' One record is enough; the invoice comes from the report content, not from the record.
        registros.Rows.Add(3)
        ' The screen is not kept; the only effect checked is what the external function wrote to
        ' the database.
        Control(Of Button)(AbreImpresion(registros, "IdEntidad"), "uxbtnVisualizar").PerformClick()

        ' The imported invoice is found by the number in its InvoiceNumber element.
        Dim factura As DataRow = Datos.SelectRegistro("up_FacturasProveedores_Select", "@NumeroFacturaCompleto", "F-7")
        ' The tax ids lose their country prefix ("ESB11111111" becomes "B11111111"), and the
        ' buyer's three-letter CountryCode "ESP" is stored as the two-letter "ES".
        Assert.That({factura("DocumentoSociedad"), factura("RazonSocialSociedad"), factura("DocumentoCliente"), factura("PaisClienteISO2")}, [Is].EqualTo({"B11111111", "Proveedor SL", "B22222222", "ES"}))
        ' The line is looked up through the invoice's own id, which proves it was attached to that
        ' invoice.
        Dim linea As DataRow = Datos.SelectRegistro("up_FacturasProveedoresLineas_Select", "@IdFacturaProveedor", factura("IdFacturaProveedor"))
        ' The output tax rate 21.00 and the withheld rate 0.00 come through as text with two
        ' decimals.
        Assert.That({linea("Concepto"), linea("PorcentajeIVAYRecargo"), linea("PorcentajeRetencion")}, [Is].EqualTo({"Curso", "21.00", "0.00"}))
    End Sub
    ' The print screen, its "Envío especial" ticked, picks a send configuration that its list screen adds, which files what it sends under a file
    ' type with access for the records' owner type (the companies' files, 11), made on the file types' screen.
    <Test>
    Public Sub ConfiguracionDeEnvios()
        ' The origin must exist, with id 1 matching AbreImpresion, for the send configuration
        ' screen to work on it.
        Datos.Execute("up_in_OrigenesImpresion_Insert", "@IdOrigenImpresion", 1, "@Nombre", "Clientes")
        ' The file type is created through its screens, so it gets the first id, 1, as the last
        ' assertion expects.
        Pulsa(AbreDesdeMenu(Of ArchivosTiposForm)(), "uxToolStripButtonNuevo")
        Dim tipo = Hijo(Of ArchivosTiposModiForm)()
        Control(Of LabelText)(tipo, "uxtxtNombre").Valor = "Facturas enviadas"
        ' Selecting every row of access is what gives owner type 11 access to this file type.
        Control(Of Button)(tipo, "uxbtnSeleccionarTodo").PerformClick()
        Pulsa(tipo, "uxToolStripButtonGuardar")
        Dim registros As New DataTable
        registros.Columns.Add("IdSociedad", GetType(Integer))
        registros.Rows.Add(4)
        ' Owner type 11 is passed, so the file types offered are those with access for it.
        Dim impresion = AbreImpresion(registros, "IdSociedad", 11)
        ' Both boxes must be ticked before the template finder can be used.
        Control(Of CheckBox)(impresion, "uxchkPrueba").Checked = True
        Control(Of CheckBox)(impresion, "uxchkPlantilla").Checked = True
        ' Elige opens the finder's list and returns it; the row chosen there goes back to the
        ' print screen.
        Dim lista = Elige(Of InformesConfiguracionEnviosForm)(impresion, "uxfndPlantilla")

        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of InformesConfiguracionEnviosModiForm)()
        ' Saving with an empty name must stop and put its warning on the name field.
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(modi, Control(Of LabelText)(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Facturas a clientes"
        Control(Of LabelText)(modi, "uxtxtAsunto").Valor = "Su factura"
        Control(Of CheckBox)(modi, "uxchkAsignarAlRegistro").Checked = True
        ' Type 1 is the file type saved above, the one sent files are filed under.
        Control(Of LabelCombo)(modi, "uxcmbAsignarAlRegistroTipo").Valor = 1
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        ' The list refreshes after saving and shows the subject typed.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Asunto")), [Is].EqualTo({"Su factura"}))

        SeleccionaFila(lista, "uxgrd", 0)
        ' DataGridView has no public way to raise a double click, so the protected
        ' OnCellDoubleClick is called through reflection on cell (0, 0). This is what chooses the
        ' row and closes the list.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Control(Of DataGridView)(lista, "uxgrd"), {New DataGridViewCellEventArgs(0, 0)})
        ' The chosen configuration, the first one created, has id 1.
        Assert.That(impresion.ImpresionInformes.IdConfiguracionEnvios, [Is].EqualTo(1))
        ' The file type saved in the configuration is copied to the print engine too.
        Assert.That(impresion.ImpresionInformes.IdArchivoTipo, [Is].EqualTo(1))
    End Sub
    ''' <summary>Two print origins, each with a filter on a master table of its own.</summary>
    Private Shared Sub OrigenesConFiltros()
        ' Creates origins 1 and 2, each with one filter. Each filter names the select procedure,
        ' id and name columns its values come from, and the id-list parameter they are passed
        ' through. Filter 1 (País) belongs to origin 1 and filter 2 (Comunidad) to origin 2.
        Datos.Execute("up_in_OrigenesImpresion_Insert", "@IdOrigenImpresion", 1, "@Nombre", "Clientes")
        Datos.Execute("up_in_OrigenesImpresion_Insert", "@IdOrigenImpresion", 2, "@Nombre", "Proveedores")
        Datos.Execute("up_in_OrigenesImpresion_Filtros_Insert", "@IdOrigenImpresionFiltro", 1, "@IdOrigenImpresion", 1, "@Nombre", "País", "@ProcedimientoSelect", "up_Paises_Select", "@RegistroId", "IdPais", "@RegistroNombre", "Nombre", "@ParametroCadenaIds", "@IdPais", "@Formulario", "", "@ParametroFiltrado", "")
        Datos.Execute("up_in_OrigenesImpresion_Filtros_Insert", "@IdOrigenImpresionFiltro", 2, "@IdOrigenImpresion", 2, "@Nombre", "Comunidad", "@ProcedimientoSelect", "up_Comunidades_Select", "@RegistroId", "IdComunidad", "@RegistroNombre", "Nombre", "@ParametroCadenaIds", "@IdComunidad", "@Formulario", "", "@ParametroFiltrado", "")
    End Sub

    ' The filters of each print origin.
    <Test>
    Public Sub FiltrosPorOrigen()
        ' Checks that filtering the filter list by origin shows only that origin's filters.
        OrigenesConFiltros()
        Dim lista = AbreDesdeMenu(Of InformesFiltrosForm)()
        ' Origin 2 owns only filter 2, so just "Comunidad" may come back.
        Control(Of FiltroCombo)(lista, "uxfltOrigenImpresion").Valor = 2
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Comunidad"}))
    End Sub

    ' Values of a filter for a report, chosen among the filter's own records.
    <Test>
    Public Sub ValoresDeFiltros()
        ' Stores a value of filter 1 for a report and reads it back from the list and from the
        ' database.
        OrigenesConFiltros()
        ' Country 7 is inserted so that up_Paises_Select, the select procedure of filter 1, has a
        ' value to offer.
        Datos.Execute("up_Paises_Insert", "@IdPais", 7, "@Nombre", "Francia")
        ' Link 4 ties a report to origin 1; the report combo below is set to this id.
        Datos.Execute("up_in_Informes_OrigenesImpresion_Insert", "@IdInformeOrigenImpresion", 4, "@IdOrigenImpresion", 1, "@IdInforme", 9, "@Informe", "Ficha del cliente")
        Dim lista = AbreDesdeMenu(Of InformesFiltrosValoresForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of InformesFiltrosModiForm)()
        ' The origin is chosen first, since the report and filter combos offer that origin's
        ' items.
        Control(Of LabelCombo)(modi, "uxcmbOrigenImpresion").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbInforme").Valor = 4
        ' Adding with no filter chosen must put its warning on the filter combo.
        Control(Of Button)(modi, "uxbtnAñadir").PerformClick()
        Assert.That(Aviso(modi, Control(Of LabelCombo)(modi, "uxcmbFiltro")), [Is].EqualTo("Por favor, selecciona un filtro."))

        Control(Of LabelCombo)(modi, "uxcmbFiltro").Valor = 1
        ' 7 is the country inserted above, one of the values of filter 1.
        Control(Of LabelCombo)(modi, "uxcmbValores").Valor = 7
        Control(Of Button)(modi, "uxbtnAñadir").PerformClick()
        ' The added value is saved only with the screen's own save.
        Pulsa(modi, "uxToolStripButtonGuardar")
        ' The first value of a data file with none, shown in the list.
        Busca(lista)
        ' The list shows the value's name, taken from the filter's RegistroNombre column, not its
        ' id 7.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("ValorNombre")), [Is].EqualTo({"Francia"}))
        ' Reads the stored values of link 4 straight from the database.
        Dim guardados = Datos.Select("up_in_Informes_OrigenesImpresion_Filtros_Select", "@IdInformeOrigenImpresion", 4).Rows.Cast(Of DataRow)()
        Assert.That(guardados.Select(Function(r) r("ValorNombre")), [Is].EqualTo({"Francia"}))
        ' Single also fails if more than one row was stored, so this checks that exactly one value
        ' was kept, under filter 1.
        Assert.That(guardados.Single()("IdOrigenImpresionFiltro"), [Is].EqualTo(1))
    End Sub

    ''' <summary>Starts the stand-in of the report service on this machine over a catalogue of the
    ''' test's own, and points the program's setting at it; Detener stops it.</summary>
    Private Shared Function ServidorInformes(ByVal catalogo As DataSet) As Object
        ' A listener on port 0 gets a free port from the system. It is read and then released so
        ' the service can bind it.
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        ' The address ends in the service path, since the setting holds the full web service URL.
        Dim direccion As String = "http://127.0.0.1:" & CType(libre.LocalEndpoint, Net.IPEndPoint).Port & "/ReportsSrv.asmx/"
        libre.Stop()
        ' A unique temporary file keeps catalogues of different tests apart.
        Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "Catalogo_" & Guid.NewGuid().ToString("N") & ".xml")
        ' WriteSchema keeps column types, such as the byte array of Informe, when the service
        ' reads the file back.
        catalogo.WriteXml(archivo, XmlWriteMode.WriteSchema)
        ' The settings class is not public, so reflection reaches its shared Default instance in
        ' the assembly of InformesForm.
        Dim ajustes = GetType(InformesForm).Assembly.GetType("General.My.MySettings").GetProperty("Default").GetValue(Nothing)
        ' Sets the URL setting of the web reference, so the program's calls go to this address.
        CType(ajustes, Configuration.ApplicationSettingsBase)("General_com_intecoingenieria_intecoinformes_GalvaraInformesSrv") = direccion
        ' The service type is loaded from the program folder and created with the address and
        ' catalogue file.
        Dim servidor = Reflection.Assembly.LoadFrom(IO.Path.Combine(Recursos.Declaraciones.GLOBAL_Ruta, "GalvaraInformesSrv.exe")).GetType("GalvaraInformes.Servidor")
        ' Returned as Object, so callers reach Detener through late binding.
        Return Activator.CreateInstance(servidor, direccion, archivo)
    End Function

    ''' <summary>The report service's catalogue: Ficha.xml (version 2) and Carta.doc, both of a print origin.</summary>
    Private Shared Function Catalogo(ByVal idOrigenImpresion As Integer) As DataSet
        ' The catalogue the service serves: two reports, both linked to one origin, plus the empty
        ' tables of its format.
        Dim servicio As New DataSet
        Dim informes = servicio.Tables.Add("Informes")
        ' The byte column comes first, so each Rows.Add passes the content as its first value.
        informes.Columns.Add("Informe", GetType(Byte()))
        ' The other columns are text, filled by position. For Ficha.xml the values set Informe,
        ' IdInforme 1, IdAplicacion 0, Version 2, Publicado 1 and Nombre; every later column stays
        ' empty.
        For Each c In "IdInforme,IdAplicacion,Version,Publicado,Nombre,InformeBeta,EjecucionPosteriorActualizacion,Descripcion,FechaActualizacion,IdClienteAplicacion,PermitePaginacion,Comprimido,FuncionExterna,Ensamblado,Clase,Funcion,EjecucionPosteriorGeneracion,GeneracionDatosEnvioCorreo,ReferenciasFuncionExterna,CodigoFuncionExterna,FormularioConfiguracion".Split(","c)
            informes.Columns.Add(c)
        Next
        ' Neither report is compressed nor filled by an external function.
        For Each c In {"Comprimido", "FuncionExterna"}
            ' Columns not given in Rows.Add take their DefaultValue, so both rows get "0" here.
            informes.Columns(c).DefaultValue = "0"
        Next
        ' Version 2 is newer than the version 1 that Informe stores locally, so an update replaces
        ' Ficha.xml's content with "<ficha v='2'/>".
        informes.Rows.Add(Text.Encoding.UTF8.GetBytes("<ficha v='2'/>"), 1, 0, 2, 1, "Ficha.xml")
        informes.Rows.Add(Text.Encoding.UTF8.GetBytes("carta"), 2, 0, 1, 1, "Carta.doc")
        ' Each link row gives its id, report id and origin; IdSociedad stays empty.
        servicio.Tables.Add("Informes_OrigenesImpresion").Columns.AddRange({New DataColumn("IdInformeOrigenImpresion"), New DataColumn("IdInforme"), New DataColumn("IdOrigenImpresion"), New DataColumn("IdSociedad")})
        servicio.Tables(1).Rows.Add(1, 1, idOrigenImpresion)
        servicio.Tables(1).Rows.Add(2, 2, idOrigenImpresion)
        servicio.Tables.Add("OrigenesImpresion").Columns.AddRange({New DataColumn("IdOrigenImpresion"), New DataColumn("Nombre"), New DataColumn("IdAplicacion")})
        ' The origin is named so that it can be matched to the one requested.
        servicio.Tables(2).Rows.Add(idOrigenImpresion, "Clientes", 0)
        ' Each of these tables is added empty with a single "Id" column.
        For Each t In {"Informes_OrigenesImpresion_TiposDato", "TiposDato", "Consultas", "Sustituciones", "TablasWord", "TablasWordPersonalizado", "Imagenes", "Parametros"}
            servicio.Tables.Add(t).Columns.Add("Id" & t)
        Next
        ' Filtros is empty, so an update leaves the origin with no filters
        ' (ImportacionDeInformesDelServicio checks 0 rows).
        servicio.Tables.Add("Filtros").Columns.Add("IdOrigenImpresionFiltro")
        Return servicio
    End Function

    ' The e-mail recipient queries of a print origin, brought up to date from the report service.
    <Test>
    Public Sub ConsultasDeEmail()
        ' The local copy of query 1, at version 1; the service's version is compared with this.
        Datos.Execute("up_in_OrigenesImpresionConsultasEmail_Insert", "@IdOrigenImpresionConsultaEmail", 1, "@IdOrigenImpresion", 1, "@Nombre", "Email de la empresa", "@Consulta", "SELECT Email FROM Empresas", "@Version", 1, "@Seleccionado", 1, "@VersionTexto", "1", "@SeleccionadoTexto", "Sí")
        Dim catalogo As New DataSet
        Dim consultas = catalogo.Tables.Add("ConsultasEmail")
        ' The ids and version are integers, so versions compare as numbers.
        For Each c In {"IdOrigenImpresionConsultaEmail", "IdOrigenImpresion", "Version"}
            consultas.Columns.Add(c, GetType(Integer))
        Next
        consultas.Columns.Add("Nombre")
        consultas.Columns.Add("Consulta")
        ' Query 1 has the same version as the local copy, so it shows "No" to update.
        consultas.Rows.Add(1, 1, 1, "Email de la empresa", "SELECT Email FROM Empresas")
        ' Query 2 is unknown locally (version 3), so it shows "Sí".
        consultas.Rows.Add(2, 1, 3, "Email del contacto", "SELECT Email FROM Contactos")
        ' Query 3 belongs to origin 2, so the screen for origin 1 must not list it.
        consultas.Rows.Add(3, 2, 1, "Email del proveedor", "SELECT Email FROM Proveedores")
        ' From here the service is running, so it is stopped in Finally even when an assertion
        ' fails.
        Dim servidor = ServidorInformes(catalogo)
        Try
            Dim formulario As New InformesConsultasEmailModiForm With {.IdOrigenImpresion = 1, .MdiParent = Principal}
            formulario.Show()
            Application.DoEvents()
            ' The row name and its update flag are joined as "name:flag" to check both in order.
            Assert.That(Filas(formulario, "uxgrdInformes").Select(Function(r) CStr(r("NombreDisponible")) & ":" & CStr(r("ActualizarTexto"))), [Is].EqualTo({"Email de la empresa:No", "Email del contacto:Sí"}))

            Assert.That(Responde(Sub() Control(Of Button)(formulario, "uxbtnActualizar").PerformClick()), [Is].EqualTo({"Datos actualizados."}))
            ' After updating, origin 1 holds both queries; query 3 of origin 2 is not brought
            ' down.
            Assert.That(Datos.Select("up_in_OrigenesImpresionConsultasEmail_Select", "@IdOrigenImpresion", 1).Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Email de la empresa", "Email del contacto"}))
            ' Once brought down, neither query is newer than its local copy.
            Assert.That(Filas(formulario, "uxgrdInformes").Select(Function(r) r("ActualizarTexto")), [Is].EqualTo({"No", "No"}))
        Finally
            servidor.Detener()
        End Try
    End Sub
    ' A report's own type, among the types of its print origin.
    <Test>
    Public Sub TipoPropioDelInforme()
        ' Origin 1 has the types Facturas and Albaranes; Pedidos belongs to origin 2.
        Datos.Execute("up_in_OrigenesImpresion_Insert", "@IdOrigenImpresion", 1, "@Nombre", "Clientes")
        Datos.Execute("up_InformesPropiosTipos_Insert", "@IdTipoInformePropio", 1, "@IdOrigenImpresion", 1, "@Nombre", "Facturas")
        Datos.Execute("up_InformesPropiosTipos_Insert", "@IdTipoInformePropio", 2, "@IdOrigenImpresion", 1, "@Nombre", "Albaranes")
        Datos.Execute("up_InformesPropiosTipos_Insert", "@IdTipoInformePropio", 3, "@IdOrigenImpresion", 2, "@Nombre", "Pedidos")
        ' Links a report to origin 1 with type 1 and returns the new report id, which the screen
        ' opens.
        Dim idInforme = Inserta("up_In_Informes_OrigenesImpresion_TiposPropios_Insert", "@IdInforme", "@IdOrigenImpresion", 1, "@IdTipoInformePropio", 1)

        ' Id and origin are set before Show, so the combo loads that origin's types and the saved
        ' type.
        Dim modi As New InformesTiposModiForm With {.Id = idInforme, .IdOrigenImpresion = 1, .MdiParent = Principal}
        modi.Show()
        Application.DoEvents()
        Dim combo = Control(Of LabelCombo)(modi, "uxcmbTipoInforme")
        ' Only origin 1's types are offered; Pedidos, of origin 2, is left out.
        Assert.That(combo.ComboBox.Items.Cast(Of DataRowView)().Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Facturas", "Albaranes"}))
        ' The combo starts on the type saved with the link, 1.
        Assert.That(combo.Valor, [Is].EqualTo(1))
        ' Index -1 clears the choice, so the save below must fail with a warning.
        combo.ComboBox.SelectedIndex = -1
        Pulsa(modi, "uxToolStripButtonGuardar")
        Assert.That(Aviso(modi, combo), [Is].EqualTo("Por favor, introduzca un tipo de informe."))

        combo.Valor = 2
        Pulsa(modi, "uxToolStripButtonGuardar")
        ' The saved type is read back by report id, showing that the save wrote 2.
        Assert.That(Datos.SelectRegistro("up_In_Informes_OrigenesImpresion_TiposPropios_Select", "@IdInforme", idInforme)("IdTipoInformePropio"), [Is].EqualTo(2))
    End Sub
    ' With the version 2 engine (InformesImpresion3Form, Recursos.ImpresionInformes2), as the manual shipments'
    ' list opens it (UsarVersion2): a Word letter filled by its external function for each record.
    <Test>
    Public Sub CartaDeCadaRegistroConElMotorDeVersion2()
        ' @IdOrigenImpresion 190 is the origin the manual shipments' print screen must open with
        ' (checked below). The content holds two placeholders that CartaEnvioFichaAlumno fills
        ' from the shipment order.
        Informe("Carta.doc", "Carta de la ficha", "Ficha de xNombreAlumnox xPrimerApellidoAlumnox", "@FuncionExterna", 1, "@Ensamblado", "General.dll", "@Clase", "FuncionesExternas", "@Funcion", "CartaEnvioFichaAlumno",
                "@IdOrigenImpresion", 190)
        ' A manual shipment of a shipment order: its list carries the order's id, so the letter reads the student from the order.
        Dim orden = Inserta("up_cf_ContratosFormacionOrdenEnvioMateriales_Insert", "@IdContratoFormacionOrdenEnvioMaterial", "@NifAlumno", "-", "@NombreAlumno", "Ana", "@PrimerApellidoAlumno", "Pérez",
                            "@SegundoApellidoAlumno", "-", "@TelefonoFijoAlumno", "-", "@TelefonoMovilAlumno", "-", "@EmailAlumno", "-")
        ' The shipment points to the order inserted above, so the letter finds its student there.
        Inserta("up_cf_EnviosManuales_Insert", "@IdEnvioManuales", "@IdContratoFormacionOrdenEnvioMaterial", orden, "@NombreEnvio", "Ana")
        Dim lista = AbreDesdeMenu(Of Materiales.EnviosManualesForm)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        ' From this list the Informes button opens the version 2 screen, InformesImpresion3Form.
        Pulsa(lista, "uxToolStripButtonInformes")
        Dim formulario = Hijo(Of InformesImpresion3Form)()
        Assert.That(formulario.ImpresionInformes.IdOrigenImpresion, [Is].EqualTo(190))
        ' Visualizing runs the external function and writes the filled letter to the viewer's
        ' file.
        Control(Of Button)(formulario, "uxbtnVisualizar").PerformClick()
        Dim visor = Hijo(Of VisualizadorForm)()
        ' Named like the "Individual" files of the other engine: name, " - ", the record id 1,
        ' extension.
        Assert.That(IO.Path.GetFileName(visor.Ruta), [Is].EqualTo("Carta - 1.doc"))
        ' Both placeholders are replaced by the first name and surname stored in the order, with
        ' the text between them unchanged.
        Assert.That(IO.File.ReadAllText(visor.Ruta), [Is].EqualTo("Ficha de Ana Pérez"))
    End Sub

    ' Version 2 on a fresh data file: the reports that the manual shipments' print screen brings down with "Actualizar"
    ' (which send no print type) are printed one file a record.
    <Test>
    Public Sub InformesTraidosConElMotorDeVersion2()
        ' Two shipments with no order, ids 1 and 2 in a fresh table; the file names below carry
        ' these ids.
        For Each nombre In {"Ana", "Eva"}
            Inserta("up_cf_EnviosManuales_Insert", "@IdEnvioManuales", "@NombreEnvio", nombre)
        Next
        ' A catalogue for origin 190, the one this screen asks the service about.
        Dim servidor = ServidorInformes(Catalogo(190))
        Try
            Dim lista = AbreDesdeMenu(Of Materiales.EnviosManualesForm)()
            Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
            Pulsa(lista, "uxToolStripButtonInformes")
            Dim impresion = Hijo(Of InformesImpresion3Form)()
            ' EnDialogo runs the first action, which opens the modal update dialog, then the
            ' second one inside it. Pressing the dialog's own Actualizar brings both reports down.
            EnDialogo(Of InformesActualizacionForm)(Sub() Control(Of Button)(impresion, "uxbtnActualizar").PerformClick(),
                                                    Sub(dialogo) Responde(Sub() Control(Of Button)(dialogo, "uxbtnActualizar").PerformClick()))
            ' The letter alone, of the two reports brought down.
            Control(Of Button)(impresion, "uxbtnMarcarTodosNoInformes").PerformClick()
            ' FindIndex locates Carta.doc whatever the grid's order; only that row gets marked.
            SeleccionaFila(impresion, "uxgrdInformes", Filas(impresion, "uxgrdInformes").FindIndex(Function(r) CStr(r("Nombre")) = "Carta.doc"))
            Control(Of Button)(impresion, "uxbtnMarcarSiInformes").PerformClick()
            ' With no print type sent, the letter is still printed as one file per record.
            Control(Of Button)(impresion, "uxbtnVisualizar").PerformClick()
            ' One file per shipment, ids 1 and 2.
            Assert.That(Principal.MdiChildren.OfType(Of VisualizadorForm)().Select(Function(v) IO.Path.GetFileName(v.Ruta)), [Is].EquivalentTo({"Carta - 1.doc", "Carta - 2.doc"}))
        Finally
            servidor.Detener()
        End Try
    End Sub

    ' A report of the user's own, registered in the report service and added to the print screen.
    <Test>
    Public Sub InformePersonalizadoRegistradoEnElServicio()
        ' Origin 1 is the one AbreImpresion uses.
        Datos.Execute("up_in_OrigenesImpresion_Insert", "@IdOrigenImpresion", 1, "@Nombre", "Clientes")
        ' Data type 2's value column, IdEntidad, matches the column of the records.
        Datos.Execute("up_in_TiposDato_Insert", "@IdTipoDato", 2, "@Nombre", "Entidades", "@CampoValor", "IdEntidad")
        ' A unique template file; it is deleted in Finally.
        Dim plantilla = IO.Path.Combine(IO.Path.GetTempPath(), "Propio_" & Guid.NewGuid().ToString("N") & ".xml")
        IO.File.WriteAllText(plantilla, "<propio/>")
        ' An empty catalogue is enough: the service only has to take the new report.
        Dim servidor = ServidorInformes(New DataSet)
        Try
            Dim registros As New DataTable
            registros.Columns.Add("IdEntidad", GetType(Integer))
            registros.Rows.Add(8)
            Dim impresion = AbreImpresion(registros, "IdEntidad")
            ' The dialog for adding a custom report opens modally, so it is filled and saved
            ' inside EnDialogo.
            EnDialogo(Of InformesPersonalizadosModiForm)(Sub() Control(Of Button)(impresion, "uxbtnAñadirInformePersonalizado").PerformClick(),
                                                         Sub(dialogo)
                                                             Control(Of LabelText)(dialogo, "uxtxtInforme").Valor = plantilla
                                                             Control(Of LabelText)(dialogo, "uxtxtDescripcion").Valor = "Informe propio"
                                                             Pulsa(dialogo, "uxToolStripButtonGuardar")
                                                         End Sub)
            ' The report is stored locally under the template's file name only, not its full path.
            Dim local = Datos.SelectRegistro("up_in_Informes_Select", "@Nombre", IO.Path.GetFileName(plantilla))
            ' The stored content equals the template file's bytes read as UTF-8.
            Assert.That({local("Descripcion"), Text.Encoding.UTF8.GetString(CType(local("Informe"), Byte()))}, [Is].EqualTo({"Informe propio", "<propio/>"}))
            Dim catalogo As New DataSet
            ' Asks the service for its reports without content and reads the returned XML into a
            ' DataSet.
            catalogo.ReadXml(New IO.StringReader(New GalvaraInformes.GalvaraInformesSrv().ObtenerInformesSinBinarios(0, 1, 1, 0)))
            ' The service now lists exactly the registered report, under the same file name.
            Assert.That(catalogo.Tables("Informes").Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre")), [Is].EqualTo({IO.Path.GetFileName(plantilla)}))
        Finally
            servidor.Detener()
            ' The template is removed only after the service is stopped.
            IO.File.Delete(plantilla)
        End Try
    End Sub
    ' Barcode labels of records, printed through the basic print screen.
    <Test>
    Public Sub EtiquetasDeCodigoDeBarras()
        ' Informe makes it the only report, so it is the only one the basic screen lists.
        Informe("Etiquetas.rpt", "Etiquetas de cajas", "informe")
        ' Two owners, 11 and 12; the descriptions split on "#" into "Caja A" and "Caja B", in the
        ' same order as the ids.
        Dim etiquetas As New ImprimirCodigoBarras With {.IdTipoPropietario = 5, .CadenaIdsPropietarios = "11,12", .CadenaDescripcion = "Caja A#Caja B", .CampoValorId = "CodigoBarrasPropio", .MdiParent = Principal}
        etiquetas.Show()
        ' The quantity applies to each label: 2 copies per owner.
        Control(Of LabelNumeric)(etiquetas, "uxnudCantidad").Valor = 2
        Control(Of Button)(etiquetas, "uxbtnImprimir").PerformClick()

        Dim basico = Hijo(Of InformesImpresionBasicoForm)()
        Assert.That(Filas(basico, "uxgrdInformes").Select(Function(r) r("Descripcion")), [Is].EqualTo({"Etiquetas de cajas"}))
        ' The basic screen prints through an inner InformesImpresion2Form, whose engine holds the
        ' data.
        Dim motor = basico.myInformesImpresion2Form.ImpresionInformes
        ' Each owner becomes one source row with its description and quantity, e.g. "Caja A" with
        ' 2.
        Assert.That(motor.DataTableElementosOrigen.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("CodigoDescripcion")) & "x" & CStr(r("CantidadEtiquetas"))), [Is].EqualTo({"Caja Ax2", "Caja Bx2"}))
        ' 2 owners times 2 copies gives 4 rows in the labels table.
        Assert.That(motor.DataSet.Tables("DataTableEtiquetas").Rows.Count, [Is].EqualTo(4))
    End Sub
    ' The reports of each record sent by e-mail through Outlook's stand-in, one e-mail an address.
    <Test>
    Public Sub EnvioPorEmailDeCadaRegistro()
        Informe("Ficha.xml", "Ficha del cliente", "<ficha/>")
        ' The mail folder is cleared first, so only this test's messages are read.
        Dim correo = IO.Path.Combine(Recursos.Declaraciones.GLOBAL_Ruta, "Correo")
        If IO.Directory.Exists(correo) Then IO.Directory.Delete(correo, True)
        Dim registros As New DataTable
        registros.Columns.Add("IdEntidad", GetType(Integer))
        registros.Columns.Add("Email")
        ' Each record carries its own address in the Email column.
        registros.Rows.Add(12, "ana@example.com")
        registros.Rows.Add(15, "luis@example.com")
        Dim impresion = AbreImpresion(registros, "IdEntidad")
        ' Names the column the engine takes each record's address from.
        impresion.ImpresionInformes.CampoValorEmail = "Email"
        ' Sending without preview runs the whole send with no screen to answer.
        Control(Of CheckBox)(impresion, "uxchkEnviarSinVisualizar").Checked = True
        Control(Of Button)(impresion, "uxbtnEnviarEmail").PerformClick()

        ' The first four lines of each message file are its status, recipient, subject and
        ' attachment, joined with "|".
        Dim enviados = IO.Directory.GetFiles(correo).Select(Function(f) String.Join("|", IO.File.ReadAllLines(f).Take(4)))
        ' One message per record and address; the subject is the report description and the
        ' attachment that record's file, e.g. "Ficha - 12.xml".
        Assert.That(enviados, [Is].EquivalentTo({"Enviado|Para: ana@example.com|Asunto: Ficha del cliente|Adjunto: Ficha - 12.xml", "Enviado|Para: luis@example.com|Asunto: Ficha del cliente|Adjunto: Ficha - 15.xml"}))
    End Sub
    ' The record's files go with its report: one kept on FTP (a server of this machine's) comes from the server.
    <Test>
    Public Sub EnvioPorEmailConArchivoEnFtp()
        Informe("Ficha.xml", "Ficha del cliente", "<ficha/>")
        Dim correo = IO.Path.Combine(Recursos.Declaraciones.GLOBAL_Ruta, "Correo")
        If IO.Directory.Exists(correo) Then IO.Directory.Delete(correo, True)
        ' Creating root/1 also creates root; Parent then gives the root the FTP server serves.
        Dim raiz = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "Ftp_" & Guid.NewGuid().ToString("N"), "1")).Parent.FullName
        ' The file sits under folder "1", matching the /1/ path stored as the file's FTP address.
        IO.File.WriteAllText(IO.Path.Combine(raiz, "1", "cv.txt"), "Currículum de Ana")
        ' A free port is found as in ServidorInformes and released for the FTP server.
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto As Integer = CType(libre.LocalEndpoint, Net.IPEndPoint).Port, servidor As String = "127.0.0.1:" & puerto
        libre.Stop()
        Dim ftp = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & puerto & " -d """ & raiz & """ -u luis -P clave") With {.UseShellExecute = False, .RedirectStandardError = True})
        Try
            ' The server takes time to start, so Espera polls until a connection succeeds. A
            ' SocketException means it is not listening yet.
            Espera(Function()
                       Try
                           Using New Net.Sockets.TcpClient("127.0.0.1", puerto)
                           End Using
                           Return True
                       Catch ex As Net.Sockets.SocketException
                           Return False
                       End Try
                   End Function)
            ' As the files' screen saves a file kept on FTP.
            Datos.Execute("up_Archivos_Insert", "@IdArchivo", 1, "@Nombre", "Currículum", "@Documento", "cv.txt", "@ModoTrabajo", 1, "@ModoGuardado", 4,
                          "@DireccionFtp", "ftp://" & servidor & "/1/", "@ServidorFtp", servidor, "@UsuarioFtp", "luis", "@ContrasenaFtp", "clave")
            ' Links the file to owner type 11 and owner 12, the same type and id as the record
            ' sent below.
            Datos.Execute("up_Archivos_Propietarios_Insert", "@IdArchivoPropietario", 0, "@IdArchivo", 1, "@IdTipoPropietario", 11, "@IdPropietario", 12)
            Dim registros As New DataTable
            registros.Columns.Add("IdEntidad", GetType(Integer))
            registros.Columns.Add("Email")
            registros.Rows.Add(12, "ana@example.com")
            ' Owner type 11 is passed so the engine finds the files of owner 12.
            Dim impresion = AbreImpresion(registros, "IdEntidad", 11)
            impresion.ImpresionInformes.CampoValorEmail = "Email"
            ' Without this flag the record's files would not be attached.
            impresion.ImpresionInformes.IncluirAdjuntosModuloArchivos = True
            Control(Of CheckBox)(impresion, "uxchkEnviarSinVisualizar").Checked = True
            Control(Of Button)(impresion, "uxbtnEnviarEmail").PerformClick()

            Dim adjuntos = IO.Directory.GetFiles(correo).SelectMany(Function(f) IO.File.ReadAllLines(f)).Where(Function(l) l.StartsWith("Adjunto: "))
            ' The message carries the FTP file and the record's report.
            Assert.That(adjuntos, [Is].EquivalentTo({"Adjunto: cv.txt", "Adjunto: Ficha - 12.xml"}))
            ' The attachment was downloaded to the Adjuntos temporary folder with the server's
            ' content.
            Assert.That(IO.File.ReadAllText(IO.Path.Combine(Comun.WindowsAPI.CogerCarpetaTemporalGalvara(), "Adjuntos", "cv.txt")), [Is].EqualTo("Currículum de Ana"))
        Finally
            ' Kill, then WaitForExit, so the server has ended before its folder is deleted.
            ftp.Kill()
            ftp.WaitForExit()
            IO.Directory.Delete(raiz, True)
        End Try
    End Sub
    ' The import screen, opened by its caller on a print origin, brings the origin's reports up to date
    ' from the report service.
    <Test>
    Public Sub ImportacionDeInformesDelServicio()
        ' Without an origin the screen only reports that none was given.
        Assert.That(Responde(Sub() Call New InformesImportacionForm With {.MdiParent = Principal}.Show()), [Is].EqualTo({"No se ha especificado el IdOrigenImpresion."}))
        Informe("Ficha.xml", "Ficha del cliente", "<ficha/>")
        ' Report 1 is linked to origin 1 locally at version 1, the version Informe stores.
        Datos.Execute("up_in_Informes_OrigenesImpresion_Insert", "@IdInformeOrigenImpresion", 1, "@IdInforme", 1, "@IdOrigenImpresion", 1)
        ' A local filter of origin 1; the catalogue has none, so the update must remove it.
        Datos.Execute("up_in_OrigenesImpresion_Filtros_Insert", "@IdOrigenImpresionFiltro", 1, "@IdOrigenImpresion", 1, "@Nombre", "País")
        Dim servidor = ServidorInformes(Catalogo(1))
        Try
            Dim formulario As New InformesImportacionForm With {.IdOrigenImpresion = 1, .MdiParent = Principal}
            formulario.Show()
            Application.DoEvents()
            ' Before updating only the local report is listed.
            Assert.That(Filas(formulario, "uxgrdInformes").Select(Function(r) r("Nombre")), [Is].EqualTo({"Ficha.xml"}))
            ' Visible while the service has newer reports for origin 1: Ficha.xml at version 2 and
            ' the new Carta.doc.
            Assert.That(Control(Of Label)(formulario, "uxlblActualizaciones").Visible, [Is].True)

            ' Captured inside the dialog, because the message appears there.
            Dim textos As List(Of String) = Nothing
            EnDialogo(Of InformesActualizacionForm)(Sub() Control(Of Button)(formulario, "uxbtnActualizar").PerformClick(),
                                                    Sub(dialogo) textos = Responde(Sub() Control(Of Button)(dialogo, "uxbtnActualizar").PerformClick()))
            ' 2 updated: Ficha.xml replaced and Carta.doc added; nothing is removed.
            Assert.That(textos, [Is].EqualTo({"Se han actualizado 2 y se han eliminado 0 informes."}))
            ' The origin's own row is not duplicated by the update.
            Assert.That(Datos.Select("up_in_OrigenesImpresion_Select", "@IdOrigenImpresion", 1).Rows.Count, [Is].EqualTo(1))
            ' The list shows both reports with the service's versions.
            Assert.That(Filas(formulario, "uxgrdInformes").Select(Function(r) CStr(r("Nombre")) & ":" & CStr(r("Version"))), [Is].EqualTo({"Ficha.xml:2", "Carta.doc:1"}))
            ' Report 1 keeps its id but now holds the service's content.
            Assert.That(Text.Encoding.UTF8.GetString(CType(Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", 1)("Informe"), Byte())), [Is].EqualTo("<ficha v='2'/>"))
            ' The origin's filters now match the catalogue's empty Filtros table.
            Assert.That(Datos.Select("up_in_OrigenesImpresion_Filtros_Select", "@IdOrigenImpresion", 1).Rows.Count, [Is].EqualTo(0))
            ' Hidden once nothing is left to update.
            Assert.That(Control(Of Label)(formulario, "uxlblActualizaciones").Visible, [Is].False)
        Finally
            servidor.Detener()
        End Try
    End Sub
    ' On a fresh data file: the curricula's print screen, as their list opens it, brings its reports down with
    ' "Actualizar"; a new report is neither default nor custom, so each shows its mark (none read a default of no value).
    <Test>
    Public Sub InformesNuevosTraidosPorLaPantallaDeImpresion()
        ' The log's current length is noted, so only text added during this test is checked at the
        ' end.
        Dim errores = IO.Path.Combine(Recursos.Declaraciones.GLOBAL_Ruta, "Errores.log")
        Dim anotados = If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Length
        ' The reports of this catalogue appear only if the curricula's screen asks for origin 58.
        Dim servidor = ServidorInformes(Catalogo(58))
        Try
            Dim lista = AbreDesdeMenu(Of CurriculumsForm)()
            Busca(lista)
            Pulsa(lista, "uxToolStripButtonInformes")
            Dim impresion = Hijo(Of InformesImpresion2Form)()
            ' The screen's own checks with the service, on their threads, end before it stops: the first finds the two reports.
            Espera(Function() impresion.ResaltarBotonActualizacion)
            EnDialogo(Of InformesActualizacionForm)(Sub() Control(Of Button)(impresion, "uxbtnActualizar").PerformClick(),
                                                    Sub(dialogo) Responde(Sub() Control(Of Button)(dialogo, "uxbtnActualizar").PerformClick()))
            ' Waiting for the highlight to clear makes sure the checks have ended before the
            ' service is stopped in Finally.
            Espera(Function() Not impresion.ResaltarBotonActualizacion)
            ' A report brought down fresh is neither default nor custom, so both show "No".
            Assert.That(Filas(impresion, "uxgrdInformes").Select(Function(r) r("Nombre").ToString() & ":" & r("Imprimir").ToString()), [Is].EquivalentTo({"Ficha.xml:No", "Carta.doc:No"}))
            ' Substring(anotados) keeps only the text added during this test, which must be empty.
            Assert.That(If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Substring(anotados), [Is].Empty)
        Finally
            servidor.Detener()
        End Try
    End Sub
    ' For records with no owner type: a send configuration that includes attachments is saved and listed.
    <Test>
    Public Sub ConfiguracionDeEnviosConAdjuntosSinTipoPropietario()
        ' Origin 1 is the one AbreImpresion uses.
        Datos.Execute("up_in_OrigenesImpresion_Insert", "@IdOrigenImpresion", 1, "@Nombre", "Clientes")
        Dim registros As New DataTable
        registros.Columns.Add("IdSociedad", GetType(Integer))
        registros.Rows.Add(4)
        ' No owner type is passed, so it stays 0.
        Dim impresion = AbreImpresion(registros, "IdSociedad")
        Control(Of CheckBox)(impresion, "uxchkPrueba").Checked = True
        Control(Of CheckBox)(impresion, "uxchkPlantilla").Checked = True
        ' The same route to the send configurations as in ConfiguracionDeEnvios.
        Dim lista = Elige(Of InformesConfiguracionEnviosForm)(impresion, "uxfndPlantilla")

        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of InformesConfiguracionEnviosModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Facturas a clientes"
        Control(Of LabelText)(modi, "uxtxtAsunto").Valor = "Su factura"
        ' Attachments are requested with no owner type and no file type chosen.
        Control(Of CheckBox)(modi, "uxchkIncluirAdjuntos").Checked = True
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        ' The configuration is saved and appears in the list with its subject.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Asunto")), [Is].EqualTo({"Su factura"}))
    End Sub
End Class
