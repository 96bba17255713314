Imports NUnit.Framework
Imports Recursos
Imports TeldaVan

' TeldaVan: training contracts, entities, occupations and their masters, from the main window's menu.
<TestFixture>
Public Class TeldaVanTests
    Inherits Pantallas

    Private Shared Function Errores(ByVal formulario As Form) As ErrorProvider
        Return CType(formulario.GetType().GetProperty("uxErrorProvider", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(formulario), ErrorProvider)
    End Function

    Private Shared Function Texto(ByVal formulario As Form, ByVal nombre As String) As TextBox
        Return Control(Of TextBox)(formulario, nombre)
    End Function

    ' T7: a student with its identity document; the same document again is refused.
    <Test>
    Public Sub Alumnos()
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 4, "@Nombre", "DNI")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 5, "@Nombre", "Mujer")
        Inserta("up_cf_Alumnos_Insert", "@IdAlumno", "@Nombre", "Luis", "@IdTipoDocumentoIdentificacion", 1, "@DocumentoIdentificacion", "33333333P")
        For Each nombre In {"Ana", "Eva"}
            Dim alumno = AbreDesdeMenu(Of AlumnosModiForm)()
            Texto(alumno, "uxtxtNombre").Text = nombre
            Texto(alumno, "uxtxtPrimerApellido").Text = "Pérez"
            Texto(alumno, "uxtxtDocumentoIdentificacion").Text = "12345678Z"
            Texto(alumno, "uxtxtNuss").Text = "281234567840"
            Acepta(Sub() Control(Of Button)(alumno, "uxbtnGuardar").PerformClick())
            If nombre = "Eva" Then
                Assert.That(Errores(alumno).GetError(Texto(alumno, "uxtxtDocumentoIdentificacion")), [Is].EqualTo("Ya existe un registro con este mismo DNI"))
                Assert.That(alumno.IsDisposed, [Is].False)
            Else
                Assert.That(alumno.IsDisposed)
            End If
        Next
        Dim fila = Comun.Datos.Select("up_cf_Alumnos_Select", "@Nombre", "Ana").Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("Nombre"), fila("DocumentoIdentificacion"), fila("IdTipoSexo")}, [Is].EqualTo({"Ana", "12345678Z", 2}))
    End Sub

    ' T10: an INEM delegation of a province.
    <Test>
    Public Sub DelegacionesInem()
        Dim lugo = Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Lugo")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 9, "@Nombre", "Oficina de empleo")
        Inserta("up_cf_DelegacionesInem_Insert", "@IdDelegacionInem", "@Nombre", "Oficina de Ourense", "@IdTipoDelegacionInem", 1, "@IdProvincia", lugo + 1,
                "@Direccion", "Rúa do Paseo 1", "@Poblacion", "Ourense", "@CodigoPostal", "32003", "@Telefono", "988000000", "@Fax", "988000001")
        Dim delegacion = AbreDesdeMenu(Of DelegacionesInemModiForm)()
        Acepta(Sub() Control(Of Button)(delegacion, "uxButtonGuardar").PerformClick())
        Assert.That(Errores(delegacion).GetError(Texto(delegacion, "uxTextBoxNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(delegacion, "uxTextBoxNombre").Text = "Oficina de Lugo"
        Control(Of ComboBox)(delegacion, "uxComboBoxProvincia").SelectedValue = lugo
        Acepta(Sub() Control(Of Button)(delegacion, "uxButtonGuardar").PerformClick())
        Assert.That(delegacion.IsDisposed)
        Dim fila = Comun.Datos.Select("up_cf_DelegacionesInem_Select", "@IdProvincia", lugo).Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("Nombre"), fila("IdProvincia"), fila("IdTipoDelegacionInem")}, [Is].EqualTo({"Oficina de Lugo", lugo, 1}))
    End Sub
    ' T9: the company's contact data; each of its fields is required.
    <Test>
    Public Sub DatosContacto()
        Dim datos = AbreDesdeMenu(Of DatosContactoTelrivelModiForm)()
        Acepta(Sub() Control(Of Button)(datos, "uxButtonGuardar").PerformClick())
        Assert.That(Errores(datos).GetError(Texto(datos, "uxTextBoxContacto")), [Is].EqualTo("Por favor, introduzca la persona decontacto."))
        For Each campo In {"Contacto", "Telefono", "Fax", "Email", "Direccion"}
            Texto(datos, "uxTextBox" & campo).Text = campo & " de prueba"
        Next
        Acepta(Sub() Control(Of Button)(datos, "uxButtonGuardar").PerformClick())
        Dim fila = Comun.Datos.Select("up_cf_DatosContacto_Select_Telrivel").Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("PersonaContacto"), fila("Email"), fila("IdPropietario"), fila("IdTipoPropietario")}, [Is].EqualTo({"Contacto de prueba", "Email de prueba", 8, 18}))
    End Sub

    ' T11: a document template in a folder, with its types.
    <Test>
    Public Sub Documentos()
        Dim carpeta = Inserta("up_cf_Directorios_Insert", "@IdDirectorio", "@Direccion", "Plantillas")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 11, "@Nombre", "Programa formativo")
        Inserta("up_cf_Documentos_Insert", "@IdDocumento", "@Nombre", "Contrato", "@Descripcion", "", "@NombreArchivo", "contrato", "@ExtensionArchivo", "doc", "@IdDirectorio", carpeta)
        Dim documento = AbreDesdeMenu(Of DocumentosModiForm)()
        Acepta(Sub() Control(Of Button)(documento, "uxButtonGuardar").PerformClick())
        Assert.That(Errores(documento).GetError(Texto(documento, "uxTextBoxNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(documento, "uxTextBoxNombre").Text = "Programa"
        Texto(documento, "uxTextBoxNombreArchivo").Text = "programa"
        Texto(documento, "uxTextBoxExtensionArchivo").Text = "pdf"
        Acepta(Sub() Control(Of Button)(documento, "uxButtonGuardar").PerformClick())
        Assert.That(documento.IsDisposed)
        Dim fila = Comun.Datos.Select("up_cf_Documentos_Select", "@Nombre", "Programa").Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("NombreArchivo"), fila("IdDirectorio"), fila("IdsTipoDocumento")}, [Is].EqualTo({"programa", carpeta, "1"}))
    End Sub

    ' T13: a question of an exam with its four answers, only one of them right.
    <Test>
    Public Sub Preguntas()
        Dim anterior = Inserta("up_cf_ExamenesPreguntas_Insert", "@IdExamenPregunta", "@Pregunta", "¿Qué es un NUSS?", "@IdExamen", 4)
        Inserta("up_cf_ExamenesRespuestas_Insert", "@IdExamenRespuesta", "@IdExamenPregunta", anterior, "@Respuesta", "Un número", "@Correcta", 1)
        ' The exam's screen gives the question its exam.
        Dim pregunta As New PreguntasModiForm With {.IdExamen = 4, .MdiParent = Principal}
        pregunta.Show()
        Texto(pregunta, "uxTextBoxPregunta").Text = "¿Cuánto dura el contrato?"
        For Each letra In {"A", "B", "C", "D"}
            Texto(pregunta, "uxTextBoxRespuesta" & letra).Text = "Respuesta " & letra
        Next
        Control(Of CheckBox)(pregunta, "uxCheckBoxCorrectaA").Checked = True
        Control(Of CheckBox)(pregunta, "uxCheckBoxCorrectaC").Checked = True
        Acepta(Sub() Control(Of Button)(pregunta, "uxButtonGuardar").PerformClick())
        Assert.That(Errores(pregunta).GetError(Control(Of Label)(pregunta, "uxLabelCorrecta")), [Is].EqualTo("No puede haber más de una respuesta correcta."))
        Control(Of CheckBox)(pregunta, "uxCheckBoxCorrectaA").Checked = False
        Acepta(Sub() Control(Of Button)(pregunta, "uxButtonGuardar").PerformClick())
        Assert.That(pregunta.IsDisposed)
        Dim nueva = Comun.Datos.SelectRegistro("up_cf_ExamenesPreguntas_Select", "@IdExamen", 4, "@Pregunta", "¿Cuánto dura el contrato?")
        Dim respuestas = Comun.Datos.Select("up_cf_ExamenesRespuestas_Select", "@IdExamenPregunta", nueva("IdExamenPregunta")).Rows.Cast(Of DataRow)()
        Assert.That(respuestas.Select(Function(r) r("Respuesta") & "=" & r("Correcta")), [Is].EqualTo({"Respuesta A=0", "Respuesta B=0", "Respuesta C=1", "Respuesta D=0"}))
    End Sub
    ' T4: the collective agreements' list, as the contract's finder opens it: add, filter, edit and delete.
    <Test>
    Public Sub Convenios()
        Dim lista As New ConveniosForm With {.MdiParent = Principal}
        lista.Show()
        For Each convenio In {"Hostelería", "Comercio"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of ConveniosModiForm)()
            Control(Of LabelText)(modi, "uxtxtCodigo").Valor = convenio.Substring(0, 3).ToUpper()
            If convenio = "Comercio" Then
                Acepta(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
                Assert.That(Errores(modi).GetError(Control(Of LabelText)(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca una denominación para el convenio."))
            End If
            Control(Of LabelText)(modi, "uxtxtNombre").Valor = convenio
            Acepta(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
        Next
        Control(Of FiltroText)(lista, "uxfltCodigo").Valor = "com"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Denominacion")), [Is].EqualTo({"Comercio"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim cambio = Hijo(Of ConveniosModiForm)()
        Control(Of LabelText)(cambio, "uxtxtNombre").Valor = "Comercio textil"
        Acepta(Sub() Control(Of Button)(cambio, "uxbtnGuardar").PerformClick())
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Denominacion")), [Is].EqualTo({"Comercio textil"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        Control(Of FiltroText)(lista, "uxfltCodigo").Valor = String.Empty
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Denominacion")), [Is].EqualTo({"Hostelería"}))
    End Sub
    ' T12: a member of staff made from the partner company's staff, with its types.
    <Test>
    Public Sub Personal()
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 11, "@IdTipoDefinicion", 4, "@Nombre", "NIF")
        Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Lugo")
        Dim españa = Inserta("up_cf_Paises_Insert", "@IdPais", "@Nombre", "España")
        Inserta("up_cf_Configuracion_Insert", "@IdConfiguracion", "@Nombre", "PaisPorDefecto", "@Valor", CStr(españa))
        Comun.Datos.Execute("up_cf_Tipos_Insert", "@IdTipo", 25, "@IdTipoDefinicion", 8, "@Nombre", "Tutor")
        Comun.Datos.Execute("up_fx_PersonalActivo_Insert", "@IdPersonal", 70, "@Nombre", "Marta Ríos")
        ' The partner's record, as its staff procedure gives it, beside a member of staff already saved.
        Comun.Datos.Execute("up_fx_Personal_Insert", "@IdPersonal", 70, "@NombreCompleto", "Marta", "@FechaNacimiento", #5/4/1990#, "@Documento", "12345678Z", "@Nuss", "",
            "@Telefono", "982000000", "@Email", "marta@example.com", "@Direccion", "Rúa Nova 2", "@CodigoPostal", "", "@Poblacion", "Lugo", "@Observaciones", "",
            "@Consultor", 0, "@IdDepartamentopersonal", 3)
        Comun.Datos.Execute("up_cf_Personal_Insert", "@IdPersonal", 1, "@Nombre", "Luis", "@PrimerApellido", "Gómez", "@SegundoApellido", "", "@FechaNacimiento", #1/1/1980#,
            "@IdTipoDocumentoIdentificacion", 11, "@DocumentoIdentificacion", "33333333P", "@Nuss", "", "@TelefonoFijo", "", "@TelefonoMovil", "", "@TelefonoTrabajo", "",
            "@Direccion", "", "@CodigoPostal", "", "@Poblacion", "", "@IdProvincia", 1, "@IdPais", 1, "@Obsoleto", 0, "@Observaciones", "", "@IdPersonalTelrivel", 71)
        ' The partner's only member of staff is chosen and copied.
        Dim personal = AbreDesdeMenu(Of PersonalModiForm)()
        Assert.That(Texto(personal, "uxtxtDocumentoIdentificacion").Text, [Is].EqualTo("12345678Z"))
        Acepta(Sub() Control(Of Button)(personal, "uxbtnGuardar").PerformClick())
        Assert.That(Errores(personal).GetError(Texto(personal, "uxtxtPrimerApellido")), [Is].EqualTo("Por favor, introduzca el primer apellido"))
        Texto(personal, "uxtxtPrimerApellido").Text = "Ríos"
        Control(Of ListBox)(personal, "uxlstTiposPersonal").SetSelected(0, True)
        Acepta(Sub() Control(Of Button)(personal, "uxbtnGuardar").PerformClick())
        Assert.That(personal.IsDisposed)
        Dim fila = Comun.Datos.SelectRegistro("up_cf_Personal_Select", "@IdPersonalTelrivel", 70)
        Assert.That({fila("Nombre"), fila("PrimerApellido"), fila("Email")}, [Is].EqualTo({"Marta", "Ríos", "marta@example.com"}))
        Assert.That(Comun.Datos.SelectRegistro("up_cf_Personal_Tipos_Select", "@IdPersonal", fila("IdPersonal"))("IdsTipoPersonal"), [Is].EqualTo("25"))
    End Sub
    ' T8: an advisory firm's commercial contacts, as the entities' list opens them: add, edit and delete.
    <Test>
    Public Sub ContactosComerciales()
        Dim asesoria = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Asesoría Miño", "@IdTipoEntidad", 208)
        Dim otra = Inserta("up_cf_Entidades_Insert", "@IdEntidad", "@NombreComercial", "Asesoría Sil", "@IdTipoEntidad", 208)
        Dim comercial = Inserta("up_cf_Personal_Insert", "@IdPersonal", "@NombreCompleto", "Rosa Díaz")
        Dim visita = Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 26, "@Nombre", "Visita")
        Inserta("up_cf_Entidades_ContactosComerciales_Insert", "@IdEntidadContactoComercial", "@IdPersonal", comercial, "@Fecha", #3/2/2026#, "@IdAsesoria", otra,
                "@IdTipoEntidadContactoComercial", visita, "@Observaciones", "Primera visita", "@Recontacto", 0, "@FechaRecontacto", DBNull.Value, "@ObservacionesRecontacto", "")
        Dim lista As New ContactoComercialAsesoriaForm With {.LlamadoDesdeEntidades = True, .IdAsesoria = asesoria, .MdiParent = Principal}
        lista.Show()
        Assert.That(Filas(lista, "uxgrdContactos"), [Is].Empty)

        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim contacto = Hijo(Of ContactoComercialAsesoriaModiForm)()
        Assert.That({Control(Of ComboBox)(contacto, "uxcmbAsesoria").SelectedValue, Control(Of ComboBox)(contacto, "uxcmbAsesoria").Enabled}, [Is].EqualTo({asesoria, False}))
        Control(Of ComboBox)(contacto, "uxcmbPersona").SelectedIndex = -1
        Acepta(Sub() Control(Of Button)(contacto, "uxbtnGuardar").PerformClick())
        Assert.That(Errores(contacto).GetError(Control(Of ComboBox)(contacto, "uxcmbPersona")), [Is].EqualTo("Por favor, introduzca la persona que realiza el contacto."))
        Control(Of ComboBox)(contacto, "uxcmbPersona").SelectedValue = comercial
        Texto(contacto, "uxtxtObservaciones").Text = "Llamada"
        Acepta(Sub() Control(Of Button)(contacto, "uxbtnGuardar").PerformClick())
        Assert.That(Filas(lista, "uxgrdContactos").Select(Function(r) r("Observaciones")), [Is].EqualTo({"Llamada"}))

        SeleccionaFila(lista, "uxgrdContactos", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim cambio = Hijo(Of ContactoComercialAsesoriaModiForm)()
        Texto(cambio, "uxtxtObservaciones").Text = "Llamada y visita"
        Acepta(Sub() Control(Of Button)(cambio, "uxbtnGuardar").PerformClick())
        Assert.That(Filas(lista, "uxgrdContactos").Select(Function(r) r("Observaciones")), [Is].EqualTo({"Llamada y visita"}))

        SeleccionaFila(lista, "uxgrdContactos", 0)
        Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Filas(lista, "uxgrdContactos"), [Is].Empty)
        Assert.That(Comun.Datos.Select("up_cf_Entidades_ContactosComerciales_Select").Rows.Count, [Is].EqualTo(1))
    End Sub
End Class
