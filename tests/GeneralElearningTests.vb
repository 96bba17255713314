Imports System.Reflection
Imports NUnit.Framework
Imports Recursos
Imports General

' General's e-learning platforms and administration screens on the stand-in database;
' the e-learning platforms (SELF, Moodle) answer from their stand-in on this machine.
<TestFixture>
Public Class GeneralElearningTests
    Inherits Pantallas

    ''' <summary>
    ''' Holds the server object created by reflection in Instancia, so it is typed Object and its
    ''' Detener method is called late-bound; it stays Nothing in tests that never call Instancia.
    ''' </summary>
    Private myServidor As Object

    ''' <summary>
    ''' Runs after every test, so a server started by Instancia never outlives its test, even when
    ''' an assertion fails.
    ''' </summary>
    <TearDown>
    Public Sub DetienePlataforma()
        If myServidor IsNot Nothing Then myServidor.Detener()
        ' Clearing the field keeps the next test from stopping a server that has already been
        ' stopped.
        myServidor = Nothing
    End Sub

    ''' <summary>
    ''' Presses the list's New toolbar button and returns the child form of type T that Hijo finds
    ''' afterwards, so T must be the edit form that list opens.
    ''' </summary>
    Private Function Nuevo(Of T As Form)(ByVal lista As Form) As T
        Pulsa(lista, "uxToolStripButtonNuevo")
        Return Hijo(Of T)()
    End Function

    ''' <summary>
    ''' Reads the combo's bound DataTable rather than its displayed items, returning the field of
    ''' each row in row order. Assertions on it therefore check both the order and the count of the
    ''' options the screen loaded.
    ''' </summary>
    Private Shared Function Elementos(ByVal combo As LabelCombo, ByVal campo As String) As IEnumerable(Of Object)
        Return CType(combo.ComboBox.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r(campo))
    End Function

    ''' <summary>
    ''' Some edit forms show their own Save button and others only a toolbar button, so the visible
    ''' button is used. DoEvents lets queued window messages run before the caller checks warnings
    ''' or the database.
    ''' </summary>
    Private Shared Sub Guarda(ByVal modi As Form)
        Dim boton = Control(Of Button)(modi, "uxbtnGuardar")
        If boton.Visible Then boton.PerformClick() Else Pulsa(modi, "uxToolStripButtonGuardar")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Calls the stored procedure with no parameters and returns one field per row, so comparing
    ''' with an array also checks how many rows exist.
    ''' </summary>
    Private Shared Function Columna(ByVal procedimiento As String, ByVal campo As String) As IEnumerable(Of Object)
        Return Comun.Datos.Select(procedimiento).Rows.Cast(Of DataRow)().Select(Function(r) r(campo))
    End Function

    ''' <summary>Starts the platforms' stand-in on this machine over a catalogue: user admin/secreta,
    ''' campuses 3 and 4, a course in each; gives back an instance of the platform type (115 SELF, 116 Moodle)
    ''' whose service address points at it (the instance's type comes from its platform, a join of the host's).</summary>
    Private Function Instancia(ByVal tipo As Integer, ByVal contraseña As String) As Integer
        ' Binding to port 0 lets the system pick a free loopback port. The listener is stopped at
        ' once so the platform server can bind that port.
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim direccion As String = "http://127.0.0.1:" & CType(libre.LocalEndpoint, Net.IPEndPoint).Port & "/"
        libre.Stop()
        ' The GUID in "N" format gives a unique temporary file name for the catalogue.
        Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "Elearning_" & Guid.NewGuid().ToString("N") & ".xml")
        ' The catalogue has one login and two campuses, with course 11 only in campus 3 and course
        ' 12 only in campus 4. The course tests depend on this pairing when they expect one course
        ' per chosen campus.
        IO.File.WriteAllText(archivo, "<Catalogo><Usuarios><Login>admin</Login><Password>secreta</Password></Usuarios>" &
            "<Campus><CampusId>3</CampusId><Name>Campus Norte</Name></Campus><Campus><CampusId>4</CampusId><Name>Campus Sur</Name></Campus>" &
            "<Cursos><CourseId>11</CourseId><CourseName>Álgebra</CourseName><CampusId>3</CampusId></Cursos>" &
            "<Cursos><CourseId>12</CourseId><CourseName>Física</CourseName><CampusId>4</CampusId></Cursos></Catalogo>")
        Dim servidor = Assembly.LoadFrom(IO.Path.Combine(Recursos.Declaraciones.GLOBAL_Ruta, "PlataformasElearningSrv.exe")).GetType("PlataformasElearning.Servidor")
        ' The constructor receives the address and the catalogue path, and the file is deleted as
        ' soon as it returns, so the catalogue has to be read by then.
        myServidor = Activator.CreateInstance(servidor, direccion, archivo)
        IO.File.Delete(archivo)
        ' Type 115 gets the SELF SOAP path; any other type gets the REST path with a token.
        Dim url As String = If(tipo = 115, direccion & "SOAPInterface/SELFSOAPServer.self", direccion & "webservice/rest/server.php?wstoken=abc")
        ' The password is stored encrypted with the same "ModuloPlatafElearning" generator that
        ' InstanciasDePlataformas uses to decrypt. Inserta's returned key is what the course tests
        ' put in the instance finder.
        Return Inserta("up_pe_PlataformasElearningInstancias_Insert", "@IdPlataformaElearningInstancia", "@Nombre", "Instancia " & tipo, "@IdTipoPlataforma", tipo,
                       "@UrlSW", url, "@UsuarioSW", "admin", "@ContraseñaSW", New Comun.Datos.TripleDESGenerator("ModuloPlatafElearning").Encrypt(contraseña))
    End Function

    ' An instance of a platform picked (and added) in the platforms' list, its password kept encrypted.
    <Test>
    Public Sub InstanciasDePlataformas()
        Dim lista = AbreDesdeMenu(Of PlataformasElearningInstanciasForm)()
        Dim modi = Nuevo(Of PlataformasElearningInstanciasModiForm)(lista)
        Guarda(modi)
        ' Saving the empty form must stop with one warning on each required field.
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Assert.That(Aviso(modi, "uxfndPlataformaElearning"), [Is].EqualTo("Por favor, introduzca una plataforma."))
        ' The platform is created from the finder's own list, then picked back into the instance
        ' form by selecting its first row.
        Dim plataformas = Elige(Of PlataformasElearningForm)(modi, "uxfndPlataformaElearning")
        Dim plataforma = Nuevo(Of PlataformasElearningModiForm)(plataformas)
        Texto(plataforma, "uxtxtCodigo").Valor = "SELF"
        Texto(plataforma, "uxtxtNombre").Valor = "Self"
        Guarda(plataforma)
        SeleccionaFila(plataformas, "uxgrd", 0)
        plataformas.SeleccionaRegistroActual()
        Texto(modi, "uxtxtNombre").Valor = "Campus virtual"
        Texto(modi, "uxtxtUsuarioSW").Valor = "admin"
        Texto(modi, "uxtxtContraseñaSW").TextBox.Text = "secreta"
        Guarda(modi)
        Dim des As New Comun.Datos.TripleDESGenerator("ModuloPlatafElearning")
        ' Single also checks that exactly one instance was stored, and decrypting proves the
        ' column holds the cipher rather than the plain text.
        Assert.That(des.Decrypt(CStr(Columna("up_pe_PlataformasElearningInstancias_Select", "ContraseñaSW").Single())), [Is].EqualTo("secreta"))
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Campus virtual"}))

        ' Editing shows the platform and keeps the stored password behind its placeholder.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim edita = Hijo(Of PlataformasElearningInstanciasModiForm)()
        Assert.That(Control(Of LabelBuscar)(edita, "uxfndPlataformaElearning").TextBox.Text, [Is].EqualTo("Self"))
        ' The edit form shows a placeholder instead of the stored password.
        Assert.That(Texto(edita, "uxtxtContraseñaSW").TextBox.Text, [Is].EqualTo("**ENCRIPTADO**"))
        Guarda(edita)
        ' Saving without touching the placeholder must leave the stored password unchanged, still
        ' decrypting to "secreta".
        Assert.That(des.Decrypt(CStr(Columna("up_pe_PlataformasElearningInstancias_Select", "ContraseñaSW").Single())), [Is].EqualTo("secreta"))
    End Sub

    ' A training action joined to a SELF instance; its campuses and courses come from the platform.
    <Test>
    Public Sub InstanciaDeAccionFormativa()
        ' On an empty table this first training action gets key 1, which is the owner key the list
        ' below is opened for.
        Inserta("up_gf_AccionesFormativas_Insert", "@IdAccionFormativa", "@Nombre", "Ofimática")
        Instancia(115, "secreta")
        ' The list is built directly with owner key 1, the owner type, and the procedure and
        ' fields used to name the owner. It is parented to Principal like the forms opened from
        ' the menu.
        Dim lista As New PlataformasElearningInstanciasAccionesForm(1, PlataformasElearning.TiposPropietarios.AccionesFormativas, "up_gf_AccionesFormativas_Select_Corto", "IdAccionFormativa", "Nombre") With {.MdiParent = Principal}
        lista.Show()
        Dim modi = Nuevo(Of PlataformasElearningInstanciasAccionesModiForm)(lista)
        Guarda(modi)
        Assert.That(Aviso(modi, "uxfndPlataformaInstancias"), [Is].EqualTo("Por favor, introduzca una instancia de plataforma."))

        Dim instancias = Elige(Of PlataformasElearningInstanciasForm)(modi, "uxfndPlataformaInstancias")
        ' The finder's grid is filled by a search before its first row can be selected.
        Busca(instancias)
        SeleccionaFila(instancias, "uxgrd", 0)
        instancias.SeleccionaRegistroActual()
        Dim campus = Control(Of LabelCombo)(modi, "uxcmbCampusEmpresa")
        ' The campuses come from the platform's catalogue, not from the database.
        Assert.That(Elementos(campus, "uxColumnNombre"), [Is].EqualTo({"Campus Norte", "Campus Sur"}))
        campus.Valor = "3"
        Dim cursos = Control(Of LabelCombo)(modi, "uxcmbCodContenido")
        ' After choosing campus 3, only its course 11 is offered, shown as code and name joined by
        ' " - ".
        Assert.That(Elementos(cursos, "uxColumnCodigoYNombre"), [Is].EqualTo({"11 - Álgebra"}))
        cursos.Valor = "11"
        ' The chosen course is added to the form's content list before saving; the saved content
        ' is checked below.
        Control(Of Button)(modi, "uxbtnAddContenido").PerformClick()
        Guarda(modi)

        Dim enlace As DataRow = Comun.Datos.Select("up_pe_PlataformasElearningInstancias_AccionesFormativas_Select").Rows(0)
        ' The link row must hold action 1, campus 3 and the campus name read from the platform.
        Assert.That({enlace("IdAccionFormativa"), enlace("IdEmpresaCampus"), enlace("NombreCampus")}.Select(Function(v) CStr(v)), [Is].EqualTo({"1", "3", "Campus Norte"}))
        Assert.That(Columna("up_pe_PlataformasElearningInstanciasAccionesFormativasContenidos_Select", "CodContenido"), [Is].EqualTo({"11"}))
        Assert.That(Filas(lista, "uxgrd").Count, [Is].EqualTo(1))
    End Sub

    ' A course joined to a Moodle instance; Moodle gives every course, the screen keeps the campus's.
    <Test>
    Public Sub InstanciaDeCurso()
        ' The Moodle instance is stored with an empty password encrypted; its key is set straight
        ' into the finder instead of being picked through the finder's list.
        Dim id = Instancia(116, String.Empty)
        ' Owner key 2 is passed for the course owner type, with its own select procedure and
        ' fields.
        Dim lista As New PlataformasElearningInstanciasCursosForm(2, PlataformasElearning.TiposPropietarios.Cursos, "up_gf_Cursos_Select_DatosBasicos", "IdCurso", "Nombre") With {.MdiParent = Principal}
        lista.Show()
        Dim modi = Nuevo(Of PlataformasElearningInstanciasCursosModiForm)(lista)
        Control(Of LabelBuscar)(modi, "uxfndPlataformaInstancias").Valor = id
        Dim campus = Control(Of LabelCombo)(modi, "uxcmbCampusEmpresa")
        Assert.That(Elementos(campus, "uxColumnNombre"), [Is].EqualTo({"Campus Norte", "Campus Sur"}))
        campus.Valor = "4"
        Dim cursos = Control(Of LabelCombo)(modi, "uxcmbCodContenido")
        ' Choosing campus 4 leaves only course 12, so the screen filters the platform's courses by
        ' campus.
        Assert.That(Elementos(cursos, "uxColumnCodigoYNombre"), [Is].EqualTo({"12 - Física"}))
        cursos.Valor = "12"
        Control(Of Button)(modi, "uxbtnAddContenido").PerformClick()
        Guarda(modi)
        Assert.That(Columna("up_pe_PlataformasElearningInstancias_Cursos_Select", "NombreCampus"), [Is].EqualTo({"Campus Sur"}))
        Assert.That(Columna("up_pe_PlataformasElearningInstanciasCursosContenidos_Select", "NombreContenido"), [Is].EqualTo({"12 - Física"}))
        Assert.That(Filas(lista, "uxgrd").Count, [Is].EqualTo(1))
    End Sub

    ' SELF refuses the instance's user; the connector stops with its own message.
    <Test>
    Public Sub AccesoRechazadoPorLaPlataforma()
        ' The stored password differs from the catalogue's "secreta", so the platform refuses the
        ' login.
        Dim id = Instancia(115, "equivocada")
        Dim modi As New PlataformasElearningInstanciasCursosModiForm(2, PlataformasElearning.TiposPropietarios.Cursos) With {.MdiParent = Principal}
        modi.Show()
        ' Setting the finder's value is what connects to the platform, so the refusal surfaces as
        ' an exception thrown by that assignment.
        Dim ex = Assert.Throws(Of Exception)(Sub() Control(Of LabelBuscar)(modi, "uxfndPlataformaInstancias").Valor = id)
        Assert.That(ex.Message, [Is].EqualTo("No se ha validado el acceso a la plataforma. El nombre de usuario o la contraseña son incorrectos."))
    End Sub

    ' The instance users listed, changed and deleted by their own key, the platform of the same id untouched;
    ' the list following the chosen owner type; a new instance user.
    <Test>
    Public Sub PlataformasYUsuarios()
        ' The returned key of the new owner type is used later to switch the list to that type's
        ' procedure.
        Dim tipo = Inserta("up_pe_TiposPropietarios_Insert", "@IdTipoPropietario", "@Nombre", "Alumnos", "@ProcedimientoSelect", "up_pe_PlataformasElearningInstanciasAlumnos_Select")
        Inserta("up_pe_PlataformasElearningInstanciasAlumnos_Insert", "@IdPlataformaElearningInstanciaAlumno", "@Usuario", "eva", "@PlataformaElearningInstancia", "Campus virtual")
        Inserta("up_pe_PlataformasElearning_Insert", "@IdPlataformaElearning", "@Codigo", "MDL", "@Nombre", "Moodle")
        ' The platform and this instance user are added after the student "eva", so the list's
        ' default source must show only "ana".
        Inserta("up_pe_PlataformasElearningInstancias_Alumnos_Insert", "@IdPlataformaElearningInstanciaAlumno", "@Usuario", "ana", "@Contraseña", "vieja", "@PlataformaElearningInstancia", "Campus virtual")
        Dim lista = AbreDesdeMenu(Of PlataformasElearningInstanciasUsuariosForm)()
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Usuario")), [Is].EqualTo({"ana"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim edita = Hijo(Of PlataformasElearningInstanciasUsuariosModiForm)()
        Assert.That(Texto(edita, "uxtxtUsuario").Valor, [Is].EqualTo("ana"))
        ' Only the password is changed; the user name must load unchanged from the selected row.
        Texto(edita, "uxtxtContraseña").Valor = "nueva"
        Guarda(edita)
        Assert.That(Columna("up_pe_PlataformasElearningInstancias_Alumnos_Select", "Contraseña"), [Is].EqualTo({"nueva"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Comun.Datos.Select("up_pe_PlataformasElearningInstancias_Alumnos_Select").Rows, [Is].Empty)
        ' Deleting the instance user must leave the platform row in place.
        Assert.That(Columna("up_pe_PlataformasElearning_Select", "Nombre"), [Is].EqualTo({"Moodle"}))

        ' Choosing the owner type makes the search use that type's procedure, which returns "eva"
        ' instead.
        Control(Of LabelCombo)(lista, "uxcmbTipo").Valor = tipo
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Usuario")), [Is].EqualTo({"eva"}))

        ' The edit form opened from the menu starts empty, so saving first has to warn about the
        ' missing user name.
        Dim usuario = AbreDesdeMenu(Of PlataformasElearningInstanciasUsuariosModiForm)()
        Guarda(usuario)
        Assert.That(Aviso(usuario, "uxtxtUsuario"), [Is].EqualTo("Por favor, introduzca un nombre de usuario."))
        Texto(usuario, "uxtxtUsuario").Valor = "luis"
        Texto(usuario, "uxtxtContraseña").Valor = "clave"
        Guarda(usuario)
        ' Only "luis" is listed, since "ana" was deleted above.
        Assert.That(Columna("up_pe_PlataformasElearningInstancias_Alumnos_Select", "Usuario"), [Is].EqualTo({"luis"}))
        Assert.That(Columna("up_pe_PlataformasElearning_Select", "Nombre"), [Is].EqualTo({"Moodle"}))
    End Sub

    ' One lock of documents per company.
    <Test>
    Public Sub BloqueosDeDocumentos()
        Dim lista = AbreDesdeMenu(Of BloqueosRegistrosForm)()
        Dim modi = Nuevo(Of BloqueosRegistrosModiForm)(lista)
        Guarda(modi)
        Assert.That(Aviso(modi, "uxcmbSociedad"), [Is].EqualTo("Por favor, seleccione la sociedad."))
        ' The form left with a warning is closed before the loop opens new ones.
        modi.Close()
        Dim sociedad = Inserta("up_Sociedades_Insert", "@IdSociedad", "@NombreComercial", "Galvara")
        ' The first pass saves the lock; the second pass, for the same company, must be refused.
        For i = 1 To 2
            modi = Nuevo(Of BloqueosRegistrosModiForm)(lista)
            Control(Of LabelCombo)(modi, "uxcmbSociedad").Valor = sociedad
            Control(Of LabelDate)(modi, "uxpckFechaFinBloqueo").Valor = #3/31/2026#
            Guarda(modi)
        Next
        ' modi is now the second form, which carries the duplicate warning.
        Assert.That(Aviso(modi, "uxcmbSociedad"), [Is].EqualTo("Ya existe un bloqueo para la sociedad seleccionada."))
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) CInt(r("IdSociedad"))), [Is].EqualTo({sociedad}))
    End Sub

    ' A saved query, chosen in the viewer, whose run is the database's own.
    <Test>
    Public Sub ConsultasSQL()
        Dim modi = AbreDesdeMenu(Of ConsultasSQLModiForm)()
        Texto(modi, "uxtxtNombre").Valor = "Ventas del mes"
        Guarda(modi)
        ' A name alone is not enough; the query text is required too.
        Assert.That(Aviso(modi, "uxtxtConsulta"), [Is].EqualTo("Por favor, introduzca la consulta."))
        Texto(modi, "uxtxtConsulta").Valor = "SELECT * FROM Ventas"
        Guarda(modi)
        Assert.That(Columna("up_ConsultasSQL_Select", "Consulta"), [Is].EqualTo({"SELECT * FROM Ventas"}))

        Dim visor = AbreDesdeMenu(Of ConsultasSQLVisorForm)()
        Dim consultas = Control(Of FiltroCombo)(visor, "uxfltConsultaSQL")
        consultas.Checked = True
        ' Key 1 is the only saved query, and choosing it must show its name in the combo.
        consultas.Valor = 1
        Assert.That(consultas.ComboBox.Text, [Is].EqualTo("Ventas del mes"))
        Busca(visor)
        ' Running the saved query must return no rows for the grid.
        Assert.That(Filas(visor, "uxgrd"), [Is].Empty)
    End Sub

    ' A monitored server that does not answer is shown as failed; its edit screen decrypts the credentials.
    <Test>
    Public Sub CopiasDeSeguridad()
        ' The key and initial vector are the bytes 1 to 24 and 1 to 8. The user and password
        ' stored below are encrypted with them, and the edit form is expected to show the user in
        ' plain text.
        Dim des As New Comun.Datos.TripleDESGenerator(Enumerable.Range(1, 24).Select(Function(b) CByte(b)).ToArray(), Enumerable.Range(1, 8).Select(Function(b) CByte(b)).ToArray())
        ' A port is taken and released again so that nothing is listening on it when the monitored
        ' server is checked.
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto = CType(libre.LocalEndpoint, Net.IPEndPoint).Port
        libre.Stop()
        Inserta("up_CopiasSeguridad_Insert", "@IdCopiaSeguridad", "@NombreCliente", "Cliente Norte", "@Servidor", "127.0.0.1", "@Puerto", puerto,
                "@BaseDatos", "Ventas", "@Usuario", des.Encrypt("sa"), "@Password", des.Encrypt("clave"))
        Dim lista = AbreDesdeMenu(Of ControlCopiasSeguridadForm)()
        Busca(lista)
        ' The unreachable server's state must be 0, shown as failed.
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Estado")), [Is].EqualTo({0}))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim modi = Hijo(Of ControlCopiasSeguridadModiForm)()
        Assert.That(Texto(modi, "uxtxtUsuario").Valor, [Is].EqualTo("sa"))
        ' Clearing the decrypted password and saving must be refused.
        Texto(modi, "uxtxtPassword").Valor = String.Empty
        Guarda(modi)
        Assert.That(Aviso(modi, "uxtxtPassword"), [Is].EqualTo("Por favor, introduzca una contraseña de conexión."))
    End Sub

    ' The saved versions of a record, its snapshot shown field by field; the table picked in its filter named in the status.
    <Test>
    Public Sub Historicos()
        ' On an empty table this first tracked table gets key 1, which the history row and the
        ' filter below refer to.
        Dim tabla = Nuevo(Of HistoricosModificacionesTablasModiForm)(AbreDesdeMenu(Of HistoricosModificacionesTablasForm)())
        Texto(tabla, "uxtxtNombre").Valor = "Paises"
        Texto(tabla, "uxtxtDescripcion").Valor = "Países"
        Texto(tabla, "uxtxtNombreIdRegistro").Valor = "IdPais"
        Guarda(tabla)
        ' The history row keeps a copy of the record as XML, which the detail grid reads field by
        ' field.
        Inserta("up_HistoricosModificaciones_Insert", "@IdHistoricoModificacion", "@IdHistoricoModificacionTabla", 1, "@Tabla", "Paises", "@NombreTabla", "Países",
                "@IdRegistro", 5, "@Borrado", "No", "@Usuario", "usuario", "@RegistroXML", "<Paises><IdPais>5</IdPais><Nombre>Francia</Nombre></Paises>")
        Dim lista = AbreDesdeMenu(Of HistoricosForm)()
        ' Pressing Ver before any search must go through Acepta, which is expected to return 1.
        Assert.That(Acepta(Sub() Pulsa(lista, "uxToolStripButtonVer")), [Is].EqualTo(1))
        Busca(lista)
        SeleccionaFila(lista, "uxgrd", 0)
        ' Selecting the history row fills the detail grid from the XML, so its Nombre column shows
        ' the stored value.
        Assert.That(Filas(lista, "uxgrdHistoricoLinea").Select(Function(r) r("Nombre")), [Is].EqualTo({"Francia"}))
        Pulsa(lista, "uxToolStripButtonVer")
        Dim linea = Hijo(Of HistoricosLineaForm)()
        ' The line form receives the table key and record key of the selected history row.
        Assert.That({linea.IdHistoricoModificacionTabla, linea.IdRegistro}, [Is].EqualTo({1, 5}))
        Control(Of FiltroCombo)(lista, "uxfltTabla").Valor = 1
        Busca(lista)
        ' The status names the table by its description, "Países", not by its name "Paises".
        Assert.That(lista.ToolStripStatusLabelFiltro.Text, [Is].EqualTo("Tabla: Países"))
    End Sub

    ' The tables whose changes are kept.
    <Test>
    Public Sub TablasConHistorico()
        Dim lista = AbreDesdeMenu(Of HistoricosModificacionesTablasForm)()
        Dim modi = Nuevo(Of HistoricosModificacionesTablasModiForm)(lista)
        Guarda(modi)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "Paises"
        Texto(modi, "uxtxtNombreIdRegistro").Valor = "IdPais"
        Guarda(modi)
        ' The filter text is lower case and must still find "Paises".
        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "paises"
        Busca(lista)
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim edita = Hijo(Of HistoricosModificacionesTablasModiForm)()
        Texto(edita, "uxtxtNombre").Valor = "Provincias"
        Guarda(edita)
        ' The edit replaces the name in place, leaving one row.
        Assert.That(Columna("up_HistoricosModificacionesTablas_Select", "Nombre"), [Is].EqualTo({"Provincias"}))
    End Sub

    ' The change log, filtered by operation; an entry deleted.
    <Test>
    Public Sub RegistroDeCambios()
        ' The two operation types get keys 1 and 2 in loop order, so "ana" is logged under key 1
        ' and "luis" under key 2.
        For Each operacion In {"Modificación", "Borrado"}
            Dim id = Inserta("up_RC_TipoOperacion_Insert", "@IdTipoOperacion", "@Nombre", operacion)
            Inserta("up_RC_Log_Insert", "@IdLog", "@IdTipoOperacion", id, "@TipoOperacion", operacion, "@Usuario", If(id = 1, "ana", "luis"))
        Next
        Dim lista = AbreDesdeMenu(Of RegistroDeCambiosForm)()
        Dim operaciones = Control(Of FiltroCombo)(lista, "uxfltTipoOperacion")
        operaciones.Checked = True
        ' Filtering on key 2 must leave only the "Borrado" entry by "luis".
        operaciones.Valor = 2
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Usuario")), [Is].EqualTo({"luis"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        ' Only the entry that was filtered and selected is deleted.
        Assert.That(Columna("up_RC_Log_Select", "Usuario"), [Is].EqualTo({"ana"}))
    End Sub

    ' The manuals are the signed-in user's; their list is the security database's own.
    <Test>
    Public Sub ManualesDelUsuario()
        ' The user and identity keys differ, so the filter can show which of the two it uses.
        Recursos.Declaraciones.GLOBAL_IdUsuario = 3
        Recursos.Declaraciones.GLOBAL_IdIdentidad = 7
        Dim lista = AbreDesdeMenu(Of ManualesAplicacionForm)()
        Dim usuario = Control(Of FiltroBuscar)(lista, "uxfltUsuario")
        ' The user filter is forced on, cannot be unchecked, and holds the identity key 7, not the
        ' user key 3.
        Assert.That({usuario.Checked, usuario.CheckBox.Enabled, usuario.Valor}, [Is].EqualTo({True, False, 7}))
        Busca(lista)
        ' The manuals come from the security database, which has none for this identity.
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub
End Class
