Imports NUnit.Framework
Imports Recursos
Imports Materiales

' Material shipments, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class MaterialesTests
    Inherits Pantallas

    ''' <summary>The first teaching material, with its type; a material with no name is refused.</summary>
    <Test>
    Public Sub MaterialDidactico()
        ' Inserta hands back the new type's key. No other type of this definition is inserted
        ' here, so the material screen is expected to preselect this one in its type combo.
        Dim libro = Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", CInt(RecursosCF.ComunCF.Datos.TipoDefinicion.TiposMateriales), "@Nombre", "Libro")
        Dim modi = AbreDesdeMenu(Of MaterialesModiForm)()
        Assert.That(Control(Of ComboBox)(modi, "uxComboBoxTipo").SelectedValue, [Is].EqualTo(libro))

        ' The first save has an empty name. Acepta answers any message box the save raises, and
        ' the refusal then shows as the error provider's text beside the name box.
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(Aviso(modi, Control(Of TextBox)(modi, "uxTextBoxNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))

        ' With a code and a name filled in, saving closes the screen, and the row is read back by
        ' its code "M-1".
        Control(Of TextBox)(modi, "uxTextBoxCodigo").Text = "M-1"
        Control(Of TextBox)(modi, "uxTextBoxNombre").Text = "Cocina básica"
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(modi.IsDisposed, [Is].True)
        Dim material = Comun.Datos.SelectRegistro("up_cf_Materiales_Select", "@Codigo", "M-1")
        ' Name and type are compared together. The type is the preselected key, because the combo
        ' was never changed.
        Assert.That({material("Nombre"), material("IdTipoMaterial")}, [Is].EqualTo({"Cocina básica", libro}))
    End Sub

    ''' <summary>The first material type of the manuals.</summary>
    <Test>
    Public Sub TipoDeMaterial()
        ' This material type is entered through LabelText.Valor rather than a TextBox, and is
        ' later found by its name, "Cuaderno".
        Dim modi = AbreDesdeMenu(Of TiposMaterialesModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombreTipo").Valor = "Cuaderno"
        Control(Of LabelText)(modi, "uxtxtComentarios").Valor = "De ejercicios"
        Acepta(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
        ' A disposed screen means the save went through without a warning keeping it open.
        Assert.That(modi.IsDisposed, [Is].True)
        Dim tipo = Comun.Datos.SelectRegistro("up_fx_TiposMateriales_Select", "@NombreTipo", "Cuaderno")
        Assert.That(tipo("Comentarios"), [Is].EqualTo("De ejercicios"))
    End Sub

    ''' <summary>A contract with its student's address, the address types (the first one is relabelled "Otra"), a
    ''' shipment type and two manuals, one of them a semester material of the contract for that type.</summary>
    Private myMensajeria As Integer

    ''' <summary>
    ''' Seeds the data the shipment tests share and returns the contract's key. It also sets
    ''' myMensajeria, so it must run before any test reads that field. The contract's student fields
    ''' are what the order screen is expected to copy when address type 140 is chosen.
    ''' </summary>
    Private Function Siembra() As Integer
        Dim contrato = Inserta("up_cf_ContratosFormacion_Insert", "@IdContratoFormacion", "@DenominacionContratoFormacion", "CF-7", "@TutorizacionAlumnosCF", "CF-7",
                               "@ApellidosNombreAlumno", "Pérez, Ana", "@DireccionAlumno", "Rúa Nova 2", "@PoblacionAlumno", "Lugo", "@CodPoblacionAlumno", "27028",
                               "@CPAlumno", "27001", "@IdProvinciaAlumno", 27, "@PaisAlumno", "España", "@CodigoPaisAlumno", "ES", "@TelefonoMovilAlumno", "600000000", "@TelefonoFijoAlumno", "")
        ' This type of definition 31 gets a generated key before the fixed-key type 140 is added
        ' under the same definition.
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 31, "@Nombre", "-")
        ' Execute with an explicit key fixes the "Alumno" address type at 140, so tests can set
        ' the combo to that number directly.
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 140, "@IdTipoDefinicion", 31, "@Nombre", "Alumno")
        ' The generated key of the shipment type is kept in the field, because the tests compare
        ' stored shipment types against it.
        myMensajeria = Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 23, "@Nombre", "Mensajería")
        ' Manuals are added with fixed keys 1 and 2, so saved lines can be compared as "1x1" and
        ' "2x2" by manual key and quantity.
        Comun.Datos.Execute("up_fx_Manuales_Insert", "@IdManual", 1, "@NumeroNombre", "1 Cocina", "@Nombre", "Cocina")
        Comun.Datos.Execute("up_fx_Manuales_Insert", "@IdManual", 2, "@NumeroNombre", "2 Sala", "@Nombre", "Sala")
        ' OrdenDeEnvio expects a "Cocinax1" line that no step adds by hand. It is expected to come
        ' from this contract's semester material for the Mensajería type once that type is added
        ' to the order.
        Inserta("up_cf_MaterialesSemestre_Insert", "@IdMaterialSemestre", "@IdContratoFormacion", contrato, "@IdTipoEnvio", myMensajeria, "@IdManual", 1, "@Manual", "Cocina")
        Return contrato
    End Function

    ''' <summary>A shipment order of a contract with its shipment type, its materials and the student's address.</summary>
    <Test>
    Public Sub OrdenDeEnvio()
        ' Siembra runs first so the contract exists and myMensajeria holds its key.
        Dim contrato = Siembra()
        Dim lista = AbreDesdeMenu(Of OrdenEnvioMaterialesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim orden = Hijo(Of OrdenEnvioMaterialesModiForm)()
        ' Elige clicks the contract finder's button and returns the contracts list it opens as an
        ' MDI child.
        Dim contratos = Elige(Of TeldaVan.ContratosFormacionForm)(orden, "uxfndContratoFormacion")
        Control(Of Button)(contratos, "uxbtnBuscar").PerformClick()
        ' The contracts search fills its grid in the background. Espera polls for up to ten
        ' seconds until a row exists, because SeleccionaFila needs row 0.
        Espera(Function() Control(Of DataGridView)(contratos, "uxgrdContratos").RowCount > 0)
        SeleccionaFila(contratos, "uxgrdContratos", 0)
        ' Handing the current row back fills the order's contract finder, which then shows the
        ' contract's denomination "CF-7".
        contratos.SeleccionaRegistroActual()
        Assert.That(Control(Of LabelBuscar)(orden, "uxfndContratoFormacion").TextoTextBox, [Is].EqualTo("CF-7"))
        ' Choosing address type 140 ("Alumno") copies the student's name, "Pérez, Ana", into the
        ' shipment name.
        Control(Of LabelCombo)(orden, "uxcmbTipoDireccionEnvio").Valor = 140
        Assert.That(Control(Of LabelText)(orden, "uxtxtNombreEnvio").Valor, [Is].EqualTo("Pérez, Ana"))
        Control(Of LabelCombo)(orden, "uxcmbTipoEnvio").Valor = myMensajeria
        ' Adding the Mensajería type is the step that brings in the semester material "Cocina"
        ' with quantity 1.
        Control(Of Button)(orden, "uxbtnAñadirTipoEnvio").PerformClick()
        Dim material = Control(Of LabelBuscar)(orden, "uxfndManual")
        CType(material.Controls.Find("uxbtnBuscador", True).Single(), Button).PerformClick()
        Dim manuales = Hijo(Of MaterialesTelrivelForm)()
        Control(Of Button)(manuales, "uxbtnBuscar").PerformClick()
        ' Row 1 is the second manual listed; the saved lines later show it as manual 2.
        SeleccionaFila(manuales, "uxgrd", 1)
        manuales.SeleccionaRegistroActual()
        Control(Of LabelNumeric)(orden, "uxnudCantidad").Valor = 2
        Control(Of Button)(orden, "uxbtnAñadirManual").PerformClick()
        ' Manual 2 is chosen again to add a duplicate line.
        material.Valor = 2
        ' Adding the same manual twice raises exactly one message box. The grid below keeps a
        ' single "2 Sala" line with quantity 2, so the duplicate is neither added nor merged.
        Assert.That(Acepta(Sub() Control(Of Button)(orden, "uxbtnAñadirManual").PerformClick()), [Is].EqualTo(1))
        ' Before saving, the hand-added line shows the picker's text "2 Sala", which is the
        ' manual's NumeroNombre.
        Assert.That(Filas(orden, "uxgrdManuales").Select(Function(r) r("Manual") & "x" & r("Cantidad")), [Is].EqualTo({"Cocinax1", "2 Salax2"}))
        Control(Of Button)(orden, "uxbtnGuardar").PerformClick()
        Assert.That(orden.IsDisposed, [Is].True)
        ' No search is clicked, yet the list must hold exactly this one order after the save, so
        ' Single fails on zero or several rows.
        Dim fila = Filas(lista, "uxgrd").Single()
        Assert.That({fila("IdContratoFormacion"), fila("IdTipoDireccionEnvio")}, [Is].EqualTo({contrato, 140}))
        ' The saved lines are read by the order's key and compared by manual key and quantity.
        Dim lineas = Comun.Datos.Select("up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Select", "@IdContratoFormacionOrdenEnvioMaterial", fila("IdContratoFormacionOrdenEnvioMaterial"))
        Assert.That(lineas.Rows.Cast(Of DataRow)().Select(Function(r) r("IdManual") & "x" & r("Cantidad")), [Is].EqualTo({"1x1", "2x2"}))
        ' This select takes no parameter and returns every order's shipment types. Only one order
        ' exists here, so a single Mensajería row is expected.
        Assert.That(Comun.Datos.Select("up_cf_ContratosFormacionOrdenEnvioMateriales_TiposEnvios_Select").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdTipoEnvio"))), [Is].EqualTo({myMensajeria}))
        ' Opened again, its materials and shipment type show their names.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim abierta = Hijo(Of OrdenEnvioMaterialesModiForm)()
        ' Reopened, the second line reads "Sala" rather than "2 Sala", so the names come back from
        ' the stored data and not from the picker's earlier text.
        Assert.That(Filas(abierta, "uxgrdManuales").Select(Function(r) r("Manual") & "x" & r("Cantidad")).Concat(Filas(abierta, "uxgrdTiposEnvio").Select(Function(r) r("TipoEnvio").ToString())), [Is].EqualTo({"Cocinax1", "Salax2", "Mensajería"}))
        abierta.Close()

        ' The order's "Realizar envío" saves a shipment with the order's types and materials, by their names.
        SeleccionaFila(lista, "uxgrd", 0)
        ' "Realizar envío" on the selected order opens a manual shipment screen filled with that
        ' order's materials and shipment type.
        Pulsa(lista, "uxToolStripButtonRealizarEnvio")
        Dim envio = Hijo(Of EnviosManualesModiForm)()
        Assert.That(Filas(envio, "uxgrdManuales").Select(Function(r) r("Manual") & "x" & r("Cantidad")).Concat(Filas(envio, "uxgrdTiposEnvio").Select(Function(r) r("TipoEnvio").ToString())), [Is].EqualTo({"Cocinax1", "Salax2", "Mensajería"}))
        ' Without a checked dispatch date the save is refused, as EnvioManual shows.
        Control(Of LabelDate)(envio, "uxpckFechaExpedicion").DateChecked = True
        Control(Of Button)(envio, "uxbtnGuardar").PerformClick()
        ' This shipment is the only one, so the unfiltered select holds only its lines. CInt on
        ' both columns gives "2x2" whatever numeric type the quantity column has.
        Assert.That(Comun.Datos.Select("up_cf_EnviosManualesLineas_Select").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdManual")) & "x" & CInt(r("Cantidad"))), [Is].EqualTo({"1x1", "2x2"}))
        Assert.That(Comun.Datos.Select("up_cf_EnviosManuales_TiposEnvios_Select").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdTipoEnvio"))), [Is].EqualTo({myMensajeria}))
    End Sub

    ''' <summary>The labels of an order through General's report engine, and its mail boxes in Excel's stand-in.</summary>
    <Test>
    Public Sub EtiquetasYBuzones()
        ' The order references contract 7, and the manual shipment is tied to it through the
        ' order's returned key.
        Dim orden = Inserta("up_cf_ContratosFormacionOrdenEnvioMateriales_Insert", "@IdContratoFormacionOrdenEnvioMaterial", "@IdContratoFormacion", 7, "@NombreEnvio", "Pérez, Ana")
        Inserta("up_cf_EnviosManuales_Insert", "@IdEnvioManuales", "@IdContratoFormacionOrdenEnvioMaterial", orden, "@Telefono", "600000000", "@NombreEnvio", "Ana",
                "@Alumno", "Pérez, Ana", "@DireccionEnvio", "Rúa Nova 2", "@CodigoPostalEnvio", "27001", "@PoblacionEnvio", "Lugo", "@OcupacionProfesional", "Cocina",
                "@ObservacionesEntrega", "Tarde", "@TipoServicioCambioTexto", "No")
        ' The labels report is stored uncompressed, published and default, with no external
        ' function, so its bytes should reach the viewer unchanged.
        Comun.Datos.Execute("up_in_Informes_Insert", "@IdInforme", 1, "@Nombre", "Etiquetas.xml", "@Descripcion", "Etiquetas", "@Informe", Text.Encoding.UTF8.GetBytes("<etiqueta/>"),
                            "@Version", 1, "@Publicado", 1, "@Predeterminado", 1, "@Personalizado", 0, "@PermitePaginacion", 1, "@Comprimido", 0, "@FuncionExterna", 0, "@TipoImpresion", "Individual")
        Dim lista = AbreDesdeMenu(Of OrdenEnvioMaterialesForm)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)

        Pulsa(lista, "uxToolStripButtonEtiquetas")
        Dim impresion = Hijo(Of General.InformesImpresion2Form)()
        Control(Of Button)(impresion, "uxbtnVisualizar").PerformClick()
        ' The viewer's file must hold exactly the report's bytes, "<etiqueta/>".
        Assert.That(IO.File.ReadAllText(Hijo(Of VisualizadorForm)().Ruta), [Is].EqualTo("<etiqueta/>"))

        ' The Excel folder is removed first, so the single file found afterwards is the one this
        ' button writes. A file left behind earlier would make Single fail.
        Dim carpeta = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Excel")
        If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        Pulsa(lista, "uxToolStripButtonExcelMailBoxes")
        Dim hoja = IO.File.ReadAllLines(IO.Directory.GetFiles(carpeta).Single())
        ' One sheet line is expected: two empty fields, then the shipment's values in order.
        ' Postcode and town are joined as "27001 Lugo", and "No" comes from the
        ' TipoServicioCambioTexto value.
        Assert.That(hoja, [Is].EqualTo({vbTab & vbTab & String.Join(vbTab, "600000000", "Ana", "Pérez, Ana", "Rúa Nova 2", "27001 Lugo", "Cocina", "Tarde", "No")}))
    End Sub

    ''' <summary>A manual shipment of a contract's order, which takes the order's address, types and materials;
    ''' it needs its dispatch date, is printed, and while it stands the order can't be deleted.</summary>
    <Test>
    Public Sub EnvioManual()
        Dim contrato = Siembra()
        ' Address type 0 with the order's own address "Rúa Vella 1" means the shipment must take
        ' this address, not the student's "Rúa Nova 2".
        Dim orden = Inserta("up_cf_ContratosFormacionOrdenEnvioMateriales_Insert", "@IdContratoFormacionOrdenEnvioMaterial", "@IdContratoFormacion", contrato, "@IdTipoDireccionEnvio", 0,
                            "@NombreEnvio", "Academia", "@DireccionEnvio", "Rúa Vella 1", "@PoblacionEnvio", "Lugo", "@CodigoPoblacionEnvio", "27028", "@CodigoPostalEnvio", "27002",
                            "@IdProvinciaEnvio", 27, "@PaisEnvio", "España", "@CodigoPaisEnvio", "ES", "@TelefonoEnvio", "982000000")
        Inserta("up_cf_ContratosFormacionOrdenEnvioMateriales_TiposEnvios_Insert", "@IdContratoformacionOrdenEnvioMaterialTipoEnvio", "@IdContratoFormacionOrdenEnvioMaterial", orden, "@IdTipoEnvio", myMensajeria, "@TipoEnvio", "Mensajería")
        ' The order has a single line, manual 2 "Sala" with quantity 3.
        Inserta("up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Insert", "@IdContratoFormacionOrdenEnvioMaterialesLinea", "@IdContratoFormacionOrdenEnvioMaterial", orden, "@IdManual", 2, "@Manual", "Sala", "@Cantidad", 3)
        Dim lista = AbreDesdeMenu(Of EnviosManualesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim envio = Hijo(Of EnviosManualesModiForm)()
        ' Contract and order are set straight through Valor, without opening a picker.
        Control(Of LabelBuscar)(envio, "uxfndContratoFormacion").Valor = contrato
        Control(Of LabelCombo)(envio, "uxcmbOrdenEnvio").Valor = orden
        Assert.That(Control(Of LabelText)(envio, "uxtxtDireccion").Valor, [Is].EqualTo("Rúa Vella 1"))
        Assert.That(Filas(envio, "uxgrdManuales").Select(Function(r) r("Manual") & "x" & r("Cantidad")), [Is].EqualTo({"Salax3"}))
        Control(Of Button)(envio, "uxbtnGuardar").PerformClick()
        ' The first save, with the dispatch date unchecked, is refused with a warning on the date
        ' control.
        Assert.That(Aviso(envio, Control(Of LabelDate)(envio, "uxpckFechaExpedicion")), [Is].EqualTo("Por favor, introduzca la fecha de expedición."))
        Control(Of LabelDate)(envio, "uxpckFechaExpedicion").DateChecked = True
        Control(Of Button)(envio, "uxbtnGuardar").PerformClick()
        Assert.That(envio.IsDisposed, [Is].True)
        ' After a search the list holds exactly this shipment, carrying the order's name
        ' "Academia".
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Dim fila = Filas(lista, "uxgrd").Single()
        Assert.That({fila("IdContratoFormacion"), fila("IdContratoFormacionOrdenEnvioMaterial"), fila("NombreEnvio")}, [Is].EqualTo({contrato, orden, "Academia"}))
        ' Lines filtered by the shipment's key hold manual 2 with quantity 3, copied from the
        ' order.
        Assert.That(Comun.Datos.Select("up_cf_EnviosManualesLineas_Select", "@IdEnvioManuales", fila("IdEnvioManuales")).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdManual")) & "x" & CInt(r("Cantidad"))), [Is].EqualTo({"2x3"}))
        ' Opened again, its material lines and shipment type show their names.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim abierto = Hijo(Of EnviosManualesModiForm)()
        Assert.That(Filas(abierto, "uxgrdManuales").Select(Function(r) r("Manual") & "x" & r("Cantidad")).Concat(Filas(abierto, "uxgrdTiposEnvio").Select(Function(r) r("TipoEnvio").ToString())), [Is].EqualTo({"Salax3", "Mensajería"}))

        ' The orders list is opened while the reopened shipment is still open.
        Dim ordenes = AbreDesdeMenu(Of OrdenEnvioMaterialesForm)()
        Control(Of Button)(ordenes, "uxbtnBuscar").PerformClick()
        SeleccionaFila(ordenes, "uxgrd", 0)
        ' Deleting an order that has a shipment raises exactly one message box, even when answered
        ' with its first button. The order then stays in the list.
        Assert.That(Acepta(Sub() Pulsa(ordenes, "uxToolStripButtonEliminar")), [Is].EqualTo(1))
        Assert.That(Filas(ordenes, "uxgrd").Count, [Is].EqualTo(1))
    End Sub

    ''' <summary>An order's certificate of practical use from the list's print screen of version 2, filled by
    ''' RecursosCF's external function in Word's stand-in.</summary>
    <Test>
    Public Sub CertificadoDesdeLaImpresionDeVersion2()
        ' The order and the certification row both reference contract 5, which is how the external
        ' function is expected to find the certificate's data.
        Dim orden = Inserta("up_cf_ContratosFormacionOrdenEnvioMateriales_Insert", "@IdContratoFormacionOrdenEnvioMaterial", "@IdContratoFormacion", 5, "@NombreEnvio", "Pérez, Ana")
        Inserta("up_cf_CertificacionFormacion_Insert", "@IdCertificacionFormacion", "@IdContratoFormacion", 5, "@RepresentanteCentroImparticion", "Luis Gil", "@DocumentoRepresentanteCentroImparticion", "1X",
                "@Cliente", "Hotel Sol", "@DocumentoCliente", "B1", "@DireccionCliente", "-", "@CentroImparticion", "-", "@IdentificadorCentroImparticion", "-", "@DireccionCentroImparticion", "-",
                "@LocalidadCentroImparticion", "Vigo", "@FechaFinContrato", "31/01/2027", "@Alumno", "Ana Pérez", "@DocumentoAlumno", "12345678Z", "@NombreOcupacion", "Camarera", "@HorasTotalesOCupacion", 37.5)
        ' FuncionExterna 1, with assembly, class and function named, makes the report engine fill
        ' this template through RecursosCF's ExportarCertificadoAprovechamientoPractico. The
        ' template's xNamex markers are replaced with the certification's values.
        Comun.Datos.Execute("up_in_Informes_Insert", "@IdInforme", 1, "@Nombre", "Certificado.doc", "@Descripcion", "Certificado de aprovechamiento",
                            "@Informe", Text.Encoding.UTF8.GetBytes("xNombreAlumnox (xDocumentoAlumnox), xHorasTotalesOcupacionx h de xNombreOcupacionx en xClientex"),
                            "@Version", 1, "@Publicado", 1, "@Predeterminado", 1, "@Personalizado", 0, "@PermitePaginacion", 1, "@Comprimido", 0, "@TipoImpresion", "Individual",
                            "@FuncionExterna", 1, "@Ensamblado", "RecursosCF.dll", "@Clase", "FuncionesExternas", "@Funcion", "ExportarCertificadoAprovechamientoPractico")
        Dim lista = AbreDesdeMenu(Of OrdenEnvioMaterialesForm)()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonInformes")
        Dim impresion = Hijo(Of General.InformesImpresion3Form)()
        Control(Of Button)(impresion, "uxbtnVisualizar").PerformClick()
        Dim visor = Hijo(Of VisualizadorForm)()
        ' The file is named from the report's stem "Certificado", a " - " separator, the order's
        ' key and the ".doc" extension.
        Assert.That(IO.Path.GetFileName(visor.Ruta), [Is].EqualTo("Certificado - " & orden & ".doc"))
        ' The stored hours, 37.5, are expected to appear as whole hours, "38".
        Assert.That(IO.File.ReadAllText(visor.Ruta), [Is].EqualTo("Ana Pérez (12345678Z), 38 h de Camarera en Hotel Sol"))
    End Sub
    ''' <summary>Issue 27: two manual shipments, both marked, with a Word letter from the list's print screen of
    ''' version 2: each gets its own letter, named by its id (the list names no identifier field).</summary>
    <Test>
    Public Sub CartasDeVariosEnviosManuales()
        Dim contrato = Siembra()
        Dim orden = Inserta("up_cf_ContratosFormacionOrdenEnvioMateriales_Insert", "@IdContratoFormacionOrdenEnvioMaterial", "@IdContratoFormacion", contrato, "@NombreEnvio", "Academia")
        ' The letter report has no external function, so each shipment's file is the template text
        ' as stored.
        Comun.Datos.Execute("up_in_Informes_Insert", "@IdInforme", 1, "@Nombre", "Carta.doc", "@Descripcion", "Carta", "@Informe", Text.Encoding.UTF8.GetBytes("Estimado alumno"),
                            "@Version", 1, "@Publicado", 1, "@Predeterminado", 1, "@Personalizado", 0, "@PermitePaginacion", 1, "@Comprimido", 0, "@FuncionExterna", 0, "@TipoImpresion", "Individual")
        Dim lista = AbreDesdeMenu(Of EnviosManualesForm)()
        ' Each pass creates one shipment for the same order, with the date checked so the save
        ' goes through.
        For vez = 1 To 2
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim envio = Hijo(Of EnviosManualesModiForm)()
            Control(Of LabelBuscar)(envio, "uxfndContratoFormacion").Valor = contrato
            Control(Of LabelCombo)(envio, "uxcmbOrdenEnvio").Valor = orden
            Control(Of LabelDate)(envio, "uxpckFechaExpedicion").DateChecked = True
            Control(Of Button)(envio, "uxbtnGuardar").PerformClick()
        Next
        ' After the search both shipments are in the list, and one report run produces a letter
        ' for each.
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Pulsa(lista, "uxToolStripButtonInformes")
        Control(Of Button)(Hijo(Of General.InformesImpresion3Form)(), "uxbtnVisualizar").PerformClick()
        ' Hijo returns only the last viewer, so every open viewer is gathered from the MDI
        ' children.
        Dim visores = Principal.MdiChildren.OfType(Of VisualizadorForm)().ToList()
        ' EquivalentTo ignores order. Each file name carries one shipment's key, and the test
        ' expects keys 1 and 2 in the new data file.
        Assert.That(visores.Select(Function(v) IO.Path.GetFileName(v.Ruta)), [Is].EquivalentTo({"Carta - 1.doc", "Carta - 2.doc"}))
        Assert.That(visores.Select(Function(v) IO.File.ReadAllText(v.Ruta)), [Is].EqualTo({"Estimado alumno", "Estimado alumno"}))
    End Sub
    ''' <summary>A name of only spaces is refused, as an empty one is.</summary>
    <Test>
    Public Sub MaterialConNombreDeEspacios()
        ' A material type must exist for the material screen to have a type to save with.
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", CInt(RecursosCF.ComunCF.Datos.TipoDefinicion.TiposMateriales), "@Nombre", "Libro")
        Dim modi = AbreDesdeMenu(Of MaterialesModiForm)()
        Control(Of TextBox)(modi, "uxTextBoxCodigo").Text = "M-2"
        ' The name is three spaces, so it is not empty text.
        Control(Of TextBox)(modi, "uxTextBoxNombre").Text = "   "
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        ' The database is checked first: no material with code "M-2" may have been stored.
        Assert.That(Comun.Datos.Select("up_cf_Materiales_Select", "@Codigo", "M-2").Rows.Count, [Is].EqualTo(0))
        ' The warning is the same one an empty name gets.
        Assert.That(Aviso(modi, Control(Of TextBox)(modi, "uxTextBoxNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
    End Sub

    ''' <summary>Choosing another order of the contract replaces the materials of the first one.</summary>
    <Test>
    Public Sub EnvioManualCambiandoDeOrden()
        Dim contrato = Siembra()
        ' Two orders of the same contract are created, each with a generated key, in the list's
        ' order.
        Dim ordenes = Enumerable.Range(1, 2).Select(Function(n) Inserta("up_cf_ContratosFormacionOrdenEnvioMateriales_Insert", "@IdContratoFormacionOrdenEnvioMaterial",
                                                                          "@IdContratoFormacion", contrato, "@IdTipoDireccionEnvio", 0, "@NombreEnvio", "Academia")).ToList()
        ' The first order has "Cocina" x1 and the second "Sala" x3, so the grid shows which
        ' order's lines it holds.
        Inserta("up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Insert", "@IdContratoFormacionOrdenEnvioMaterialesLinea", "@IdContratoFormacionOrdenEnvioMaterial", ordenes(0), "@IdManual", 1, "@Manual", "Cocina", "@Cantidad", 1)
        Inserta("up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Insert", "@IdContratoFormacionOrdenEnvioMaterialesLinea", "@IdContratoFormacionOrdenEnvioMaterial", ordenes(1), "@IdManual", 2, "@Manual", "Sala", "@Cantidad", 3)
        Dim lista = AbreDesdeMenu(Of EnviosManualesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim envio = Hijo(Of EnviosManualesModiForm)()
        Control(Of LabelBuscar)(envio, "uxfndContratoFormacion").Valor = contrato
        Control(Of LabelCombo)(envio, "uxcmbOrdenEnvio").Valor = ordenes(0)
        ' Switching to the second order must clear the first order's lines rather than append to
        ' them. Only "Salax3" may remain.
        Control(Of LabelCombo)(envio, "uxcmbOrdenEnvio").Valor = ordenes(1)
        Assert.That(Filas(envio, "uxgrdManuales").Select(Function(r) r("Manual") & "x" & r("Cantidad")), [Is].EqualTo({"Salax3"}))
    End Sub
End Class
