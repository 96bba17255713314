Imports NUnit.Framework
Imports Recursos
Imports TeldaVan

' TeldaVan: training contracts, entities, occupations and their masters, from the main window's menu.
<TestFixture>
Public Class TeldaVanTests
    Inherits Pantallas

    ''' <summary>
    ''' Hides the base class's Texto with a version typed to TextBox, so callers can read and set
    ''' Text without a cast. Control(Of TextBox) finds the control by name on the form.
    ''' </summary>
    Private Shared Shadows Function Texto(ByVal formulario As Form, ByVal nombre As String) As TextBox
        Return Control(Of TextBox)(formulario, nombre)
    End Function

    ' A student with its identity document; the same document again is refused.
    <Test>
    Public Sub Alumnos()
        ' The two Tipos rows give the student screen its document-type and sex lists. The stored
        ' row checked at the end expects ids 1 and 2, the order these rows are inserted in.
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 4, "@Nombre", "DNI")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 5, "@Nombre", "Mujer")
        ' A student stored beforehand with a different document, so the duplicate check below has
        ' to compare values and not just find any existing row.
        Inserta("up_cf_Alumnos_Insert", "@IdAlumno", "@Nombre", "Luis", "@IdTipoDocumentoIdentificacion", 1, "@DocumentoIdentificacion", "33333333P")
        ' Each pass opens a fresh student screen from the menu. The second pass types the same
        ' document the first pass saved, so only the first save can succeed.
        For Each nombre In {"Ana", "Eva"}
            Dim alumno = AbreDesdeMenu(Of AlumnosModiForm)()
            Texto(alumno, "uxtxtNombre").Text = nombre
            Texto(alumno, "uxtxtPrimerApellido").Text = "Pérez"
            Texto(alumno, "uxtxtDocumentoIdentificacion").Text = "12345678Z"
            Texto(alumno, "uxtxtNuss").Text = "281234567840"
            ' Acepta wraps the click so that any message box raised by the save is answered and
            ' the test does not block.
            Acepta(Sub() Control(Of Button)(alumno, "uxbtnGuardar").PerformClick())
            ' The second student repeats the first one's document. The screen must show the
            ' duplicate warning beside the document box and stay open. A successful save closes
            ' and disposes the form.
            If nombre = "Eva" Then
                Assert.That(Aviso(alumno, Texto(alumno, "uxtxtDocumentoIdentificacion")), [Is].EqualTo("Ya existe un registro con este mismo DNI"))
                Assert.That(alumno.IsDisposed, [Is].False)
            Else
                Assert.That(alumno.IsDisposed)
            End If
        Next
        ' Single throws unless exactly one row matches. This also checks that the refused save
        ' stored nothing extra under the first student's name.
        Dim fila = Comun.Datos.Select("up_cf_Alumnos_Select", "@Nombre", "Ana").Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("Nombre"), fila("DocumentoIdentificacion"), fila("IdTipoSexo")}, [Is].EqualTo({"Ana", "12345678Z", 2}))
    End Sub

    ' The first INEM delegation, of a province.
    <Test>
    Public Sub DelegacionesInem()
        ' Inserta returns the new row's id. That id is then both the combo's SelectedValue and the
        ' filter for the stored delegation.
        Dim lugo = Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Lugo")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 9, "@Nombre", "Oficina de empleo")
        Dim delegacion = AbreDesdeMenu(Of DelegacionesInemModiForm)()
        ' Saving with the name still empty must be refused with a warning on the name box before
        ' any data is typed.
        Acepta(Sub() Control(Of Button)(delegacion, "uxButtonGuardar").PerformClick())
        Assert.That(Aviso(delegacion, Texto(delegacion, "uxTextBoxNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(delegacion, "uxTextBoxNombre").Text = "Oficina de Lugo"
        Control(Of ComboBox)(delegacion, "uxComboBoxProvincia").SelectedValue = lugo
        Acepta(Sub() Control(Of Button)(delegacion, "uxButtonGuardar").PerformClick())
        Assert.That(delegacion.IsDisposed)
        Dim fila = Comun.Datos.Select("up_cf_DelegacionesInem_Select", "@IdProvincia", lugo).Rows.Cast(Of DataRow)().Single()
        ' The delegation type expected is 1, the only delegation Tipos row inserted in this test.
        Assert.That({fila("Nombre"), fila("IdProvincia"), fila("IdTipoDelegacionInem")}, [Is].EqualTo({"Oficina de Lugo", lugo, 1}))
    End Sub
    ' The company's contact data; each of its fields is required; saved again, it changes the owner's one row.
    <Test>
    Public Sub DatosContacto()
        ' The screen edits one fixed row of contact data, so there is no list and no search. It
        ' opens straight from the menu.
        Dim datos = AbreDesdeMenu(Of DatosContactoTelrivelModiForm)()
        ' An empty save must warn first on the contact person, the first required field.
        Acepta(Sub() Control(Of Button)(datos, "uxButtonGuardar").PerformClick())
        Assert.That(Aviso(datos, Texto(datos, "uxTextBoxContacto")), [Is].EqualTo("Por favor, introduzca la persona decontacto."))
        ' Builds each text box name from its field, for example "Contacto" gives uxTextBoxContacto
        ' with the text "Contacto de prueba". All five required fields are filled before the next
        ' save.
        For Each campo In {"Contacto", "Telefono", "Fax", "Email", "Direccion"}
            Texto(datos, "uxTextBox" & campo).Text = campo & " de prueba"
        Next
        Acepta(Sub() Control(Of Button)(datos, "uxButtonGuardar").PerformClick())
        Dim fila = Comun.Datos.Select("up_cf_DatosContacto_Select_Telrivel").Rows.Cast(Of DataRow)().Single()
        ' The procedure sends no key: the new row takes the table's next number.
        Assert.That({fila("IdDatoContacto"), fila("PersonaContacto"), fila("Email"), fila("IdPropietario"), fila("IdTipoPropietario")}, [Is].EqualTo({1, "Contacto de prueba", "Email de prueba", 8, 18}))
        ' Changing one field and saving again exercises the update path on the same row.
        Texto(datos, "uxTextBoxContacto").Text = "Otro contacto"
        Acepta(Sub() Control(Of Button)(datos, "uxButtonGuardar").PerformClick())
        ' Reopened, the screen reads the saved row without error; the phone, fax, e-mail and address that the procedure
        ' pivots into TelefonoValor… the stand-in leaves empty.
        Dim errores = IO.Path.Combine(GLOBAL_Ruta, "Errores.log")
        ' Records how long the error log already is. If the file is absent the length is 0, so the
        ' later Substring reads only entries written after this point.
        Dim anotados = If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Length
        ' The screen is closed and opened again so the value is read back from storage and not
        ' from the old controls.
        datos.Close()
        Assert.That(Texto(AbreDesdeMenu(Of DatosContactoTelrivelModiForm)(), "uxTextBoxContacto").Text, [Is].EqualTo("Otro contacto"))
        Assert.That(If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Substring(anotados), [Is].Empty)
        ' Still only the row with id 1: the second save changed the existing row rather than
        ' adding one.
        Assert.That(Comun.Datos.Select("up_cf_DatosContacto_Select_Telrivel").Rows.Cast(Of DataRow)().Select(Function(r) r("IdDatoContacto")), [Is].EqualTo({1}))
    End Sub

    ' The first document template, in a folder, with its types.
    <Test>
    Public Sub Documentos()
        ' The folder's id is kept to check it against the saved document's IdDirectorio.
        Dim carpeta = Inserta("up_cf_Directorios_Insert", "@IdDirectorio", "@Direccion", "Plantillas")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 11, "@Nombre", "Programa formativo")
        Dim documento = AbreDesdeMenu(Of DocumentosModiForm)()
        ' An empty save is refused first, with the name warning.
        Acepta(Sub() Control(Of Button)(documento, "uxButtonGuardar").PerformClick())
        Assert.That(Aviso(documento, Texto(documento, "uxTextBoxNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(documento, "uxTextBoxNombre").Text = "Programa"
        Texto(documento, "uxTextBoxNombreArchivo").Text = "programa"
        Texto(documento, "uxTextBoxExtensionArchivo").Text = "pdf"
        Acepta(Sub() Control(Of Button)(documento, "uxButtonGuardar").PerformClick())
        Assert.That(documento.IsDisposed)
        Dim fila = Comun.Datos.Select("up_cf_Documentos_Select", "@Nombre", "Programa").Rows.Cast(Of DataRow)().Single()
        ' IdsTipoDocumento is compared as the string "1", a text field and not a number; 1 is the
        ' only document type inserted here.
        Assert.That({fila("NombreArchivo"), fila("IdDirectorio"), fila("IdsTipoDocumento")}, [Is].EqualTo({"programa", carpeta, "1"}))
    End Sub

    ' A question of an exam with its four answers, only one of them right.
    <Test>
    Public Sub Preguntas()
        ' An earlier question of the same exam, with one answer of its own. The answers of the new
        ' question must then be found by its own id and not by exam alone.
        Dim anterior = Inserta("up_cf_ExamenesPreguntas_Insert", "@IdExamenPregunta", "@Pregunta", "¿Qué es un NUSS?", "@IdExamen", 4)
        Inserta("up_cf_ExamenesRespuestas_Insert", "@IdExamenRespuesta", "@IdExamenPregunta", anterior, "@Respuesta", "Un número", "@Correcta", 1)
        ' The exam's screen gives the question its exam.
        Dim pregunta As New PreguntasModiForm With {.IdExamen = 4, .MdiParent = Principal}
        pregunta.Show()
        Texto(pregunta, "uxTextBoxPregunta").Text = "¿Cuánto dura el contrato?"
        For Each letra In {"A", "B", "C", "D"}
            Texto(pregunta, "uxTextBoxRespuesta" & letra).Text = "Respuesta " & letra
        Next
        ' Two answers ticked as correct must be refused, with the warning on the correct-answer
        ' label.
        Control(Of CheckBox)(pregunta, "uxCheckBoxCorrectaA").Checked = True
        Control(Of CheckBox)(pregunta, "uxCheckBoxCorrectaC").Checked = True
        Acepta(Sub() Control(Of Button)(pregunta, "uxButtonGuardar").PerformClick())
        Assert.That(Aviso(pregunta, Control(Of Label)(pregunta, "uxLabelCorrecta")), [Is].EqualTo("No puede haber más de una respuesta correcta."))
        ' Unticking A leaves only C correct, so the second save is accepted and closes the form.
        Control(Of CheckBox)(pregunta, "uxCheckBoxCorrectaA").Checked = False
        Acepta(Sub() Control(Of Button)(pregunta, "uxButtonGuardar").PerformClick())
        Assert.That(pregunta.IsDisposed)
        ' The new question is looked up by exam and text. The earlier question of exam 4 has
        ' different text, so only the new one matches.
        Dim nueva = Comun.Datos.SelectRegistro("up_cf_ExamenesPreguntas_Select", "@IdExamen", 4, "@Pregunta", "¿Cuánto dura el contrato?")
        Dim respuestas = Comun.Datos.Select("up_cf_ExamenesRespuestas_Select", "@IdExamenPregunta", nueva("IdExamenPregunta")).Rows.Cast(Of DataRow)()
        ' The answers come back in order A to D, each with Correcta as 0 or 1; only C, the one
        ' left ticked, is 1.
        Assert.That(respuestas.Select(Function(r) r("Respuesta") & "=" & r("Correcta")), [Is].EqualTo({"Respuesta A=0", "Respuesta B=0", "Respuesta C=1", "Respuesta D=0"}))
    End Sub
    ' The collective agreements' list, as the contract's finder opens it: add, filter, edit and delete.
    <Test>
    Public Sub Convenios()
        ' The list is built and shown as an MDI child of the main window, as the contract finder
        ' opens it, rather than from the menu.
        Dim lista As New ConveniosForm With {.MdiParent = Principal}
        lista.Show()
        ' Each agreement is added through the list's New button. Hijo returns the edit screen that
        ' the button opened.
        For Each convenio In {"Hostelería", "Comercio"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of ConveniosModiForm)()
            ' The code is the first three letters in upper case: "Hostelería" gives "HOS" and
            ' "Comercio" gives "COM".
            Control(Of LabelText)(modi, "uxtxtCodigo").Valor = convenio.Substring(0, 3).ToUpper()
            ' Only for the second agreement is an empty name saved first, to check the refusal
            ' message without it.
            If convenio = "Comercio" Then
                Acepta(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
                Assert.That(Aviso(modi, Control(Of LabelText)(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca una denominación para el convenio."))
            End If
            Control(Of LabelText)(modi, "uxtxtNombre").Valor = convenio
            Acepta(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
        Next
        ' The filter "com" in lower case still finds the code "COM", so the search ignores case.
        ' It returns only the second agreement.
        Control(Of FiltroText)(lista, "uxfltCodigo").Valor = "com"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Denominacion")), [Is].EqualTo({"Comercio"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        ' The edit screen opened for the selected row. After saving it, the list shows the new
        ' name without another search.
        Dim cambio = Hijo(Of ConveniosModiForm)()
        Control(Of LabelText)(cambio, "uxtxtNombre").Valor = "Comercio textil"
        Acepta(Sub() Control(Of Button)(cambio, "uxbtnGuardar").PerformClick())
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Denominacion")), [Is].EqualTo({"Comercio textil"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        ' Clearing the filter and searching again shows every remaining agreement. Only the first
        ' is left after the delete.
        Control(Of FiltroText)(lista, "uxfltCodigo").Valor = String.Empty
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Denominacion")), [Is].EqualTo({"Hostelería"}))
    End Sub
    ' A member of staff made from the partner company's staff, with its types.
    <Test>
    Public Sub Personal()
        ' Execute with explicit ids, unlike Inserta, so the staff type keeps id 25, the value
        ' checked at the end.
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 11, "@IdTipoDefinicion", 4, "@Nombre", "NIF")
        Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Lugo")
        Inserta("up_cf_Paises_Insert", "@IdPais", "@Nombre", "España")
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 25, "@IdTipoDefinicion", 8, "@Nombre", "Tutor")
        ' The same staff id 70 is used in both partner procedures. The active-staff list and the
        ' detailed record must refer to the same person for the screen to copy it.
        Comun.Datos.Execute("up_fx_PersonalActivo_Insert", "@IdPersonal", 70, "@Nombre", "Marta Ríos")
        ' The partner's record, as its staff procedure gives it, alone in the data.
        Comun.Datos.Execute("up_fx_Personal_Insert", "@IdPersonal", 70, "@NombreCompleto", "Marta", "@FechaNacimiento", #5/4/1990#, "@Documento", "12345678Z", "@Nuss", "",
            "@Telefono", "982000000", "@Email", "marta@example.com", "@Direccion", "Rúa Nova 2", "@CodigoPostal", "", "@Poblacion", "Lugo", "@Observaciones", "",
            "@Consultor", 0, "@IdDepartamentopersonal", 3)
        ' The partner's only member of staff is chosen and copied.
        Dim personal = AbreDesdeMenu(Of PersonalModiForm)()
        ' The new staff screen opens already filled from the partner's only member of staff, so
        ' the document shows before anything is typed.
        Assert.That(Texto(personal, "uxtxtDocumentoIdentificacion").Text, [Is].EqualTo("12345678Z"))
        Acepta(Sub() Control(Of Button)(personal, "uxbtnGuardar").PerformClick())
        ' The copied record has no first surname, so the first save is refused on that field.
        Assert.That(Aviso(personal, Texto(personal, "uxtxtPrimerApellido")), [Is].EqualTo("Por favor, introduzca el primer apellido"))
        Texto(personal, "uxtxtPrimerApellido").Text = "Ríos"
        ' Selects the first and only staff type, the one inserted with id 25.
        Control(Of ListBox)(personal, "uxlstTiposPersonal").SetSelected(0, True)
        Acepta(Sub() Control(Of Button)(personal, "uxbtnGuardar").PerformClick())
        Assert.That(personal.IsDisposed)
        ' The new staff row is found by the partner's id 70, the link kept to the copied record.
        Dim fila = Comun.Datos.SelectRegistro("up_cf_Personal_Select", "@IdPersonalTelrivel", 70)
        Assert.That({fila("Nombre"), fila("PrimerApellido"), fila("Email")}, [Is].EqualTo({"Marta", "Ríos", "marta@example.com"}))
        ' The staff types come back as the text "25", the single type selected.
        Assert.That(Comun.Datos.SelectRegistro("up_cf_Personal_Tipos_Select", "@IdPersonal", fila("IdPersonal"))("IdsTipoPersonal"), [Is].EqualTo("25"))
    End Sub
    ' An advisory firm's commercial contacts, as the entities' list opens them: add, edit and delete.
    <Test>
    Public Sub ContactosComerciales()
        ' Two advisory firms: the list opened for the first must not show the contact already
        ' stored for the second.
        Dim asesoria = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Asesoría Miño", "@IdTipoEntidad", 208)
        Dim otra = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Asesoría Sil", "@IdTipoEntidad", 208)
        Dim comercial = Inserta("up_cf_Personal_Insert", "@IdPersonal", "@NombreCompleto", "Rosa Díaz")
        Dim visita = Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 26, "@Nombre", "Visita")
        ' A contact of the other firm, dated, with a recontact. It stays in the table throughout
        ' and is the one row counted at the end.
        Inserta("up_cf_Entidades_ContactosComerciales_Insert", "@IdEntidadContactoComercial", "@IdPersonal", comercial, "@Fecha", #3/2/2026#, "@IdAsesoria", otra,
                "@IdTipoEntidadContactoComercial", visita, "@Observaciones", "Primera visita", "@Recontacto", 1, "@FechaRecontacto", #4/1/2026#, "@ObservacionesRecontacto", "")
        ' LlamadoDesdeEntidades and IdAsesoria are set before Show, so the list loads only this
        ' firm's contacts. The list therefore starts empty.
        Dim lista As New ContactoComercialAsesoriaForm With {.LlamadoDesdeEntidades = True, .IdAsesoria = asesoria, .MdiParent = Principal}
        lista.Show()
        Assert.That(Filas(lista, "uxgrdContactos"), [Is].Empty)

        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim contacto = Hijo(Of ContactoComercialAsesoriaModiForm)()
        ' A contact added from this list gets the firm already chosen, and the firm combo is
        ' disabled so it cannot be changed.
        Assert.That({Control(Of ComboBox)(contacto, "uxcmbAsesoria").SelectedValue, Control(Of ComboBox)(contacto, "uxcmbAsesoria").Enabled}, [Is].EqualTo({asesoria, False}))
        ' Clearing the person combo forces the required-person warning on the first save.
        Control(Of ComboBox)(contacto, "uxcmbPersona").SelectedIndex = -1
        Acepta(Sub() Control(Of Button)(contacto, "uxbtnGuardar").PerformClick())
        Assert.That(Aviso(contacto, Control(Of ComboBox)(contacto, "uxcmbPersona")), [Is].EqualTo("Por favor, introduzca la persona que realiza el contacto."))
        Control(Of ComboBox)(contacto, "uxcmbPersona").SelectedValue = comercial
        Texto(contacto, "uxtxtObservaciones").Text = "Llamada"
        Acepta(Sub() Control(Of Button)(contacto, "uxbtnGuardar").PerformClick())
        ' After saving, the list refreshes itself and shows the new contact without a search.
        Assert.That(Filas(lista, "uxgrdContactos").Select(Function(r) r("Observaciones")), [Is].EqualTo({"Llamada"}))

        SeleccionaFila(lista, "uxgrdContactos", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim cambio = Hijo(Of ContactoComercialAsesoriaModiForm)()
        Texto(cambio, "uxtxtObservaciones").Text = "Llamada y visita"
        Acepta(Sub() Control(Of Button)(cambio, "uxbtnGuardar").PerformClick())
        Assert.That(Filas(lista, "uxgrdContactos").Select(Function(r) r("Observaciones")), [Is].EqualTo({"Llamada y visita"}))

        SeleccionaFila(lista, "uxgrdContactos", 0)
        ' The delete goes through Acepta, so its confirmation box is answered.
        Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Filas(lista, "uxgrdContactos"), [Is].Empty)
        ' The table still holds one contact, the other firm's. The delete removed only the
        ' selected row.
        Assert.That(Comun.Datos.Select("up_cf_Entidades_ContactosComerciales_Select").Rows.Count, [Is].EqualTo(1))
    End Sub
    ''' <summary>Picks the first record of the entities' list that a finder's button opens.</summary>
    Private Function EligeEntidad(ByVal formulario As Form, ByVal buscador As String) As Integer
        ' Opens the entities list through the finder button and searches. It then picks the first
        ' row and sends it back to the finder, the way a user double-clicks it.
        Dim entidades = Elige(Of EntidadesForm)(formulario, buscador)
        Busca(entidades)
        SeleccionaFila(entidades, "uxgrdEntidades", 0)
        entidades.SeleccionaRegistroActual()
        ' The id is read back from the finder. Callers compare it with the entity they inserted,
        ' which works when that entity is the only or first row listed.
        Return CInt(Control(Of LabelBuscar)(formulario, buscador).Valor)
    End Function

    ''' <summary>An entity, as its screen saves it.</summary>
    Private Shared Function Entidad(ByVal nombre As String, ByVal documento As String) As Integer
        ' Inserts an entity with just a trade name and document and returns the new id.
        Return Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", nombre, "@DocumentoIdentificacion", documento)
    End Function

    ' Clients added from the main window's clients' list, of a client's type, the first one on an empty database with its contact data typed in its grids (a client's document already used refused), filtered, edited and deleted.
    <Test>
    Public Sub Entidades()
        ' The CIF and company types get fixed ids. The stored entities are later selected by type
        ' 74.
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 12, "@IdTipoDefinicion", 4, "@Nombre", "CIF")
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 74, "@IdTipoDefinicion", 19, "@Nombre", "Empresa")
        ' The menu item is found by its text, which opens the list restricted to clients.
        Dim lista = AbreDesdeMenu(Of EntidadesForm)("Entidades: clientes")
        ' Ticking the type filter fills its combo with the only client type, Empresa.
        Control(Of CheckBox)(lista, "uxchkTipoEntidad").Checked = True
        Assert.That(Control(Of ComboBox)(lista, "uxcmbTipoEntidad").Text, [Is].EqualTo("Empresa"))
        ' The first search runs on an empty table. Later checks show that the list does not pick
        ' up new records until it searches again.
        Busca(lista)
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim primera = Hijo(Of EntidadesModiForm)()
        Texto(primera, "uxtxtNombreComercial").Text = "Hostal Sil"
        Texto(primera, "uxtxtRazonSocial").Text = "Sil SL"
        Texto(primera, "uxtxtDocumentoIdentificacion").Text = "B27111111"
        ' Its e-mail, phones, fax, web page and contact person, each added and typed in its grid.
        Dim contacto = {"Email", "sil@example.com", "TelefonoFijo", "982111111", "TelefonoMovil", "611111111", "Fax", "982111112", "PaginaWeb", "http://sil.example.com", "PersonaContacto", "Ana Gil"}
        ' Step 2 walks the pairs: i = 0 reads "Email" and its value at index 1, i = 2 reads
        ' "TelefonoFijo", and so on up to index 11.
        For i = 0 To contacto.Length - 1 Step 2
            Dim grid = Control(Of DataGridView)(primera, "uxgrd" & contacto(i))
            Assert.That(grid.Columns.Contains("EmailValor"), [Is].False, "only the company's contact data pivot their values")
            ' Adds a row through the grid's context menu, then types the value into that row's
            ' cell with Escribe.
            Menu(grid, "AñadirRegistro")
            Escribe(grid, "uxColumn" & contacto(i) & "Valor", contacto(i + 1))
        Next
        Acepta(Sub() Control(Of Button)(primera, "uxbtnGuardar").PerformClick())
        ' The first entity in an empty database gets owner id 1. Each grid value is stored as its
        ' own contact row with priority 1. EquivalentTo ignores the row order.
        Assert.That(Comun.Datos.Select("up_cf_DatosContacto_Select", "@IdPropietario", 1).Rows.Cast(Of DataRow)().Select(Function(r) {r("IdTipoDatoContacto"), r("Valor"), r("Prioridad")}),
                    [Is].EquivalentTo({({"66", "sil@example.com", 1}), ({"62", "982111111", 1}), ({"63", "611111111", 1}), ({"65", "982111112", 1}), ({"67", "http://sil.example.com", 1}), ({"68", "Ana Gil", 1})}))
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim nueva = Hijo(Of EntidadesModiForm)()
        Texto(nueva, "uxtxtNombreComercial").Text = "Bar Miño"
        Texto(nueva, "uxtxtRazonSocial").Text = "Miño SL"
        ' Same document as the first client, so the save must be refused with the duplicate-CIF
        ' warning.
        Texto(nueva, "uxtxtDocumentoIdentificacion").Text = "B27111111"
        Acepta(Sub() Control(Of Button)(nueva, "uxbtnGuardar").PerformClick())
        Assert.That(Aviso(nueva, Texto(nueva, "uxtxtDocumentoIdentificacion")), [Is].EqualTo("Ya existe un registro con este CIF"))
        Texto(nueva, "uxtxtDocumentoIdentificacion").Text = "B27222223"
        Acepta(Sub() Control(Of Button)(nueva, "uxbtnGuardar").PerformClick())
        ' The list searched on an empty table does not show the new records until it searches again.
        Busca(lista)
        Assert.That(Filas(lista, "uxgrdEntidades").Select(Function(r) r("NombreComercial")), [Is].EqualTo({"Hostal Sil", "Bar Miño"}))
        ' Both clients are stored with type 74, the type the list's filter offered for the new
        ' records.
        Assert.That(Comun.Datos.Select("up_cf_Entidades_Select", "@IdTipoEntidad", 74).Rows.Cast(Of DataRow)().Select(Function(r) r("NombreComercial")), [Is].EqualTo({"Hostal Sil", "Bar Miño"}))

        Control(Of CheckBox)(lista, "uxchkNombre").Checked = True
        ' A lower-case name filter still finds the second client, so the name search ignores case.
        Texto(lista, "uxtxtNombre").Text = "bar miño"
        Busca(lista)
        Assert.That(Filas(lista, "uxgrdEntidades").Select(Function(r) r("RazonSocial")), [Is].EqualTo({"Miño SL"}))
        SeleccionaFila(lista, "uxgrdEntidades", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim cambio = Hijo(Of EntidadesModiForm)()
        ' The edit screen opens with the selected row's names, which shows it loaded the right
        ' record.
        Assert.That({Texto(cambio, "uxtxtNombreComercial").Text, Texto(cambio, "uxtxtRazonSocial").Text}, [Is].EqualTo({"Bar Miño", "Miño SL"}))
        Texto(cambio, "uxtxtObservaciones").Text = "Cliente nuevo"
        Acepta(Sub() Control(Of Button)(cambio, "uxbtnGuardar").PerformClick())
        ' Saving the edit refreshes the list with the new observations without a search.
        Assert.That(Filas(lista, "uxgrdEntidades").Select(Function(r) r("Observaciones")), [Is].EqualTo({"Cliente nuevo"}))

        SeleccionaFila(lista, "uxgrdEntidades", 0)
        Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Filas(lista, "uxgrdEntidades"), [Is].Empty)
        ' The delete removed only the filtered, selected client; the first one stays.
        Assert.That(Comun.Datos.Select("up_cf_Entidades_Select").Rows.Cast(Of DataRow)().Select(Function(r) r("NombreComercial")), [Is].EqualTo({"Hostal Sil"}))
    End Sub

    ' A new advisory firm takes its names from the CRM client picked in the clients' list.
    <Test>
    Public Sub ClientesCrm()
        ' A CRM client with no e-mail, phone, fax or web. Picking it must copy only its names.
        Dim cliente = Inserta("up_fx_Clientes_Insert", "@IdCliente", "@Nombre", "Hostal Sil SL", "@NombreComercial", "Hostal Sil", "@RazonSocial", "Hostal Sil SL",
                              "@IdTipoDocumentoIdentificacion", 0, "@CIF", "B27111111", "@CP", "27001",
                              "@Direccion", "Rúa Nova 2", "@Poblacion", "Lugo", "@IdProvincia", 0, "@IdConsultor", 0, "@IdColaborador", 0,
                              "@Email", DBNull.Value, "@Telefono", DBNull.Value, "@Fax", DBNull.Value, "@DireccionWeb", DBNull.Value)
        ' The CIF type is given id 12 here as well. Its document type is 0, so no document type is
        ' copied from the client.
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 12, "@IdTipoDefinicion", 4, "@Nombre", "CIF")
        ' Another client, with the contact data that the procedure gives in columns of their own.
        Inserta("up_fx_Clientes_Insert", "@IdCliente", "@Nombre", "Bar Miño", "@NombreComercial", "Bar Miño", "@RazonSocial", "Miño SL", "@Email", "mino@example.com", "@Telefono", "982000000", "@Fax", "982000001", "@DireccionWeb", "mino.example")
        ' The advisory firms' list of the agreements' finder, where a new firm is added.
        Pulsa(AbreDesdeMenu(Of AcuerdosForm)(), "uxToolStripButtonNuevo")
        Dim asesorias = Elige(Of EntidadesForm)(Hijo(Of AcuerdosModiForm)(), "uxfndAsesorias")
        Pulsa(asesorias, "uxToolStripButtonNuevo")
        Dim asesoria = Hijo(Of EntidadesModiForm)()
        ' The firm's client finder opens the CRM clients list.
        Dim clientes = Elige(Of ClientesTelrivelForm)(asesoria, "uxfndCliente")
        Control(Of Button)(clientes, "uxbtnBuscar").PerformClick()
        ' Row 0 is the first client, the one with no contact data.
        SeleccionaFila(clientes, "uxgrd", 0)
        clientes.SeleccionaRegistroActual()
        ' The finder holds the chosen client's id, and its trade name and company name are copied
        ' into the firm.
        Assert.That(Control(Of LabelBuscar)(asesoria, "uxfndCliente").Valor, [Is].EqualTo(cliente))
        Assert.That({Texto(asesoria, "uxtxtNombreComercial").Text, Texto(asesoria, "uxtxtRazonSocial").Text}, [Is].EqualTo({"Hostal Sil", "Hostal Sil SL"}))
        ' Another client's e-mail and phone go into the firm's contact data.
        clientes = Elige(Of ClientesTelrivelForm)(asesoria, "uxfndCliente")
        Control(Of Button)(clientes, "uxbtnBuscar").PerformClick()
        ' Row 1 is the second client. Its e-mail and phone must land as one row each in the firm's
        ' contact grids.
        SeleccionaFila(clientes, "uxgrd", 1)
        clientes.SeleccionaRegistroActual()
        Assert.That({Filas(asesoria, "uxgrdEmail").Single()("Valor"), Filas(asesoria, "uxgrdTelefonoFijo").Single()("Valor")}, [Is].EqualTo({"mino@example.com", "982000000"}))
        ' Saved (the owner type given as an enum), the data file loads again at the next start.
        Texto(asesoria, "uxtxtDocumentoIdentificacion").Text = "B27222223"
        ' A new document replaces the one copied from the first client before saving; the save
        ' must close the form.
        Acepta(Sub() Control(Of Button)(asesoria, "uxbtnGuardar").PerformClick())
        Assert.That(asesoria.IsDisposed)
        ' The property is reassigned its own value, so its setter runs again. Together with the
        ' repeated start-up below, the next query reads the data after a restart.
        Comun.BaseDatosSustituta.RutaArchivo = Comun.BaseDatosSustituta.RutaArchivo
        Global.Principal.Inicio.Inicializa()
        ' The contact row saved from the second client's e-mail carries owner type 18.
        Assert.That(Comun.Datos.Select("up_cf_DatosContacto_Select", "@Valor", "mino@example.com").Rows(0)("IdTipoPropietario"), [Is].EqualTo(18))
        ' Opened again from the list, the firm shows the name of its CRM client.
        Busca(asesorias)
        SeleccionaFila(asesorias, "uxgrdEntidades", 0)
        Pulsa(asesorias, "uxToolStripButtonModificar")
        ' The reopened firm's finder text shows the second client's name, the last client picked
        ' before saving.
        Assert.That(Control(Of LabelBuscar)(Hijo(Of EntidadesModiForm)(), "uxfndCliente").TextoTextBox, [Is].EqualTo("Bar Miño"))
    End Sub

    ' An agreement with an advisory firm picked from the entities; one without a description is refused.
    <Test>
    Public Sub Acuerdos()
        ' A staff member flagged as consultant, so it can be chosen in the agreement's consultant
        ' combo.
        Dim consultor = Inserta("up_cf_Personal_Insert", "@IdPersonal", "@NombreCompleto", "Rosa Díaz", "@Consultor", 1)
        Dim asesoria = Entidad("Asesoría Miño", "B27111111")
        Dim lista = AbreDesdeMenu(Of AcuerdosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim acuerdo = Hijo(Of AcuerdosModiForm)()
        Control(Of LabelCombo)(acuerdo, "uxcmbConsultor").Valor = consultor
        ' EligeEntidad picks the first listed entity, which here is the only one, the firm just
        ' inserted.
        Assert.That(EligeEntidad(acuerdo, "uxfndAsesorias"), [Is].EqualTo(asesoria))
        Acepta(Sub() Control(Of Button)(acuerdo, "uxbtnGuardar").PerformClick())
        ' With no description the save is refused, even with firm and consultant chosen.
        Assert.That(Aviso(acuerdo, Control(Of LabelText)(acuerdo, "uxtxtDescripcion")), [Is].EqualTo("Por favor, introduzca una descripción."))
        Control(Of LabelText)(acuerdo, "uxtxtDescripcion").Valor = "Acuerdo marco"
        Acepta(Sub() Control(Of Button)(acuerdo, "uxbtnGuardar").PerformClick())
        ' The list names the advisory firm and the consultant, and so does the agreement opened again.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Descripcion") & "/" & r("IdEntidad") & "/" & r("IdConsultor") & "/" & r("Entidad") & "/" & r("Consultor")),
                    [Is].EqualTo({"Acuerdo marco/" & asesoria & "/" & consultor & "/Asesoría Miño/Rosa Díaz"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        ' Opening the agreement again fills the finder with the firm's name, not just its id.
        Assert.That(Control(Of LabelBuscar)(Hijo(Of AcuerdosModiForm)(), "uxfndAsesorias").TextoTextBox, [Is].EqualTo("Asesoría Miño"))
    End Sub

    ' The first occupation, with its training centre, a module, and its training programme sent to the FTP server; the new
    ' occupation's screen loads without error (it reads a new database's days for the materials and the student's start).
    <Test>
    Public Sub Ocupaciones()
        ' The directory marked as main carries the server, user and password that the upload uses.
        ' The log below shows them.
        Inserta("up_cf_Directorios_Insert", "@IdDirectorio", "@Direccion", "ftp.example", "@Usuario", "cf", "@Contrasena", "clave", "@Principal", 1)
        ' The only exam; the new module is expected to take its id.
        Dim examen = Inserta("up_cf_Examenes_Insert", "@IdExamen", "@Nombre", "Sala 1")
        Dim centro = Entidad("Academia Sil", "B27111111")
        Dim registro = IO.Path.Combine(GLOBAL_Ruta, "SubirFTP", "SubirFTP.log")
        ' Removes any earlier upload log, so the file read at the end holds only this save's
        ' upload. File.Delete does nothing when the file is absent.
        IO.File.Delete(registro)
        Dim lista = AbreDesdeMenu(Of OcupacionesProfesionalesForm)()
        Busca(lista, "uxButtonBuscar")
        ' Error-log length before the new occupation screen opens; only text written after it is
        ' checked.
        Dim errores = IO.Path.Combine(GLOBAL_Ruta, "Errores.log")
        Dim anotados = If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Length
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim ocupacion = Hijo(Of OcupacionesProfesionalesModiForm)()
        ' No new error was logged while the new occupation screen loaded.
        Assert.That(If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Substring(anotados), [Is].Empty)
        Texto(ocupacion, "uxtxtNombre").Text = "Camarero"
        Assert.That(EligeEntidad(ocupacion, "uxfndEntidadImpartidora"), [Is].EqualTo(centro))
        Acepta(Sub() Control(Of Button)(ocupacion, "uxbtnGuardar").PerformClick())
        ' With the code parts empty the save is refused, and the warning goes on the third part.
        Assert.That(Aviso(ocupacion, Control(Of TextBoxI)(ocupacion, "uxtxtCodigo3")), [Is].EqualTo("Por favor, introduzca correctamente el código."))
        ' Each item splits on "|" into the box number and its text: "1|HOTR" fills uxtxtCodigo1
        ' with HOTR. The list shows the three parts joined as HOTR.001.1.
        For Each parte In {"1|HOTR", "2|001", "3|1"}
            Control(Of TextBoxI)(ocupacion, "uxtxtCodigo" & parte.Split("|"c)(0)).Text = parte.Split("|"c)(1)
        Next
        ' The add button is kept so it can be clicked after its tab is shown.
        Dim modulos = Control(Of Button)(ocupacion, "uxbtnAñadir")
        Dim pestaña As Control = modulos
        ' Climbs the button's parents up to the TabPage that holds it. If no ancestor were a
        ' TabPage, the loop would reach Nothing and fail on the Parent access.
        Do Until TypeOf pestaña Is TabPage
            pestaña = pestaña.Parent
        Loop
        ' Selects the tab holding the module fields before they are filled and the add button is
        ' clicked.
        CType(pestaña.Parent, TabControl).SelectedTab = CType(pestaña, TabPage)
        Texto(ocupacion, "uxtxtModulo").Text = "Servicio en sala"
        ' 40 hours, checked as the last part of the stored module.
        Control(Of NumericUpDown)(ocupacion, "uxNumericUpDownHoras").Value = 40
        modulos.PerformClick()
        Texto(ocupacion, "uxtxtProgramaFormativo").Text = "/tmp/programa.pdf"
        Acepta(Sub() Control(Of Button)(ocupacion, "uxbtnGuardar").PerformClick())
        ' The list searched on an empty table does not show the new record until it searches again.
        Busca(lista, "uxButtonBuscar")
        Assert.That(Filas(lista, "uxDataGridView").Select(Function(r) r("Nombre") & "/" & r("Codigo")), [Is].EqualTo({"Camarero/HOTR.001.1"}))
        Dim id = Filas(lista, "uxDataGridView")(0)("IdOcupacionProfesional")
        Assert.That(Comun.Datos.Select("up_cf_Modulos_Select", "@IdOcupacionProfesional", id).Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre") & "/" & r("IdExamen") & "/" & r("Horas")),
                    [Is].EqualTo({"Servicio en sala/" & examen & "/40"}))
        ' The upload log holds one line with the file path, then the main directory's server, user
        ' and password as switches.
        Assert.That(IO.File.ReadAllText(registro).Trim(), [Is].EqualTo("/a /tmp/programa.pdf /s ftp.example /u cf /c clave"))
        ' The saved occupation also owns a document record, the training programme registered
        ' after the upload.
        Assert.That(Comun.Datos.SelectRegistro("up_cf_Documentos_Propietarios_Select", "@IdPropietario", id), [Is].Not.Null)
    End Sub

    ' Training contracts: a contract found, its withdrawal dated (one without a date refused), extended, and opened.
    <Test>
    Public Sub Contratos()
        ' A contract as its procedure gives it, with every column its screens read.
        Dim parametros As New Comun.Datos.GestorParametros
        ' The new contract's id comes back through this output parameter.
        parametros.Add("@IdContratoFormacion", 0, ParameterDirection.Output)
        ' Every column the contract screens read, in one space-separated string split into names;
        ' each becomes a parameter.
        For Each columna In ("Anulado Asesoria CPAlumno CPCentroFormacion CPEntidadCliente CargoRepresEntidadCliente CccEntidadClienteDigitosControl " &
                "CccEntidadClienteEntidad CccEntidadClienteNumeroCuenta CccEntidadClienteOficina CodPoblacionAlumno CodPoblacionCentroTrabajoEntidadCliente " &
                "CodPoblacionEntidadCliente CodProvinciaCotizacionEntidadCliente CodigoCnaeCotizacionEntidadCliente CodigoPaisCentroTrabajoEntidadCliente " &
                "CodigoPaisEntidadCliente CodigoPaisNacionalidadAlumno CodigoProvinciaIdentificadorCentroFormacion CodigoYDenominacionConvenio " &
                "ConsultorCliente ContratoConExamenesHechos ContratoConProrrogas ConvenioColectivo ConvenioPermiteAmpliarPrueba " &
                "DCCuentaCotizacionEntidadCliente DelegacionInemFinContrato DelegacionInemInicioContrato DiasTrabajoEfectivoYHorario DireccionAlumno " &
                "DireccionCentroFormacion DireccionEntidadCliente DiscapacidadAlumno DocumentoIdentificacionAlumno DocumentoIdentificacionCentroFormacion " &
                "DocumentoIdentificacionEntidadCliente DocumentoIdentificacionRepresEntidadCliente DocumentoIdentificacionTutorLegalAlumno " &
                "DuracionInicialContrato DuracionPeriodoPrueba DuracionTotalContrato DuracionVacaciones Edad16A21Alumno EmailAlumno EmailCentroFormacion " &
                "EmailEntidadCliente EscolaridadObligatoriaFinalizadaAlumno EsoAlumno Facturable FaxCentroFormacion FaxEntidadCliente " &
                "FechaCelebracionContrato FechaFinContrato FechaFinContratoPadre FechaInicioContrato FechaInicioContratoPadre FechaNacimientoAlumno " &
                "HorarioFormativo HorasJornada HorasMaximasFacturables HorasTotalesFormacionTeorica IbanEntidadCliente IdAlumno IdConsultor " &
                "IdContratoFormacionPadre IdConvenio IdEmpresaColaboradora IdEntidadCentroFormacion IdEntidadCliente IdEntidadDeudoraComision " &
                "IdEntidadFacturacion IdEntidadProveedor IdOcupacionProfesional IdPrescriptor IdProvinciaAlumno IdProvinciaCentroFormacion " &
                "IdProvinciaCentroTrabajoEntidadCliente IdProvinciaEntidadCliente IdTipoContratoFormacion IdTipoDocumentoIdentificacionAlumno " &
                "IdTipoDocumentoIdentificacionEntidadCliente IdTipoModalidadDocencia IdTipoSexoAlumno ImprimirContratoFormacion IncorporadoTalleresAlumno " &
                "LugarCelebracionContrato NacionalidadAlumno NivelFormativoAlumno NivelProfesionalAlumno NivelProfesionalTutorEntidadCliente NombreAlumno " &
                "NombreCnaeCotizacionEntidadCliente NombreComercialCentroFormacion NombreOcupacionEntidadImpartidora " &
                "NumContratosFormacionDiscapacidadEntidadCliente NumContratosFormacionEntidadCliente NumCuentaCotizacionEntidadCliente " &
                "NumeroIdentificadorCentroFormacion NussAlumno PaisAlumno PaisCentroTrabajoEntidadCliente PaisEntidadCliente ParadoMayor21Alumno " &
                "PersonaContactoCentroFormacion PersonaContactoEntidadCliente PoblacionAlumno PoblacionCentroFormacion PoblacionCentroTrabajoEntidadCliente " &
                "PoblacionEntidadCliente PorcentajeHorasFormacionTeorica PrimerApellidoAlumno PuestoTrabajoObjetoFormacion RazonSocialCentroFormacion " &
                "RazonSocialEntidadCliente RazonSocialEntidadFacturacion RegimenCotizacionEntidadCliente RepresEntidadCliente SegundoApellidoAlumno " &
                "SueldoBruto SuponeIncrementoPlantillaAlumno SuspensionImplicaAmpliacionContrato TelefonoCentroFormacion TelefonoFijoAlumno " &
                "TelefonoFijoEntidadCliente TelefonoMovilAlumno TelefonoMovilEntidadCliente TiempoFormacionYHorario TipoPeriodicidadSueldoBruto " &
                "TipoTutorLegalAlumno TutorEntidadCliente TutorLegalAlumno FechaFinContratoDate IdTipoOrigenInsert IdTipoOrigenUpdate IdIdentidad NumeroContratos").Split(" "c)
            ' Columns whose names start with Fecha get a date and the rest get 0. CObj gives both
            ' branches of If the common type Object.
            parametros.Add("@" & columna, If(columna.StartsWith("Fecha"), CObj(#3/1/2027#), 0))
        Next
        ' Values the withdrawal and edit screens are checked against, given after the generic
        ' columns with names not in the list.
        parametros.Add("@IdentificadorContratoFormacion", "CF-1")
        parametros.Add("@FechaSolicitudBaja", #5/4/2026#)
        parametros.Add("@BajaRealTelrivel", 0)
        parametros.Add("@ObservacionesBaja", "")
        ' Execute's result, as an Integer, is the contract id used to read the row back below.
        Dim contrato = CInt(Comun.Datos.Execute("up_cf_ContratosFormacion_Insert", parametros))
        Dim lista = AbreDesdeMenu(Of ContratosFormacionForm)()
        Busca(lista)
        SeleccionaFila(lista, "uxgrdContratos", 0)
        Pulsa(lista, "uxToolStripButtonModificarBaja")
        Dim baja = Hijo(Of ContratosFormacionBajaModiForm)()
        ' Unticking the date picker leaves the withdrawal without a request date. Ticking the
        ' real-withdrawal box then has to be refused.
        Control(Of DateTimePicker)(baja, "uxpckFechaSolicitudBaja").Checked = False
        Control(Of CheckBox)(baja, "uxchkBajaRealTelrivel").Checked = True
        Acepta(Sub() Control(Of Button)(baja, "uxbtnGuardar").PerformClick())
        Assert.That(Aviso(baja, Control(Of CheckBox)(baja, "uxchkBajaRealTelrivel")), [Is].EqualTo("Se ha marcado la baja real de Telrivel, pero no se ha especificado la fecha de solicitud de baja"))
        Control(Of DateTimePicker)(baja, "uxpckFechaSolicitudBaja").Checked = True
        ' With the picker ticked and a date set, the save goes through. The stored row then holds
        ' both values.
        Control(Of DateTimePicker)(baja, "uxpckFechaSolicitudBaja").Value = #6/1/2026#
        Acepta(Sub() Control(Of Button)(baja, "uxbtnGuardar").PerformClick())
        Dim fila = Comun.Datos.SelectRegistro("up_cf_ContratosFormacion_Select", "@IdContratoFormacion", contrato)
        ' CDate turns the stored field into a Date so it compares equal to the picker's date.
        Assert.That({CDate(fila("FechaSolicitudBaja")), fila("BajaRealTelrivel")}, [Is].EqualTo({#6/1/2026#, 1}))

        ' The extension is the procedure's own work: the list shows the new contract it gives back.
        SeleccionaFila(lista, "uxgrdContratos", 0)
        ' The extension asks for confirmation, which Acepta answers. The list then holds the
        ' original and the new contract.
        Acepta(Sub() Pulsa(lista, "uxToolStripButtonProrrogar"))
        Assert.That(Filas(lista, "uxgrdContratos").Count, [Is].EqualTo(2))

        SeleccionaFila(lista, "uxgrdContratos", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim modi = Hijo(Of ContratosFormacionModiForm)()
        Dim identificador = Texto(modi, "uxtxtIdentificadorContratoFormacion")
        ' Espera waits until the identifier box is filled rather than reading it at once.
        Espera(Function() identificador.Text <> String.Empty)
        Assert.That(identificador.Text, [Is].EqualTo("CF-1"))
        ' A contract with a period already invoiced may not be cancelled.
        Inserta("up_cf_ContratosFormacionFacturacion_Insert", "@IdContratoFormacionFacturacion", "@IdContratoFormacion", contrato, "@Facturado_Cliente", 1)
        Control(Of CheckBox)(modi, "uxchkAnulado").Checked = True
        Acepta(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
        Assert.That(Aviso(modi, Control(Of CheckBox)(modi, "uxchkAnulado")), [Is].EqualTo("No se puede anular al tener períodos facturados."))
    End Sub

    ' Communications: the date the students of a quarter were told is sent for the chosen contracts, and their letter goes to the report viewer.
    <Test>
    Public Sub ComunicacionesDelTrimestre()
        ' Four quarter types with ids 105 to 108. For example numero 2 gives id 106 named "2º
        ' trimestre".
        For numero As Integer = 1 To 4
            Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 104 + numero, "@IdTipoDefinicion", 25, "@Nombre", numero & "º trimestre")
        Next
        Dim contrato = Inserta("up_cf_ContratosFormacion_Insert", "@IdContratoFormacion", "@IdentificadorContratoFormacion", "CF-1", "@FechaComunicacionTrimestre", #1/10/2026#)
        ' Searches one level of drop-down items under every top-level menu for this exact text;
        ' First throws if none matches.
        Dim item = Principal.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem)()).First(Function(i) i.Text = "Comunicaciones a los alumnos del trimestre")
        item.PerformClick()
        Dim lista = Hijo(Of ContratosFormacionForm)()
        Busca(lista)
        ' The quarter type id for today. In the second quarter, 104 + 2 = 106, the row inserted
        ' for "2º trimestre".
        Dim trimestre = 104 + DatePart(DateInterval.Quarter, Today)
        SeleccionaFila(lista, "uxgrdContratos", 0)
        Pulsa(lista, "uxToolStripButtonAlumnosEnTrimestre")
        Dim comunicacion = Hijo(Of ContratosFormacionComunicacionAlumnosTrimestreModiForm)()
        ' The communication screen receives the selected contract's id as text, today's quarter
        ' type id and today's year.
        Assert.That({comunicacion.CadenaIdsContratosFormacion, comunicacion.Trimestre, comunicacion.Año}, [Is].EqualTo({CStr(contrato), trimestre, Today.Year}))
        Control(Of DateTimePicker)(comunicacion, "uxpckFechaComunicacionTrimestre").Value = #4/15/2026#
        ' This save asks nothing, so it is clicked directly, and it must close the screen.
        Control(Of Button)(comunicacion, "uxbtnGuardar").PerformClick()
        Assert.That(comunicacion.IsDisposed)

        SeleccionaFila(lista, "uxgrdContratos", 0)
        ' Printing opens the report viewer with the report path and a selection formula, not a
        ' printed page.
        Pulsa(lista, "uxToolStripButtonImprimirComunicacionAlumnosEnTrimestre")
        Dim informe = Hijo(Of ReportExternoPlantillaForm)()
        Assert.That(informe.Ruta, [Does].EndWith("\Listados\rptComunicacionSeguimientoAlumnosEnTrimestre.rpt"))
        ' The formula carries the quarter number, not its type id: 106 - 104 gives back 2.
        Assert.That(informe.Filtro, [Is].EqualTo("{vw_cf_ContratosFormacion_Trimestral.IdContratoFormacion} IN [" & contrato & "] AND {vw_cf_ContratosFormacion_Trimestral.Trimestre} = " & (trimestre - 104) & " AND {vw_cf_ContratosFormacion_Trimestral.Ano} = " & Today.Year))
    End Sub

    ' A collaborating company added from the main window's collaborating companies' list, of its type, opens its tariffs from that list.
    <Test>
    Public Sub TarifasDesdeEmpresasColaboradoras()
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 12, "@IdTipoDefinicion", 4, "@Nombre", "CIF")
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 16, "@IdTipoDefinicion", 13, "@Nombre", "Empresa colaboradora")
        ' The menu item opens the entities list for collaborating companies.
        Dim lista = AbreDesdeMenu(Of EntidadesForm)("Entidades: empresas colaboradoras")
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim empresa = Hijo(Of EntidadesModiForm)()
        ' Picks type 16, the collaborating-company type inserted above, so the new entity belongs
        ' to this list.
        Control(Of ComboBox)(empresa, "uxcmbTipoEntidad").SelectedValue = 16
        Texto(empresa, "uxtxtNombreComercial").Text = "Formación Sil"
        Texto(empresa, "uxtxtRazonSocial").Text = "Sil SL"
        Texto(empresa, "uxtxtDocumentoIdentificacion").Text = "B27111111"
        Acepta(Sub() Control(Of Button)(empresa, "uxbtnGuardar").PerformClick())
        ' Searches again so the new company is listed before it is selected.
        Busca(lista)
        SeleccionaFila(lista, "uxgrdEntidades", 0)
        Pulsa(lista, "uxToolStripButtonTarifasProveedor")
        ' The tariffs form opened from the list gets the selected row's entity id as its provider.
        Assert.That(Hijo(Of Facturacion.FacturacionTarifasEmpresasColaboradorasForm)().IdEntidadProveedor, [Is].EqualTo(CInt(Filas(lista, "uxgrdEntidades")(0)("IdEntidad"))))
    End Sub
    ' A student identified by a valid NIE is saved, checked as a NIE and not as a DNI.
    <Test>
    Public Sub AlumnoConNie()
        ' The NIE type is given id 12 under definition 4, the document-type definition the DNI
        ' type used in the student test.
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 12, "@IdTipoDefinicion", 4, "@Nombre", "NIE")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 5, "@Nombre", "Hombre")
        Dim alumno = AbreDesdeMenu(Of AlumnosModiForm)()
        ' Choosing NIE makes the screen check the document as a NIE. The value typed is a NIE,
        ' which a DNI check would refuse.
        Control(Of ComboBox)(alumno, "uxcmbTipoDocumentoIdentificacion").SelectedValue = 12
        Texto(alumno, "uxtxtNombre").Text = "Iván"
        Texto(alumno, "uxtxtPrimerApellido").Text = "Popov"
        Texto(alumno, "uxtxtDocumentoIdentificacion").Text = "X1234567L"
        Texto(alumno, "uxtxtNuss").Text = "281234567840"
        Acepta(Sub() Control(Of Button)(alumno, "uxbtnGuardar").PerformClick())
        ' A closed form means the save succeeded. The message is shown only when the check fails.
        Assert.That(alumno.IsDisposed, "the NIE is refused")
        Dim fila = Comun.Datos.Select("up_cf_Alumnos_Select", "@Nombre", "Iván").Rows.Cast(Of DataRow)().Single()
        ' The stored student keeps the NIE and the type chosen, 12.
        Assert.That({fila("DocumentoIdentificacion"), fila("IdTipoDocumentoIdentificacion")}, [Is].EqualTo({"X1234567L", 12}))
    End Sub

    ' An agreement with its consultant and description but no advisory firm chosen is refused.
    <Test>
    Public Sub AcuerdoSinAsesoria()
        Dim consultor = Inserta("up_cf_Personal_Insert", "@IdPersonal", "@NombreCompleto", "Rosa Díaz", "@Consultor", 1)
        Dim lista = AbreDesdeMenu(Of AcuerdosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim acuerdo = Hijo(Of AcuerdosModiForm)()
        Control(Of LabelCombo)(acuerdo, "uxcmbConsultor").Valor = consultor
        Control(Of LabelText)(acuerdo, "uxtxtDescripcion").Valor = "Acuerdo marco"
        ' Consultant and description are set, so the only thing missing is the advisory firm.
        Acepta(Sub() Control(Of Button)(acuerdo, "uxbtnGuardar").PerformClick())
        ' The form must stay open. The message is shown only if it closed after saving.
        Assert.That(acuerdo.IsDisposed, [Is].False, "saved without an advisory firm")
        ' The warning goes on the firm finder.
        Assert.That(Aviso(acuerdo, Control(Of LabelBuscar)(acuerdo, "uxfndAsesorias")), [Is].EqualTo("Por favor, selecciona una asesoría."))
        ' Nothing was stored: the agreements table is still empty.
        Assert.That(Comun.Datos.Select("up_cf_Acuerdos_Select").Rows, [Is].Empty)
    End Sub
End Class
