Imports NUnit.Framework
Imports Recursos
Imports Recursos.Comun
Imports General

' G64-G71, G100, G101: reports, printing and external functions, on the stand-in database.
<TestFixture>
Public Class GeneralInformesTests
    Inherits Pantallas

    ''' <summary>Runs an action and gives the texts of the message boxes it showed, closing each.</summary>
    Private Shared Function Mensajes(ByVal accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        Using reloj As New Timer With {.Interval = 100}
            AddHandler reloj.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                           textos.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                                           f.Close()
                                       Next
                                   End Sub
            reloj.Start()
            accion()
            Application.DoEvents()
        End Using
        Return textos
    End Function

    ''' <summary>Adds a report to the catalogue through its own procedure.</summary>
    Private Shared Function Informe(ByVal nombre As String, ByVal descripcion As String, ByVal contenido As String, ParamArray otros() As Object) As Integer
        Dim gestor As New Datos.GestorParametros
        gestor.Add("@IdInforme", 0, ParameterDirection.InputOutput)
        gestor.Add("@Nombre", nombre)
        gestor.Add("@Descripcion", descripcion)
        gestor.Add("@Informe", Text.Encoding.UTF8.GetBytes(contenido))
        gestor.Add("@Version", 1)
        gestor.Add("@Predeterminado", 1)
        gestor.Add("@Personalizado", 0)
        gestor.Add("@PermitePaginacion", 1)
        gestor.Add("@Comprimido", 0)
        gestor.Add("@FuncionExterna", 0)
        gestor.Add("@TipoImpresion", "Individual")
        For i As Integer = 0 To otros.Length - 2 Step 2
            gestor.Add(CStr(otros(i)), otros(i + 1))
        Next
        Return CInt(Datos.Execute("up_in_Informes_Insert", gestor))
    End Function

    ''' <summary>The print screen as its callers open it, on records of an origin.</summary>
    Private Function AbreImpresion(ByVal registros As DataTable, ByVal campoId As String, Optional ByVal idTipoPropietario As Integer = 0) As InformesImpresion2Form
        Datos.Execute("up_Configuracion_Insert", "@Nombre", "IdClienteAplicacionDistribucion", "@Valor", 7)
        Dim formulario As New InformesImpresion2Form
        formulario.ImpresionInformes = New ImpresionInformes
        formulario.ImpresionInformes.IdOrigenImpresion = 1
        formulario.ImpresionInformes.DataTableElementosOrigen = registros
        formulario.ImpresionInformes.CampoValorId = campoId
        formulario.ImpresionInformes.CampoIdentificador = campoId
        formulario.ImpresionInformes.IdTipoPropietario = idTipoPropietario
        formulario.NoComprobarActualizaciones = True
        formulario.MostrarOpcionesInformesPersonalizados = True
        formulario.MdiParent = Principal
        formulario.Show()
        Application.DoEvents()
        Return formulario
    End Function

    <Test>
    Public Sub CatalogoDeInformes()
        Informe("Clientes.xml", "Listado de clientes", "<clientes/>", "@InformeBeta", Text.Encoding.UTF8.GetBytes("<beta/>"))
        Informe("Facturas.xml", "Listado de facturas", "<facturas/>")
        Dim lista = AbreDesdeMenu(Of InformesForm)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Clientes.xml", "Facturas.xml"}))

        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "facturas.xml"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Descripcion")), [Is].EqualTo({"Listado de facturas"}))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonVer")
        Assert.That(Control(Of LabelText)(Hijo(Of InformesModiForm)(), "uxtxtNombre").Valor, [Is].EqualTo("Facturas.xml"))

        Pulsa(lista, "uxToolStripButtonVisualizar")
        Assert.That(IO.File.ReadAllText(Hijo(Of VisualizadorForm)().Ruta), [Is].EqualTo("<facturas/>"))
        Assert.That(Mensajes(Sub() Pulsa(lista, "uxToolStripButtonVisualizarBeta")), [Is].EqualTo({"Este registro no tiene un informe beta asociado."}))
    End Sub

    <Test>
    Public Sub VisualizarInformePorRegistro()
        Informe("Ficha.xml", "Ficha del cliente", "<ficha/>")
        Dim registros As New DataTable
        registros.Columns.Add("IdEntidad", GetType(Integer))
        registros.Rows.Add(12)
        registros.Rows.Add(15)
        Dim impresion = AbreImpresion(registros, "IdEntidad")
        Assert.That(Filas(impresion, "uxgrdInformes").Select(Function(r) r("Imprimir")), [Is].EqualTo({"Sí"}))

        Control(Of Button)(impresion, "uxbtnVisualizar").PerformClick()
        Dim visores = Principal.MdiChildren.OfType(Of VisualizadorForm)().Select(Function(v) IO.Path.GetFileName(v.Ruta))
        Assert.That(visores, [Is].EquivalentTo({"Ficha - 12.xml", "Ficha - 15.xml"}))
        SeleccionaFila(impresion, "uxgrdInformes", 0)
        Assert.That(Mensajes(Sub() Control(Of Button)(impresion, "uxbtnModificarInformePersonalizado").PerformClick()), [Is].EqualTo({"Por favor seleccione un registro de informe personalizado."}))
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

    ' G100 through G101: a report whose external function imports a Facturae invoice as a supplier's.
    <Test>
    Public Sub FuncionExternaImportaFacturae()
        Informe("Factura.xml", "Importar Facturae", FacturaElectronica, "@FuncionExterna", 1, "@Ensamblado", "General.dll", "@Clase", "FuncionesExternas", "@Funcion", "ImportarFacturae")
        Dim registros As New DataTable
        registros.Columns.Add("IdEntidad", GetType(Integer))
        registros.Rows.Add(3)
        Control(Of Button)(AbreImpresion(registros, "IdEntidad"), "uxbtnVisualizar").PerformClick()

        Dim factura As DataRow = Datos.SelectRegistro("up_FacturasProveedores_Select", "@NumeroFacturaCompleto", "F-7")
        Assert.That({factura("DocumentoSociedad"), factura("RazonSocialSociedad"), factura("DocumentoCliente"), factura("PaisClienteISO2")}, [Is].EqualTo({"B11111111", "Proveedor SL", "B22222222", "ES"}))
        Dim linea As DataRow = Datos.SelectRegistro("up_FacturasProveedoresLineas_Select", "@IdFacturaProveedor", factura("IdFacturaProveedor"))
        Assert.That({linea("Concepto"), linea("PorcentajeIVAYRecargo")}, [Is].EqualTo({"Curso", "21.00"}))
    End Sub
    ' G67: the print screen picks a send configuration that its list screen adds.
    <Test>
    Public Sub ConfiguracionDeEnvios()
        Datos.Execute("up_in_OrigenesImpresion_Insert", "@IdOrigenImpresion", 1, "@Nombre", "Clientes")
        Datos.Execute("up_Configuracion_Insert", "@Nombre", "InformesFuncionalidadPrueba", "@Valor", 1)
        Datos.Execute("up_ArchivosTipos_Insert", "@IdArchivoTipo", 3, "@IdTipoPropietario", 5, "@Nombre", "Facturas enviadas")
        Dim registros As New DataTable
        registros.Columns.Add("IdEntidad", GetType(Integer))
        registros.Rows.Add(4)
        Dim impresion = AbreImpresion(registros, "IdEntidad", 5)
        Control(Of CheckBox)(impresion, "uxchkPlantilla").Checked = True
        CType(Control(Of LabelBuscar)(impresion, "uxfndPlantilla").Controls.Find("uxbtnBuscador", True).Single(), Button).PerformClick()
        Dim lista = Hijo(Of InformesConfiguracionEnviosForm)()

        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of InformesConfiguracionEnviosModiForm)()
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Dim errores = CType(modi.GetType().GetProperty("uxErrorProvider", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(modi), ErrorProvider)
        Assert.That(errores.GetError(Control(Of LabelText)(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Facturas a clientes"
        Control(Of LabelText)(modi, "uxtxtAsunto").Valor = "Su factura"
        Control(Of CheckBox)(modi, "uxchkAsignarAlRegistro").Checked = True
        Control(Of LabelCombo)(modi, "uxcmbAsignarAlRegistroTipo").Valor = 3
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Asunto")), [Is].EqualTo({"Su factura"}))

        SeleccionaFila(lista, "uxgrd", 0)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Control(Of DataGridView)(lista, "uxgrd"), {New DataGridViewCellEventArgs(0, 0)})
        Assert.That(impresion.ImpresionInformes.IdConfiguracionEnvios, [Is].EqualTo(1))
        Assert.That(impresion.ImpresionInformes.IdArchivoTipo, [Is].EqualTo(3))
    End Sub
End Class
