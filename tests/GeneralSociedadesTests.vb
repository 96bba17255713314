Imports NUnit.Framework
Imports Recursos
Imports General

' Companies and their owners' modules, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class GeneralSociedadesTests
    Inherits Pantallas

    ''' <summary>Saves an edit screen: its tool bar's Guardar, or its own button when it has no bar.</summary>
    Private Shared Sub Guarda(ByVal modi As Form)
        ' Only the form's top-level controls are searched (searchAllChildren is False), so a tool
        ' bar named uxToolStripBarra nested inside a panel is not found and the form is saved
        ' through uxbtnGuardar instead.
        If modi.Controls.Find("uxToolStripBarra", False).Any() Then
            Pulsa(modi, "uxToolStripButtonGuardar")
        Else
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            ' DoEvents lets the messages queued by the click be handled before the caller checks
            ' warnings or whether the form has closed.
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Filas runs when Columna is called, but the field is read from each row only when the caller
    ''' enumerates the result. NUnit's EqualTo compares in order, so assertions on this column also
    ''' fix the grid's row order; EquivalentTo is used where the order is not fixed.
    ''' </summary>
    Private Shared Function Columna(ByVal lista As Form, ByVal campo As String) As IEnumerable(Of Object)
        Return Filas(lista, "uxgrd").Select(Function(r) r(campo))
    End Function

    ''' <summary>The companies screen on the company Alfa, selected.</summary>
    Private Function AbreSociedades() As SociedadesForm
        ' The company is inserted straight through its procedure with country 1 from SetUp. It is
        ' the only company, so after the search row 0 is Alfa. Callers rely on it having id 1; for
        ' example, the configuration screen presets its company combo to 1.
        Inserta("up_Sociedades_Insert", "@IdSociedad", "@RazonSocial", "Alfa S.L.", "@NombreComercial", "Alfa", "@IdPais", 1)
        ' The list is searched and its first row selected before returning, so a button pressed on
        ' the result acts on Alfa.
        Dim lista = AbreDesdeMenu(Of SociedadesForm)()
        Busca(lista)
        SeleccionaFila(lista, "uxgrd", 0)
        Return lista
    End Function

    ''' <summary>Opens the first record of a list screen, renames it, and deletes it.</summary>
    Private Sub ModificaYElimina(Of TModi As Form)(ByVal lista As Form, ByVal texto As String, ByVal campo As String)
        ' The helper expects the list to hold exactly one record, because it asserts a single
        ' "Cambiado" and then an empty grid. It reloads with Busca after each change, since the
        ' assertions read the grid, and it selects row 0 again after a reload before deleting.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim modi = Hijo(Of TModi)()
        Control(Of LabelText)(modi, texto).Valor = "Cambiado"
        Guarda(modi)
        Busca(lista)
        Assert.That(Columna(lista, campo), [Is].EqualTo({"Cambiado"}))
        SeleccionaFila(lista, "uxgrd", 0)
        ' Responde wraps the press so that the confirmation box it raises is answered; the
        ' messages it returns are not checked here.
        Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub

    ''' <summary>
    ''' NUnit runs this before every test, so each test starts with one country, one province in it,
    ''' one VAT rate and one retention. The values 1 that later combos select are meant to be these
    ''' rows.
    ''' </summary>
    <SetUp>
    Public Sub Datos()
        Inserta("up_Paises_Insert", "@IdPais", "@Nombre", "España")
        Inserta("up_Provincias_Insert", "@IdProvincia", "@Nombre", "Madrid", "@IdPais", 1)
        Inserta("up_bp_Ivas_Insert", "@IdIva", "@IvaAsociadoCompuesto", "21 %")
        Inserta("up_bp_Retenciones_Insert", "@IdRetencion", "@RetencionCompuesto", "15 %")
    End Sub

    ''' <summary>A company added through the companies screen.</summary>
    Private Sub AñadeSociedad(ByVal lista As SociedadesForm, ByVal nombre As String)
        ' This helper does not reload the companies list afterwards, so callers run Busca
        ' themselves before they look for the new company by name.
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of SociedadesModiForm)()
        ' The legal name is built from the trade name, so "Alfa" gives "Alfa S.L.", which the
        ' filter test later expects.
        Control(Of LabelText)(modi, "uxtxtRazonSocial").Valor = nombre & " S.L."
        Control(Of LabelText)(modi, "uxtxtNombreComercial").Valor = nombre
        Dim documento = Control(Of PanelDocumento)(modi, "uxPanelDocumento")
        documento.ComboBoxTipoDocumento.SelectedValue = 29
        ' The document number set here is read back when the company is reopened, which shows the
        ' document panel's data is stored and reloaded.
        documento.TextBoxDocumento.Text = "B12345674"
        Control(Of LabelText)(modi, "uxtxtRutaDocumentos").Valor = "C:\Documentos"
        Dim direccion = Control(Of PanelDireccion)(modi, "uxPanelDireccion")
        direccion.ComboBoxPais.SelectedValue = 1
        direccion.ComboBoxProvincia.SelectedValue = 1
        Control(Of LabelCombo)(modi, "uxcmbIvaRepercutido").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbRetencionFacturasClientes").Valor = 1
        ' The logo is 40 pixels wide and the seal 20, so the width checked on reopening shows the
        ' logo itself came back and not the seal.
        Control(Of PictureBox)(modi, "uxPictureBoxLogo").Image = New Bitmap(40, 10)
        Control(Of PictureBox)(modi, "uxPictureBoxSello").Image = New Bitmap(20, 20)
        Guarda(modi)
    End Sub

    <Test>
    Public Sub Sociedades()
        ' The list is opened straight from the menu, with no company inserted beforehand, so both
        ' companies here are made through the edit screen.
        Dim lista = AbreDesdeMenu(Of SociedadesForm)()
        ' Opened with no accounting owner type, the screen removes its accounting bar.
        Assert.That(Control(Of ToolStrip)(lista, "uxToolStripContabilidad").Visible, [Is].False)
        ' Alfa is made first, so in the trade-name check further down Alfa is the record left
        ' untouched.
        AñadeSociedad(lista, "Alfa")
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of SociedadesModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombreComercial").Valor = "Sin razón social"
        ' With only a trade name, the save is refused and a warning is placed on the legal-name
        ' field. The edit form stays open, so it is closed by hand before the next company is
        ' added.
        Guarda(modi)
        Assert.That(Aviso(modi, "uxtxtRazonSocial"), [Is].EqualTo("Por favor, introduzca una razón social."))
        modi.Close()
        AñadeSociedad(lista, "Beta")
        ' The filter is typed in lower case and still finds "Beta", and only Beta's row remains
        ' after the search.
        Control(Of FiltroText)(lista, "uxfltNombreComercial").Valor = "beta"
        Busca(lista)
        Assert.That(Columna(lista, "RazonSocial"), [Is].EqualTo({"Beta S.L."}))

        ' Row 0 is Beta here, because the filter left only that row.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        modi = Hijo(Of SociedadesModiForm)()
        ' The document number and the logo's width read back on reopening show that both are
        ' stored.
        Assert.That(Control(Of PanelDocumento)(modi, "uxPanelDocumento").TextBoxDocumento.Text, [Is].EqualTo("B12345674"))
        Assert.That(Control(Of PictureBox)(modi, "uxPictureBoxLogo").Image.Width, [Is].EqualTo(40))
        ' Beta's trade name becomes Gamma; its legal name stays "Beta S.L.".
        Control(Of LabelText)(modi, "uxtxtNombreComercial").Valor = "Gamma"
        Guarda(modi)
        ' Clearing the filter to an empty string lists both companies again. EquivalentTo is used
        ' because their order is not fixed.
        Control(Of FiltroText)(lista, "uxfltNombreComercial").Valor = String.Empty
        Busca(lista)
        Assert.That(Columna(lista, "NombreComercial"), [Is].EquivalentTo({"Alfa", "Gamma"}))

        ' Alfa's row is found by trade name rather than by position, since the list's order is not
        ' assumed.
        SeleccionaFila(lista, "uxgrd", Filas(lista, "uxgrd").FindIndex(Function(r) r("NombreComercial").Equals("Alfa")))
        ' Deleting raises exactly one confirmation, and its text is checked; Responde answers it
        ' so the deletion goes ahead.
        Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar")), [Is].EqualTo({"¿Confirma la eliminación del registro?"}))
        Busca(lista)
        Assert.That(Columna(lista, "NombreComercial"), [Is].EqualTo({"Gamma"}))
    End Sub

    <Test>
    Public Sub ConfiguracionDeLaSociedad()
        ' The description's pattern accepts only one or more capital letters: "FAC" and "FACB"
        ' match it, while "fac 2" fails on the lower case, the space and the digit.
        Inserta("up_SociedadesConfiguracion_Insert", "@IdSociedadConfiguracion", "@Descripcion", "Serie de facturas", "@ExpresionRegular", "^[A-Z]+$")
        ' The configuration button acts on the company that AbreSociedades selected, Alfa.
        Pulsa(AbreSociedades(), "uxToolStripButtonConfiguracion")
        Dim lista = Hijo(Of SociedadConfiguracionForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of SociedadConfiguracionModiForm)()
        ' A new value opens with its company preset to the selected one, Alfa, id 1.
        Assert.That(Control(Of LabelCombo)(modi, "uxcmbSociedad").Valor, [Is].EqualTo(1))
        ' Description 1 is the "Serie de facturas" row inserted above.
        Control(Of LabelCombo)(modi, "uxcmbDescripcion").Valor = 1
        Guarda(modi)
        ' Saving with no value gives the empty-value warning before any pattern check.
        Assert.That(Aviso(modi, "uxtxtValor"), [Is].EqualTo("Por favor, introduzca un valor."))
        ' The check against the description's expression reads it through the value's own row (up_SociedadesConfiguracion_Sociedades_Select_Validacion),
        ' which a new value does not have yet on the stand-in database: there any value is taken.
        Control(Of LabelText)(modi, "uxtxtValor").Valor = "FAC"
        Guarda(modi)
        ' The list is asserted without a Busca, so saving the edit screen is expected to refresh
        ' the list by itself.
        Assert.That(Columna(lista, "Valor"), [Is].EqualTo({"FAC"}))
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Serie de facturas"}))
        ' An edited value is checked against its description's expression, which the validation's select joins in.
        SeleccionaFila(lista, "uxgrd", 0)
        ' Reopening the saved value makes it an edit, and an edit is the case where the pattern
        ' check applies.
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim edita = Hijo(Of SociedadConfiguracionModiForm)()
        Control(Of LabelText)(edita, "uxtxtValor").Valor = "fac 2"
        Guarda(edita)
        ' "fac 2" breaks the ^[A-Z]+$ pattern, so the save is refused with the pattern warning and
        ' the screen stays open for a second try.
        Assert.That(Aviso(edita, "uxtxtValor"), [Is].EqualTo("Por favor, introduzca un valor que valide la expresión regular."))
        Control(Of LabelText)(edita, "uxtxtValor").Valor = "FACB"
        Guarda(edita)
        ' "FACB" passes the pattern, and the list shows it in place of "FAC".
        Assert.That(Columna(lista, "Valor"), [Is].EqualTo({"FACB"}))
        SeleccionaFila(lista, "uxgrd", 0)
        ' Unlike ModificaYElimina, this deletion is not wrapped in Responde, and the grid is
        ' expected empty straight afterwards without a Busca.
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub

    ''' <summary>The user's company, warehouse and work centre, made on the companies' screen; the work centres offered
    ''' are the company's (SQL Server's select gives each with its owner), not another company's.</summary>
    <Test>
    Public Sub SociedadAlmacenYCentroDelUsuario()
        ' Two companies are made so that the work-centre combo can be shown to hold only the
        ' selected company's centres.
        Dim sociedades = AbreDesdeMenu(Of SociedadesForm)()
        AñadeSociedad(sociedades, "Alfa")
        AñadeSociedad(sociedades, "Beta")
        ' The new companies appear only after a search, and AñadeDeSociedad finds them by name in
        ' the grid.
        Busca(sociedades)
        ' Only Alfa gets a warehouse, so warehouse 1 is Alfa's.
        AñadeDeSociedad(Of AlmacenesForm, AlmacenesModiForm)(sociedades, "Alfa", "uxToolStripButtonAlmacenes", "Central")
        ' Beta's centre is made before Alfa's. A combo that offered every centre would therefore
        ' also list "Sede Beta", which the assertion on the combo's items rules out.
        For Each sociedad In {"Beta", "Alfa"}
            AñadeDeSociedad(Of CentrosTrabajoForm, CentrosTrabajoModiForm)(sociedades, sociedad, "uxToolStripButtonCentrosTrabajo", "Sede " & sociedad)
        Next
        ' The user's company screen opens straight from the menu. Saving it with nothing chosen
        ' gives the company warning.
        Dim modi = AbreDesdeMenu(Of ConfiguracionSociedadModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, "uxcmbSociedad"), [Is].EqualTo("Por favor, selecciona una sociedad."))
        ' Company 1 is Alfa. The warehouse and centre combos are filled after it is chosen, so the
        ' centre list is read once Alfa is set.
        Control(Of LabelComboSociedad)(modi, "uxcmbSociedad").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbAlmacen").Valor = 1
        Dim centro = Control(Of LabelCombo)(modi, "uxcmbCentroTrabajo")
        ' The first item, "Sin asignar", always heads the list; the only other item is Alfa's own
        ' centre.
        Assert.That(centro.ComboBox.Items.Cast(Of DataRowView)().Select(Function(r) r("Nombre")), [Is].EqualTo({"Sin asignar", "Sede Alfa"}))
        ' Value 2 picks Sede Alfa. Its id is 2 because Beta's centre was inserted first.
        centro.Valor = 2
        Guarda(modi)
        ' The choice is saved to an XML file under GLOBAL_Ruta rather than to the database.
        Dim archivo = IO.Path.Combine(Recursos.Declaraciones.GLOBAL_Ruta, "ConfiguracionSociedad.xml")
        Dim guardado As New DataSet
        ' DataSet.ReadXml turns each saved key into a table named after it, with a Valor column.
        ' That is why each id is read from row 0 of its own table and compared as the string "1"
        ' or "2".
        guardado.ReadXml(archivo)
        ' The file is deleted before the assertions, so a failing check does not leave it behind
        ' for the next test.
        IO.File.Delete(archivo)
        Assert.That(guardado.Tables("IdSociedad").Rows(0)("Valor"), [Is].EqualTo("1"))
        Assert.That(guardado.Tables("IdAlmacen").Rows(0)("Valor"), [Is].EqualTo("1"))
        Assert.That(guardado.Tables("IdCentroTrabajo").Rows(0)("Valor"), [Is].EqualTo("2"))
        ' A successful save also closes the screen, so no instance of it is left among the main
        ' window's children.
        Assert.That(Principal.MdiChildren.OfType(Of ConfiguracionSociedadModiForm)(), [Is].Empty)
    End Sub

    <Test>
    Public Sub Almacenes()
        ' The warehouses button acts on Alfa, which AbreSociedades inserted and selected.
        Pulsa(AbreSociedades(), "uxToolStripButtonAlmacenes")
        Dim lista = Hijo(Of AlmacenesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AlmacenesModiForm)()
        Guarda(modi)
        ' Saving with no name is refused with the name warning, and the screen stays open to be
        ' filled in.
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Central"
        ' The country is set before the province, so the province combo can be filled for country
        ' 1 before province 1 is chosen.
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxPais.SelectedValue = 1
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxProvincia.SelectedValue = 1
        Guarda(modi)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Central"}))
        ' The warehouse list holds only "Central" at this point, which is the single record that
        ' ModificaYElimina expects.
        ModificaYElimina(Of AlmacenesModiForm)(lista, "uxtxtNombre", "Nombre")
    End Sub

    ''' <summary>A record named as given (a warehouse, work centre or shipping address) made in the list that a button of
    ''' the companies' screen opens for a company.</summary>
    Private Sub AñadeDeSociedad(Of TLista As Form, TModi As Form)(ByVal sociedades As SociedadesForm, ByVal sociedad As String, ByVal boton As String, ByVal nombre As String)
        ' The company is found by trade name, so callers must have run Busca after making it. The
        ' list the button opens is left open, and callers that need it take it back with Hijo.
        SeleccionaFila(sociedades, "uxgrd", Filas(sociedades, "uxgrd").FindIndex(Function(r) r("NombreComercial").Equals(sociedad)))
        Pulsa(sociedades, boton)
        ' Hijo takes the list screen just opened by the button, and its Nuevo opens the edit
        ' screen of type TModi.
        Pulsa(Hijo(Of TLista)(), "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of TModi)()
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = nombre
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxPais.SelectedValue = 1
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxProvincia.SelectedValue = 1
        ' Nothing is checked after this save; callers assert on the lists themselves.
        Guarda(modi)
    End Sub

    ''' <summary>Adds a record of a module (work centres, shipping addresses) of the company Alfa, which lists only
    ''' Alfa's (not the one made for Beta), assigns it to the owners of one type, renames it and deletes it.</summary>
    Private Sub ModuloConAsignacion(Of TLista As Form, TModi As Form, TAsigna As Form)(ByVal boton As String, ByVal tabla As String)
        ' The procedure names are built from tabla, so "CentrosTrabajo" gives
        ' up_CentrosTrabajoTiposPropietarios_Insert; tabla must match the database's prefix
        ' exactly. Owner type 1 is "Clientes", with two owners inserted in order.
        Inserta("up_" & tabla & "TiposPropietarios_Insert", "@IdTipoPropietario", "@Nombre", "Clientes", "@ParametroBuscar", "@Nombre", "@RegistroId", "Id",
                "@RegistroMostrar", "Nombre", "@ProcedimientoSelect", "up_Clientes_Select", "@Formulario", "")
        For Each cliente In {"Cliente Uno", "Cliente Dos"}
            Inserta("up_" & tabla & "TiposPropietariosDatos_Insert", "@IdPropietario", "@IdTipoPropietario", 1, "@Propietario", cliente)
        Next
        Dim sociedades = AbreDesdeMenu(Of SociedadesForm)()
        AñadeSociedad(sociedades, "Alfa")
        AñadeSociedad(sociedades, "Beta")
        Busca(sociedades)
        ' Beta's record is made first. The assertion that Alfa's list holds only "Sede" therefore
        ' shows that another company's record is left out.
        AñadeDeSociedad(Of TLista, TModi)(sociedades, "Beta", boton, "Sede Beta")
        ' After Beta's list has been used, Alfa's row is selected and the same button opens Alfa's
        ' list.
        SeleccionaFila(sociedades, "uxgrd", Filas(sociedades, "uxgrd").FindIndex(Function(r) r("NombreComercial").Equals("Alfa")))
        Pulsa(sociedades, boton)
        Dim lista = Hijo(Of TLista)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of TModi)()
        ' Saving with no name gives the name warning, and the screen stays open to be filled in.
        Guarda(modi)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Sede"
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxPais.SelectedValue = 1
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxProvincia.SelectedValue = 1
        Guarda(modi)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Sede"}))
        ' Of the company's owner type, which the companies' screen presets and a new database holds.
        Dim sede = Comun.Datos.Select("up_" & tabla & "_Propietarios_Select").Rows.Cast(Of DataRow)().Last()
        ' Owner 1 is Alfa, the first company made.
        Assert.That({sede("IdTipoPropietario"), sede("IdPropietario")}, [Is].EqualTo({50, 1}))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonAsignarPropietario")
        Dim asigna = Hijo(Of TAsigna)()
        Control(Of LabelCombo)(asigna, "uxcmbTipoPropietario").Valor = 1
        ' Owner 2 is "Cliente Dos". Buscar fills the available grid, its first row is selected,
        ' and Asignar moves it across before the assignment is saved.
        Control(Of LabelBuscar)(asigna, "uxfndPropietario").Valor = 2
        Control(Of Button)(asigna, "uxbtnBuscar").PerformClick()
        SeleccionaFila(asigna, "uxgrdDisponibles", 0)
        Control(Of Button)(asigna, "uxbtnAsignar").PerformClick()
        Guarda(asigna)
        Dim asignados = Comun.Datos.Select("up_" & tabla & "_Propietarios_Select", "@IdTipoPropietario", 1)
        ' Has.Member only asks that owner 2 be among the links of type 1, whatever else is linked.
        Assert.That(asignados.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdPropietario"))), Has.Member(2))
        ' Alfa's list holds only "Sede", which is the single record ModificaYElimina expects.
        ModificaYElimina(Of TModi)(lista, "uxtxtNombre", "Nombre")
    End Sub

    <Test>
    Public Sub CentrosDeTrabajo()
        ' The same steps are run for work centres, with their own screens and their own procedure
        ' prefix.
        ModuloConAsignacion(Of CentrosTrabajoForm, CentrosTrabajoModiForm, CentrosTrabajoAsignaModiForm)("uxToolStripButtonCentrosTrabajo", "CentrosTrabajo")
    End Sub

    <Test>
    Public Sub DireccionesDeEnvio()
        ' The same steps are run for shipping addresses, with their own screens and their own
        ' procedure prefix.
        ModuloConAsignacion(Of DireccionesEnvioForm, DireccionesEnvioModiForm, DireccionesEnvioAsignaModiForm)("uxToolStripButtonDireccionesEnvio", "DireccionesEnvio")
    End Sub

    ''' <summary>The companies screen's calendar menu, which the main window's menu shows while the screen is active.</summary>
    Private Function MenuCalendarios(ByVal lista As SociedadesForm) As ToolStripMenuItem
        ' A ToolStripItemCollection returns Nothing for a key it lacks, and If with two arguments
        ' returns the first when it is not Nothing. The merged main menu is therefore read first,
        ' and the screen's own strip only when the main menu has no Calendarios item.
        Return CType(If(Principal.MainMenuStrip.Items("Calendarios"), lista.MenuStrip.Items("Calendarios")), ToolStripMenuItem)
    End Function

    <Test>
    Public Sub TiposDeCalendario()
        Dim sociedades = AbreSociedades()
        ' Single fails if the menu holds no item with this text, or more than one.
        MenuCalendarios(sociedades).DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Tipos de calendario").PerformClick()
        Dim lista = Hijo(Of CalendariosTiposUsuarioForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of CalendariosTiposUsuarioModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Laboral"
        ' The type is picked by position 1 in the combo, not by its value.
        Control(Of LabelCombo)(modi, "uxcmbTipo").ComboBox.SelectedIndex = 1
        Guarda(modi)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Laboral"}))
        ' A calendar type made from the companies' menu is stored with owner type 4, the value the
        ' next test inserts for company calendars.
        Assert.That(Comun.Datos.Select("up_CalendariosTiposUsuario_Select").Rows(0)("IdTipoPropietario"), [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub Calendarios()
        ' A calendar type of companies (their calendars' owner type, 4) and one of another owner: only the first is on the companies' menu.
        Inserta("up_CalendariosTiposUsuario_Insert", "@IdCalendarioTipoUsuario", "@Nombre", "Laboral", "@TipoHorario", 0, "@IdTipoPropietario", 4)
        Inserta("up_CalendariosTiposUsuario_Insert", "@IdCalendarioTipoUsuario", "@Nombre", "Vacaciones", "@TipoHorario", 0, "@IdTipoPropietario", 1)
        Dim sociedades = AbreSociedades()
        ' Only "Laboral" (owner type 4) is listed, followed by the fixed "Tipos de calendario"
        ' item. "Vacaciones" (owner type 1) is left out.
        Assert.That(MenuCalendarios(sociedades).DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text), [Is].EqualTo({"Laboral", "Tipos de calendario"}))
        Dim tipo = CType(MenuCalendarios(sociedades).DropDownItems(0), ToolStripMenuItem)
        ' The type's first sub-item opens its calendar list; its second, used further down, opens
        ' the view of the year.
        tipo.DropDownItems(0).PerformClick()
        Dim lista = Hijo(Of CalendariosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of CalendariosModiForm)()
        Guarda(modi)
        ' Saving with no description gives the description warning, and the screen stays open to
        ' be filled in.
        Assert.That(Aviso(modi, "uxtxtDescripcion"), [Is].EqualTo("Por favor, introduzca una descripción para el calendario."))
        Control(Of LabelText)(modi, "uxtxtDescripcion").Valor = "2027"
        Control(Of PictureBox)(modi, "uxpbxColor").BackColor = Color.LightGreen
        Guarda(modi)
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"2027"}))
        ' The calendar's owner is company 1, Alfa, and the id comes back as the string "1".
        Assert.That(Comun.Datos.Select("up_Calendarios_Propietarios_Select").Rows.Cast(Of DataRow)().Select(Function(r) r("IdPropietario")), [Is].EqualTo({"1"}))
        tipo.DropDownItems(1).PerformClick()
        ' The view of the year stays open and is drawn: its months, its days and its year.
        Dim ver = Hijo(Of CalendariosVerCalendarioForm)()
        ' The view's title is built from the type's name, in lower case.
        Assert.That(ver.Text, [Is].EqualTo("Ver laboral"))
        Dim año = CType(Control(Of Calendario)(ver, "uxCalendario").Controls("uxgrd"), DataGridView)
        ' Displayed is true only for rows and columns that have actually been drawn. The grid is
        ' refreshed, and Espera with a condition that never holds simply runs to its limit of 1,
        ' giving the grid time to paint before it is read.
        año.Refresh()
        Espera(Function() False, 1)
        Assert.That(año.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Displayed).Select(Function(r) r.HeaderCell.Value), [Is].EqualTo({"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"}))
        ' There are 31 columns shown, one for each day a month can have, and the top-left header
        ' holds the current year as text.
        Assert.That({año.Columns.Cast(Of DataGridViewColumn)().Count(Function(c) c.Displayed), año.TopLeftHeaderCell.Value}, [Is].EqualTo({31, CStr(Today.Year)}))
        ' The main window answers afterwards: another screen opens from its menu, and the view closes with its own button.
        AbreDesdeMenu(Of PaisesForm)().Close()
        Control(Of Button)(ver, "uxbtnSalir").PerformClick()
        ' The view's own exit button disposes it.
        Assert.That(ver.IsDisposed)
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        ' The list is expected empty straight after Eliminar, with no Busca and no confirmation
        ' answered.
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub

    ''' <summary>Each company's calendars, made from the companies' Calendarios menu: its list shows its own only (SQL
    ''' Server's select finds them through their owner links), and each link gets its own number.</summary>
    <Test>
    Public Sub CalendariosDeCadaSociedad()
        ' Both companies are made through the screen, so Alfa has id 1 and Beta id 2.
        Dim sociedades = AbreDesdeMenu(Of SociedadesForm)()
        AñadeSociedad(sociedades, "Alfa")
        AñadeSociedad(sociedades, "Beta")
        Busca(sociedades)
        ' The type's list is closed after the type is saved, so the Calendarios menu is rebuilt
        ' and shows "Laboral" as its first item.
        MenuCalendarios(sociedades).DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Tipos de calendario").PerformClick()
        Dim tipos = Hijo(Of CalendariosTiposUsuarioForm)()
        Pulsa(tipos, "uxToolStripButtonNuevo")
        Dim tipo = Hijo(Of CalendariosTiposUsuarioModiForm)()
        Control(Of LabelText)(tipo, "uxtxtNombre").Valor = "Laboral"
        Control(Of LabelCombo)(tipo, "uxcmbTipo").ComboBox.SelectedIndex = 1
        Guarda(tipo)
        tipos.Close()
        Dim calendarios = Function(sociedad As String)
                              ' The companies screen is activated first, so that the main menu
                              ' carries this screen's merged Calendarios menu before
                              ' MenuCalendarios reads it.
                              sociedades.Activate()
                              SeleccionaFila(sociedades, "uxgrd", Filas(sociedades, "uxgrd").FindIndex(Function(r) r("NombreComercial").Equals(sociedad)))
                              ' This opens the first type's calendar list for the selected
                              ' company.
                              CType(MenuCalendarios(sociedades).DropDownItems(0), ToolStripMenuItem).DropDownItems(0).PerformClick()
                              Return Hijo(Of CalendariosForm)()
                          End Function
        For Each sociedad In {"Alfa", "Beta"}
            Dim lista = calendarios(sociedad)
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of CalendariosModiForm)()
            Control(Of LabelText)(modi, "uxtxtDescripcion").Valor = sociedad & " 2027"
            Control(Of PictureBox)(modi, "uxpbxColor").BackColor = Color.LightGreen
            Guarda(modi)
            Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({sociedad & " 2027"}))
            ' Each list is closed, so the next call opens a fresh list for the other company.
            lista.Close()
        Next
        ' Reopening Alfa's list shows only its own calendar, not Beta's.
        Assert.That(Columna(calendarios("Alfa"), "Descripcion"), [Is].EqualTo({"Alfa 2027"}))
        ' Each row is joined as link:calendar:owner. Alfa's calendar is 1 with owner 1 and Beta's
        ' is 2 with owner 2, and each link has its own number, 1 and 2.
        Assert.That(Comun.Datos.Select("up_Calendarios_Propietarios_Select").Rows.Cast(Of DataRow)().Select(Function(r) r("IdCalendarioPropietario") & ":" & r("IdCalendario") & ":" & r("IdPropietario")), [Is].EqualTo({"1:1:1", "2:2:2"}))
    End Sub

    ''' <summary>The companies' files buttons open the files of the companies listed, under the files' owner type of companies.</summary>
    <Test>
    Public Sub AulasYOtrasOcupaciones()
        ' A classroom owner type is inserted whose search runs over up_Sociedades_Select, so its
        ' owners are the companies.
        Inserta("up_au_AulasTiposPropietario_Insert", "@IdTipoPropietario", "@Nombre", "Sociedades", "@ParametroBuscar", "@NombreComercial", "@RegistroId", "IdSociedad",
                "@RegistroMostrar", "NombreComercial", "@ProcedimientoSelect", "up_Sociedades_Select", "@Formulario", "General.SociedadesForm")
        ' No company is made in this test, yet owner 1 is chosen further down from this owner
        ' type's search.
        Dim lista = AbreDesdeMenu(Of AulasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AulasModiForm)()
        ' One empty save gives both the message box about the missing owner and the warning on the
        ' name field.
        Assert.That(Responde(Sub() Guarda(modi)), [Is].EqualTo({"Atención. Debe de seleccionar algún propietario para el aula."}))
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Aula 1"
        Control(Of LabelText)(modi, "uxtxtSuperficie").Valor = "40"
        Control(Of LabelText)(modi, "uxtxtCapacidadAlumnos").Valor = "20"
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = 1
        Control(Of LabelBuscar)(modi, "uxfndPropietario").Valor = 1
        ' The owner is added to the classroom's owner list before the save, which then passes with
        ' the name and sizes filled in.
        Control(Of Button)(modi, "uxbtnAñadirPropietario").PerformClick()
        Guarda(modi)
        Busca(lista)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Aula 1"}))
        ' The new classroom, id 1, has exactly one owner link.
        Assert.That(Comun.Datos.Select("up_au_Aulas_Propietarios_Select", "@IdAula", 1).Rows.Count, [Is].EqualTo(1))

        SeleccionaFila(lista, "uxgrd", 0)
        ' Other occupations open for the classroom selected in the list.
        Pulsa(lista, "uxToolStripButtonOtrasOcupaciones")
        Dim ocupaciones = Hijo(Of AulasOtrasOcupacionesForm)()
        Pulsa(ocupaciones, "uxToolStripButtonNuevo")
        Dim ocupacion = Hijo(Of AulasOtrasOcupacionesModiForm)()
        Guarda(ocupacion)
        ' Saving with no description gives the description warning, and the screen stays open to
        ' be filled in.
        Assert.That(Aviso(ocupacion, "uxtxtDescripcion"), [Is].EqualTo("Por favor, introduzca una descripción."))
        Control(Of LabelText)(ocupacion, "uxtxtDescripcion").Valor = "Mantenimiento"
        Guarda(ocupacion)
        Assert.That(Columna(ocupaciones, "Descripcion"), [Is].EqualTo({"Mantenimiento"}))
        ' The occupations list holds only "Mantenimiento", which is the single record
        ' ModificaYElimina expects.
        ModificaYElimina(Of AulasOtrasOcupacionesModiForm)(ocupaciones, "uxtxtDescripcion", "Descripcion")
    End Sub

    <Test>
    Public Sub AulasDeLosPropietarios()
        ' Two owner types are inserted, 1 "Sociedades" and 2 "Otras sociedades", both searching
        ' companies.
        For Each tipo In {"Sociedades", "Otras sociedades"}
            Inserta("up_au_AulasTiposPropietario_Insert", "@IdTipoPropietario", "@Nombre", tipo, "@ParametroBuscar", "@NombreComercial", "@RegistroId", "IdSociedad",
                    "@RegistroMostrar", "NombreComercial", "@ProcedimientoSelect", "up_Sociedades_Select", "@Formulario", "General.SociedadesForm")
        Next
        AñadeSociedad(AbreDesdeMenu(Of SociedadesForm)(), "Alfa")
        Pulsa(AbreDesdeMenu(Of AulasForm)(), "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AulasModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Aula 1"
        Control(Of LabelText)(modi, "uxtxtSuperficie").Valor = "40"
        Control(Of LabelText)(modi, "uxtxtCapacidadAlumnos").Valor = "20"
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxPais.SelectedValue = 1
        Control(Of PanelDireccion)(modi, "uxPanelDireccion").ComboBoxProvincia.SelectedValue = 1
        ' Type 2 is added before type 1, so the type 2 link gets id 1 and the type 1 link gets id
        ' 2. That is why the filtered row further down starts with 2.
        For Each tipo In {2, 1}
            Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = tipo
            Control(Of LabelBuscar)(modi, "uxfndPropietario").Valor = 1
            Control(Of Button)(modi, "uxbtnAñadirPropietario").PerformClick()
        Next
        Guarda(modi)

        Dim lista = AbreDesdeMenu(Of AulasPropietariosForm)()
        ' With no classroom selected, the other-occupations button shows a message instead of
        ' opening a screen.
        Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonOtrasOcupaciones")), [Is].EqualTo({"Atención. Seleccione un registro de aula."}))
        Dim tipoPropietario = Control(Of FiltroCombo)(lista, "uxfltTipoPropietario")
        tipoPropietario.Checked = True
        ' Filtering on owner type 1 leaves the single "Sociedades" link, whose id is 2.
        tipoPropietario.Valor = 1
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("IdAulaPropietario") & " " & r("Aula") & " " & r("TipoPropietario") & " " & r("Propietario")), [Is].EqualTo({"2 Aula 1 Sociedades Alfa"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonVer")
        modi = Hijo(Of AulasModiForm)()
        Assert.That(Control(Of LabelText)(modi, "uxtxtNombre").Valor, [Is].EqualTo("Aula 1"))
        ' The classroom's owner grid lists both links in the order they were added: type 2 first,
        ' then type 1.
        Assert.That(Filas(modi, "uxgrdPropietarios").Select(Function(r) r("TipoPropietario") & " " & r("Propietario")), [Is].EqualTo({"Otras sociedades Alfa", "Sociedades Alfa"}))
        Pulsa(lista, "uxToolStripButtonOtrasOcupaciones")
        ' The occupations open for classroom 1, not for the link's own id, 2.
        Assert.That(Hijo(Of AulasOtrasOcupacionesForm)().IdAula, [Is].EqualTo(1))
    End Sub

    ''' <summary>The companies' custom fields screen and its grid, on the field of that name.</summary>
    Private Function Campos(ByVal sociedades As SociedadesForm, Optional ByVal campo As String = Nothing) As DataGridView
        ' campo.Equals(cell value) is written this way round so that a row whose name cell is
        ' Nothing does not throw. Single fails unless exactly one row has that name.
        Pulsa(sociedades, "uxToolStripButtonCamposEspecificosSociedadSeleccionada")
        Dim grid = Control(Of DataGridView)(Hijo(Of CamposEspecificosModiForm)(), "uxgrdCampos")
        If campo IsNot Nothing Then grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(f) campo.Equals(f.Cells("uxColumnNombre").Value)).Cells("uxColumnNombre")
        Return grid
    End Function

    ''' <summary>Fills the current row of the custom fields' grid as a user does: type, mandatory or not, not
    ''' encrypted, and the name, typed last in the cell that the grid opens as it is entered, and left there.</summary>
    Private Shared Sub Rellena(ByVal grid As DataGridView, ByVal nombre As String, ByVal tipo As String, ByVal obligatorio As Boolean)
        ' The type and the mandatory flag are written first, and the name last. Moving the current
        ' cell to the name column and running DoEvents lets the grid open its editor, whose text
        ' is then set and left uncommitted. If the grid has not opened an editor, EditingControl
        ' is Nothing and the last line throws.
        Escribe(grid, "uxColumnTipoCampoEspecifico", tipo)
        If obligatorio Then Escribe(grid, "uxColumnObligatorio", True)
        grid.CurrentCell = grid.CurrentRow.Cells("uxColumnNombre")
        Application.DoEvents()
        grid.EditingControl.Text = nombre
    End Sub

    ' Custom fields added in their grid as a user adds them (a second one too), a field's values from its values cell, one deleted and one that has data kept.
    <Test>
    Public Sub CamposEspecificos()
        Dim sociedades = AbreSociedades()
        Dim grid = Campos(sociedades)
        ' A row added through the grid's menu and saved with no name gets the error text on its
        ' name cell.
        Menu(grid, "AñadirRegistro")
        Guarda(grid.FindForm())
        Assert.That(grid.Rows(0).Cells("uxColumnNombre").ErrorText, [Is].EqualTo("Introduzca el nombre"))
        Rellena(grid, "Web", "Texto", True)
        Guarda(grid.FindForm())
        ' The screen is reopened for each batch, so Campos reads a fresh grid.
        grid = Campos(sociedades)
        For Each campo In {"Fax", "Talla"}
            Menu(grid, "AñadirRegistro")
            Rellena(grid, campo, If(campo = "Talla", "Valores", "Texto"), False)
        Next
        Guarda(grid.FindForm())
        ' Orden follows the order of adding: 1, 2, 3. Obligatorio comes back as the text "1" or
        ' "0". Texto and Valores fields come back as type 54 and 56.
        Assert.That(Comun.Datos.Select("up_CamposEspecificos_Select").Rows.Cast(Of DataRow)().Select(Function(r) {r("Nombre"), r("IdTipoCampoEspecifico"), r("Orden"), r("Obligatorio")}),
                    [Is].EqualTo({({"Web", 54, 1, "1"}), ({"Fax", 54, 2, "0"}), ({"Talla", 56, 3, "0"})}))

        grid = Campos(sociedades, "Talla")
        ' The protected OnCellDoubleClick is called through reflection on the values cell of the
        ' current row (Talla). This raises the same event a double click does, and the second
        ' lambda then works on the dialog it opens.
        EnDialogo(Of CamposEspecificosValoresPosiblesModiForm)(
            Sub() GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns("uxColumnValores").Index, grid.CurrentRow.Index)}),
            Sub(valores)
                Dim lista = Control(Of DataGridView)(valores, "uxgrdCampos")
                For Each talla In {"S", "M"}
                    Menu(lista, "AñadirRegistro")
                    Escribe(lista, "uxColumnNombre", talla)
                Next
                Guarda(valores)
            End Sub)
        ' The values S and M take orders 1 and 2 and belong to field 3, Talla, which was the third
        ' field made.
        Assert.That(Comun.Datos.Select("up_CamposEspecificosValoresPosibles_Select").Rows.Cast(Of DataRow)().Select(Function(r) {r("Nombre"), r("Orden"), r("IdCampoEspecifico")}), [Is].EqualTo({({"S", 1, 3}), ({"M", 2, 3})}))

        ' A field with values is not deleted; another one, then, is, from its name cell that the grid opened as it was
        ' clicked, and the field that takes its row keeps its own name. The mandatory one shows ticked.
        grid = Campos(sociedades, "Talla")
        ' Only Web, the first row, shows as mandatory.
        Assert.That(grid.Rows.Cast(Of DataGridViewRow)().Select(Function(f) f.Cells("uxColumnObligatorio").FormattedValue), [Is].EqualTo({True, False, False}))
        ' The current cell is still on Talla from Campos, so the delete is refused because of its
        ' values.
        Assert.That(Responde(Sub() Menu(grid, "EliminarRegistros")), [Is].EqualTo({"No puede eliminar el campo Talla porque tiene valores asignados."}))
        ' Row 1 is Fax. Its name cell is made current, and DoEvents lets the grid open it before
        ' the deletion.
        grid.CurrentCell = grid.Rows(1).Cells("uxColumnNombre")
        Application.DoEvents()
        Menu(grid, "EliminarRegistros")
        Guarda(grid.FindForm())
        ' Fax is gone, and Talla, which moves up into its row, keeps its own name.
        Assert.That(Comun.Datos.Select("up_CamposEspecificos_Select").Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre")), [Is].EqualTo({"Web", "Talla"}))

        Pulsa(sociedades, "uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada")
        Dim datos = Hijo(Of CamposEspecificosDatosModiForm)()
        Guarda(datos)
        ' The data screen shows one text box per field, and uxtxtCampo1 is Web. Because Web is
        ' mandatory, an empty save warns with the field's name in lower case.
        Assert.That(Aviso(datos, "uxtxtCampo1"), [Is].EqualTo("Por favor, introduzca web."))
        Control(Of LabelText)(datos, "uxtxtCampo1").Valor = "www.alfa.es"
        Guarda(datos)
        ' A successful save closes the data screen.
        Assert.That(Principal.MdiChildren.OfType(Of CamposEspecificosDatosModiForm)(), [Is].Empty)
    End Sub

    <Test>
    Public Sub PersonasDeContacto()
        ' The contact persons' owner type 1 is a company type, and Alfa and Beta are inserted as
        ' its owners 1 and 2.
        Inserta("up_PersonasContactoTiposPropietarios_Insert", "@IdTipoPropietario", "@Nombre", "Sociedades", "@ParametroBuscar", "@NombreComercial",
                "@RegistroId", "IdSociedad", "@RegistroMostrar", "NombreComercial", "@ProcedimientoSelect", "up_Sociedades_Select", "@Formulario", "")
        For Each sociedad In {"Alfa", "Beta"}
            Inserta("up_PersonasContactoTiposPropietariosDatos_Insert", "@IdPropietario", "@IdTipoPropietario", 1, "@Propietario", sociedad)
        Next
        Pulsa(AbreDesdeMenu(Of ContactosConArbolForm)(), "uxToolStripButtonNuevo")
        ' The contact person list is reached through the search field of a new contact's edit
        ' screen.
        Dim lista = Elige(Of PersonasContactoForm)(Hijo(Of ContactosModiForm)(), "uxfndPersonaContacto")
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of PersonasContactoModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = 1
        Control(Of LabelBuscar)(modi, "uxfndPropietario").Valor = 1
        Guarda(modi)
        ' The name warning is placed on the personal-data panel as a whole.
        Assert.That(Aviso(modi, "uxPanelDatosPersonales"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of PanelDatosPersonales)(modi, "uxPanelDatosPersonales").TextBoxNombre.Text = "Ana"
        Guarda(modi)
        Busca(lista)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Ana"}))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonAsignarPropietario")
        Dim asigna = Hijo(Of PersonasContactoAsignaModiForm)()
        Control(Of LabelCombo)(asigna, "uxcmbTipoPropietario").Valor = 1
        Control(Of LabelBuscar)(asigna, "uxfndPropietario").Valor = 2
        Control(Of Button)(asigna, "uxbtnBuscar").PerformClick()
        SeleccionaFila(asigna, "uxgrdDisponibles", 0)
        Control(Of Button)(asigna, "uxbtnAsignar").PerformClick()
        Guarda(asigna)
        ' Ana ends with two owner links: Alfa, chosen when she was made, and Beta (owner 2),
        ' assigned afterwards.
        Assert.That(Comun.Datos.Select("up_PersonasContacto_Propietarios_Select", "@IdPersonaContacto", 1).Rows.Count, [Is].EqualTo(2))
    End Sub

    ' Issue 27: the files of a company, then of another while the first's screen is open, show the other's files.
    ' A file made in a company's files, of a type with access for the companies' files (the only type its combo
    ' offers), is listed with its type's name for that company, not for the other, and again when the company's files are opened once more.
    <Test>
    Public Sub ArchivosDeOtraSociedad()
        Dim tipos = AbreDesdeMenu(Of ArchivosTiposForm)()
        For Each tipo In {"Escrituras", "Nóminas"}
            Pulsa(tipos, "uxToolStripButtonNuevo")
            Dim tipoModi = Hijo(Of ArchivosTiposModiForm)()
            Control(Of LabelText)(tipoModi, "uxtxtNombre").Valor = tipo
            If tipo = "Escrituras" Then Control(Of Button)(tipoModi, "uxbtnSeleccionarTodo").PerformClick()
            Guarda(tipoModi)
        Next
        ' A unique temporary folder is made for the single file, and it is deleted once the file
        ' has been saved.
        Dim carpeta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "Escrituras_" & Guid.NewGuid().ToString("N"))).FullName
        IO.File.WriteAllText(IO.Path.Combine(carpeta, "escritura.txt"), "Escritura de Beta")
        ' hecho makes the file only on the first pass, for Beta. The passes Beta, Alfa, Beta check
        ' that Alfa's view shows nothing while the screen is reused, and that Beta's file shows
        ' again.
        Dim hecho As Boolean
        Dim lista = AbreDesdeMenu(Of SociedadesForm)()
        AñadeSociedad(lista, "Beta")
        AñadeSociedad(lista, "Alfa")
        Busca(lista)
        For Each sociedad In {"Beta", "Alfa", "Beta"}
            SeleccionaFila(lista, "uxgrd", Filas(lista, "uxgrd").FindIndex(Function(r) r("NombreComercial").Equals(sociedad)))
            Pulsa(lista, "uxToolStripButtonArchivos")
            Pulsa(lista, "uxToolStripButtonVerArchivos")
            ' The files list sits inside the multiple files screen, as a control named
            ' Archivos2Form.
            Dim archivos = Control(Of Archivos2Form)(Hijo(Of Archivos2MultipleForm)(), "Archivos2Form")
            ' The owner filter shows the company chosen on this pass, which shows the screen
            ' followed the change of company.
            Assert.That(Control(Of FiltroText)(archivos, "uxfltNombrePropietarios").Valor, [Is].EqualTo(sociedad))
            If Not hecho Then
                Pulsa(archivos, "uxToolStripButtonNuevo")
                ' The edit screen is taken as the last open form of its type, rather than through
                ' Hijo.
                Dim modi = Application.OpenForms.OfType(Of Archivos2ModiForm)().Last()
                Dim tipo = Control(Of LabelCombo)(modi, "uxcmbTipoArchivo")
                Assert.That(tipo.ComboBox.Items.Cast(Of DataRowView)().Select(Function(r) r("Nombre").ToString()), [Is].EqualTo({"", "Escrituras"}))
                Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
                ' EligeArchivo answers the file dialog that Examinar opens, with the path of the
                ' temporary file.
                GeneralDocumentosTests.EligeArchivo(IO.Path.Combine(carpeta, "escritura.txt"), Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
                tipo.Valor = 1
                Guarda(modi)
                IO.Directory.Delete(carpeta, True)
                hecho = True
            End If
            ' Beta lists its file with its type's name, and Alfa lists nothing.
            Assert.That(Filas(archivos, "uxgrd").Select(Function(r) r("Documento") & "|" & r("NombreArchivoTipo").ToString()), [Is].EqualTo(If(sociedad = "Beta", {"escritura.txt|Escrituras"}, {})))
        Next
    End Sub

    ''' <summary>Two calendar types made from the companies' Calendarios menu, which is rebuilt when their list closes; a
    ''' new type's calendars then open with their tool bar (the main window merged the menu and failed to give it back), and one is made.</summary>
    <Test>
    Public Sub CalendariosDeUnTipoNuevoTrasReconstruirElMenu()
        ' The calendars' owner type of companies, which no screen makes (the types' screen lists it).
        Comun.Datos.Execute("up_CalendariosTiposPropietarios_Insert", "@IdTipoPropietario", 4, "@Nombre", "Sociedades")
        ' Owner type 4 is inserted directly, before the companies screen opens.
        Dim sociedades = AbreSociedades()
        MenuCalendarios(sociedades).DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Tipos de calendario").PerformClick()
        Dim tipos = Hijo(Of CalendariosTiposUsuarioForm)()
        For Each nombre In {"Laboral", "Turnos"}
            Pulsa(tipos, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of CalendariosTiposUsuarioModiForm)()
            Control(Of LabelText)(modi, "uxtxtNombre").Valor = nombre
            Control(Of LabelCombo)(modi, "uxcmbTipo").ComboBox.SelectedIndex = 1
            Guarda(modi)
        Next
        tipos.Close()
        ' Closing the types' list rebuilds the Calendarios menu. The companies screen is activated
        ' and DoEvents run, so the main menu merges the rebuilt menu before it is read.
        sociedades.Activate()
        Application.DoEvents()
        ' Both types are listed in the order they were made, ahead of "Tipos de calendario".
        Assert.That(MenuCalendarios(sociedades).DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text), [Is].EqualTo({"Laboral", "Turnos", "Tipos de calendario"}))
        ' Index 1 is "Turnos", the type created here, and its first sub-item opens its calendar
        ' list.
        CType(MenuCalendarios(sociedades).DropDownItems(1), ToolStripMenuItem).DropDownItems(0).PerformClick()
        Dim lista = Hijo(Of CalendariosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim calendario = Hijo(Of CalendariosModiForm)()
        Control(Of LabelText)(calendario, "uxtxtDescripcion").Valor = "Turnos 2027"
        Control(Of PictureBox)(calendario, "uxpbxColor").BackColor = Color.LightGreen
        Guarda(calendario)
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Turnos 2027"}))
    End Sub

    ''' <summary>A timetable calendar made from the companies' Calendarios menu: Mondays from 8:00 to 15:30 are stored as
    ''' 7.5 hours, not 7.</summary>
    <Test>
    Public Sub HorarioDeHorasNoEnteras()
        ' TipoHorario 1 makes this a timetable type, with owner type 4, so it appears on the
        ' companies' menu.
        Inserta("up_CalendariosTiposUsuario_Insert", "@IdCalendarioTipoUsuario", "@Nombre", "Turnos", "@TipoHorario", 1, "@IdTipoPropietario", 4)
        Dim sociedades = AbreSociedades()
        CType(MenuCalendarios(sociedades).DropDownItems(0), ToolStripMenuItem).DropDownItems(0).PerformClick()
        Dim lista = Hijo(Of CalendariosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of CalendariosModiForm)()
        Control(Of LabelText)(modi, "uxtxtDescripcion").Valor = "Turnos 2027"
        Control(Of PictureBox)(modi, "uxpbxColor").BackColor = Color.LightGreen
        Control(Of CheckBoxI)(modi, "uxchkLunes").Checked = True
        Control(Of LabelDate)(modi, "uxpckHorarioInicio").DateTimePicker.Value = Today.AddHours(8)
        ' 8:00 to 15:30 (Today plus 15.5 hours) spans 15.5 − 8 = 7.5 hours. Truncating to whole
        ' hours would give 7.
        Control(Of LabelDate)(modi, "uxpckHorarioFin").DateTimePicker.Value = Today.AddHours(15.5)
        ' The Monday slot is added to the calendar before the save.
        Control(Of Button)(modi, "uxbtnAñadirHorario").PerformClick()
        Guarda(modi)
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Turnos 2027"}))
        ' A single day row is stored, with NumeroHoras read as a Decimal equal to 7.5.
        Assert.That(Comun.Datos.Select("up_CalendariosDias_Select").Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("NumeroHoras"))), [Is].EqualTo({7.5D}))
    End Sub

    ''' <summary>A record of a module (work centre, shipping address) of the company Alfa, whose owner assignments the database
    ''' refuses: the assignment screen stays open, not taken as saved.</summary>
    Private Sub AsignacionRechazada(Of TLista As Form, TModi As Form, TAsigna As Form)(ByVal boton As String, ByVal tabla As String)
        ' The owner type and two owners are set up as in ModuloConAsignacion, but only Alfa is
        ' made.
        Inserta("up_" & tabla & "TiposPropietarios_Insert", "@IdTipoPropietario", "@Nombre", "Clientes", "@ParametroBuscar", "@Nombre", "@RegistroId", "Id",
                "@RegistroMostrar", "Nombre", "@ProcedimientoSelect", "up_Clientes_Select", "@Formulario", "")
        For Each cliente In {"Cliente Uno", "Cliente Dos"}
            Inserta("up_" & tabla & "TiposPropietariosDatos_Insert", "@IdPropietario", "@IdTipoPropietario", 1, "@Propietario", cliente)
        Next
        Dim sociedades = AbreDesdeMenu(Of SociedadesForm)()
        AñadeSociedad(sociedades, "Alfa")
        Busca(sociedades)
        AñadeDeSociedad(Of TLista, TModi)(sociedades, "Alfa", boton, "Sede")
        ' AñadeDeSociedad leaves the list it used open, and it is taken back here.
        Dim lista = Hijo(Of TLista)()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonAsignarPropietario")
        Dim asigna = Hijo(Of TAsigna)()
        Control(Of LabelCombo)(asigna, "uxcmbTipoPropietario").Valor = 1
        Control(Of LabelBuscar)(asigna, "uxfndPropietario").Valor = 2
        Control(Of Button)(asigna, "uxbtnBuscar").PerformClick()
        SeleccionaFila(asigna, "uxgrdDisponibles", 0)
        Control(Of Button)(asigna, "uxbtnAsignar").PerformClick()
        ' Rechaza is called only after the owner has been moved to the assigned side, so only the
        ' final save meets the refusal.
        Rechaza(tabla & "_Propietarios")
        Guarda(asigna)
        ' A refused save leaves the assignment screen open; it is not disposed.
        Assert.That(asigna.IsDisposed, [Is].False)
    End Sub

    <Test>
    Public Sub CentrosDeTrabajoConAsignacionRechazada()
        ' The refused assignment is checked for work centres.
        AsignacionRechazada(Of CentrosTrabajoForm, CentrosTrabajoModiForm, CentrosTrabajoAsignaModiForm)("uxToolStripButtonCentrosTrabajo", "CentrosTrabajo")
    End Sub

    <Test>
    Public Sub DireccionesDeEnvioConAsignacionRechazada()
        ' The refused assignment is checked for shipping addresses.
        AsignacionRechazada(Of DireccionesEnvioForm, DireccionesEnvioModiForm, DireccionesEnvioAsignaModiForm)("uxToolStripButtonDireccionesEnvio", "DireccionesEnvio")
    End Sub

    ''' <summary>A new work centre whose link to its company the database refuses is not taken as saved: its screen stays open.</summary>
    <Test>
    Public Sub CentroDeTrabajoSinEnlaceConSuSociedad()
        Dim sociedades = AbreDesdeMenu(Of SociedadesForm)()
        AñadeSociedad(sociedades, "Alfa")
        Busca(sociedades)
        ' Rechaza is set before the work centre is made, so the refusal falls on the save that
        ' links the new centre to Alfa.
        Rechaza("CentrosTrabajo_Propietarios")
        AñadeDeSociedad(Of CentrosTrabajoForm, CentrosTrabajoModiForm)(sociedades, "Alfa", "uxToolStripButtonCentrosTrabajo", "Sede")
        ' The edit screen is still among the main window's children, so the refused save did not
        ' close it.
        Assert.That(Principal.MdiChildren.OfType(Of CentrosTrabajoModiForm)(), [Is].Not.Empty)
    End Sub
End Class
