Imports NUnit.Framework
Imports Recursos
Imports Recursos.Comun
Imports Avisos
Imports Avisos.ComunAvisos

' Notices (006_Avisos), from the main window's menu, on the stand-in database.
<TestFixture>
Public Class AvisosTests
    Inherits Pantallas

    Private Shared Function Columna(ByVal formulario As Form, ByVal nombre As String) As Object()
        Return Filas(formulario, "uxgrd").Select(Function(r) r(nombre)).ToArray()
    End Function

    ' FTP accounts; the password is kept encoded and shown decoded.
    <Test>
    Public Sub CuentasFTP()
        Dim lista = AbreDesdeMenu(Of AvisosCuentasFTPForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AvisosCuentasFTPModiForm)()
        ' The first Guardar runs with every box empty. It must be refused, with the address
        ' message shown on the address box, and the form stays open so the same modi is filled and
        ' saved below.
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Assert.That(Aviso(modi, Texto(modi, "uxtxtDireccion")), [Is].EqualTo("Por favor, introduzca la dirección."))
        Texto(modi, "uxtxtDireccion").Valor = "ftp://ftp.ejemplo.es"
        Texto(modi, "uxtxtUsuario").Valor = "usuario"
        Texto(modi, "uxtxtContraseña").Valor = "clave"
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        ' Buscar reloads the list, and the new account must then be its only row.
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Columna(lista, "Direccion"), [Is].EqualTo({"ftp://ftp.ejemplo.es"}))
        ' The stored value is compared with DatosAvisos.CodificarCadena of the typed password. The
        ' test therefore holds for whatever that encoding gives, without spelling it out.
        Assert.That(Comun.Datos.Select("up_av_CuentasFTP_Select").Rows(0)("Contraseña"), [Is].EqualTo(DatosAvisos.CodificarCadena("clave")))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        modi = Hijo(Of AvisosCuentasFTPModiForm)()
        ' Reopening the saved row must show the password exactly as typed, so the edit form turns
        ' the stored value back into "clave".
        Assert.That(Texto(modi, "uxtxtContraseña").Valor, [Is].EqualTo("clave"))
    End Sub

    ''' <summary>Adds a notice through the list's Nuevo and the edit screen's Guardar.</summary>
    Private Function NuevoAviso(ByVal lista As AvisosForm, ByVal nombre As String, ByVal destinatarios As String) As AvisosModiForm
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AvisosModiForm)()
        Texto(modi, "uxtxtNombre").Valor = nombre
        ' The execution type combo is set to 1 for every notice made through this helper.
        Control(Of LabelCombo)(modi, "uxcmbIdTipoEjecucion").Valor = 1
        Texto(modi, "uxtxtListaDestinatarios").Valor = destinatarios
        Texto(modi, "uxtxtAsunto").Valor = "Asunto"
        Texto(modi, "uxtxtTexto").Valor = "Texto del aviso"
        ' The edit form is returned even when Guardar is refused, so a caller can read the warning
        ' on it. Avisos does this for a bad recipient list.
        Guarda(modi)
        Return modi
    End Function

    Private Shared Sub Guarda(ByVal modi As Form)
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
    End Sub

    ''' <summary>Adds a record in the list a finder opens.</summary>
    Private Function Nuevo(Of TLista As Form, TModi As Form)(ByVal formulario As Form, ByVal buscador As String, ByVal datos As String()) As TModi
        ' datos alternates control name and value, for example {"uxtxtNombre", "Corporativo",
        ' "uxtxtPie", "<p>Pie</p>"} fills two boxes. Its length must be even, or datos(i + 1)
        ' reads past the end.
        Pulsa(Elige(Of TLista)(formulario, buscador), "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of TModi)()
        For i = 0 To datos.Length - 1 Step 2
            Texto(modi, datos(i)).Valor = datos(i + 1)
        Next
        Guarda(modi)
        ' The form is returned even if Guardar was refused. ConfiguracionGeneral relies on this:
        ' it types the missing header and saves again on the same form.
        Return modi
    End Function

    ''' <summary>Picks the first record of the list a finder opened.</summary>
    Private Sub EligePrimero(Of TLista As GalvaraFormBusqueda20)()
        ' Finds the open list of type TLista that a finder opened and selects its first row.
        ' SeleccionaRegistroActual then hands that record back to the finder.
        Dim lista = Hijo(Of TLista)()
        SeleccionaFila(lista, "uxgrd", 0)
        lista.SeleccionaRegistroActual()
    End Sub

    ' Notice definitions, their log and their send origins: from the list of notices.
    <Test>
    Public Sub Avisos()
        ' The log record for notice 1 is put in first. Later, the log opened from the list must
        ' show only this record, and the origin link below is looked up under notice 1 and shows
        ' Primero.
        Comun.Datos.Execute("up_av_RegistroAvisos_Insert", "@IdRegistroAviso", 1, "@IdAviso", 1, "@NombreAviso", "Primero", "@IdTipoEstadoEnvio", 16, "@TieneArchivosAdjuntos", 0, "@IdTipoEnvio", 4)
        Dim lista = AbreDesdeMenu(Of AvisosForm)()
        Dim modi = NuevoAviso(lista, "Primero", "no es un correo")
        ' The bad recipient list keeps the form open with its warning. Closing it without saving
        ' adds no notice, as the list check below shows only Primero and Segundo.
        Assert.That(Aviso(modi, Texto(modi, "uxtxtListaDestinatarios")), Does.StartWith("Uno o más elementos de la lista de destinatarios es incorrecto"))
        modi.Close()
        NuevoAviso(lista, "Primero", "ana@ejemplo.es")
        NuevoAviso(lista, "Segundo", "luis@ejemplo.es")
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' EquivalentTo ignores order, because the grid's row order is not fixed here.
        Assert.That(Filas(lista, "uxgrdAvisos").Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Primero", "Segundo"}))
        ' A new notice is active and has no attachments (what a new database gives it), so Activar/Desactivar offers to deactivate it.
        Assert.That(Filas(lista, "uxgrdAvisos").Select(Function(r) {r("Activo"), r("TieneArchivosAdjuntos")}), [Is].EqualTo({({1, 0}), ({1, 0})}))
        SeleccionaFila(lista, "uxgrdAvisos", 0)
        Assert.That(Responde(Sub() Pulsa(lista, "uxToolStripButtonActivarDesactivar")), [Is].EqualTo({"¿Confirma que desea desactivar el aviso seleccionado?"}))
        ' Enviar ahora: a notice none of whose fields comes from SQL requires no parameters, so it is sent.
        Dim mensajes As List(Of String) = Nothing
        ' The send dialog is opened by the first action, and the second works on it. The messages
        ' raised by its Enviar button are kept for the check below.
        EnDialogo(Of AvisosEnviarAvisosModiForm)(Sub() Pulsa(lista, "uxToolStripButtonEnviarAvisosSeleccionados"), Sub(envio) mensajes = Responde(Sub() Control(Of Button)(envio, "uxbtnEnviar").PerformClick()))
        ' The expected summary reads the name from row 0 of the grid rather than writing Primero
        ' or Segundo. The row order is not fixed, but the message must name the selected notice.
        Assert.That(mensajes, [Is].EqualTo({"Se han enviado los siguientes avisos:" & vbCrLf & " - " & Filas(lista, "uxgrdAvisos")(0)("Nombre").ToString() & vbCrLf & "Puede verse el detalle en el registro de avisos."}))

        SeleccionaFila(lista, "uxgrdAvisos", 1)
        Pulsa(lista, "uxToolStripButtonModificar")
        modi = Hijo(Of AvisosModiForm)()
        Assert.That(Texto(modi, "uxtxtListaDestinatarios").Valor, [Is].EqualTo("luis@ejemplo.es"))
        Texto(modi, "uxtxtNombre").Valor = "Tercero"
        ' Its subject taken from a procedure, whose parameters are added and typed in their grid.
        Control(Of LabelCombo)(modi, "uxcmbAsuntoEsSQL").Valor = 1
        Texto(modi, "uxtxtProcedimientoSQL").Valor = "up_Facturas_Select"
        Dim parametros = Control(Of DataGridView)(modi, "uxgrdParametros")
        For Each parametro In {"IdFactura", "IdCliente"}
            ' Each parameter gets a new grid row from the grid's AñadirRegistro menu entry. Then
            ' the parameter name with its @ and the field it feeds are typed into that row.
            Menu(parametros, "AñadirRegistro")
            Escribe(parametros, "uxColumnNombreParametro", "@" & parametro)
            Escribe(parametros, "uxColumnNombreCampo", parametro)
        Next
        Guarda(modi)
        ' Saving the modified notice must update the list without Buscar being pressed again.
        Assert.That(Filas(lista, "uxgrdAvisos").Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Primero", "Tercero"}))
        ' Parameters are read for notice 2, the id expected for the second notice saved. EqualTo
        ' also requires the order in which they were typed.
        Assert.That(Comun.Datos.Select("up_av_Parametros_Select", "@IdAviso", 2).Rows.Cast(Of DataRow)().Select(Function(r) {r("NombreParametro"), r("NombreCampo")}), [Is].EqualTo({({"@IdFactura", "IdFactura"}), ({"@IdCliente", "IdCliente"})}))

        ' The log opened from row 0 must list only the record inserted at the start of the test.
        SeleccionaFila(lista, "uxgrdAvisos", 0)
        Pulsa(lista, "uxToolStripButtonRegistroAvisos")
        Assert.That(Filas(Hijo(Of AvisosRegistroForm)(), "uxgrd").Select(Function(r) r("NombreAviso")), [Is].EqualTo({"Primero"}))

        Pulsa(lista, "uxToolStripButtonOrigenesEnvioAviso")
        Dim origenes = Hijo(Of AvisosOrigenesEnvioAvisosForm)()
        ' The same origin is linked twice. The first pass creates the origin through the finder's
        ' list, and both passes pick its first row, so the second link repeats the first.
        For i = 1 To 2
            Pulsa(origenes, "uxToolStripButtonNuevo")
            Dim enlace = Hijo(Of AvisosOrigenesEnvioAvisosModiForm)()
            Dim picker = Elige(Of AvisosOrigenesEnvioForm)(enlace, "uxfndIdOrigenEnvio")
            ' The first time, the origin is made in the list that the finder opens.
            If i = 1 Then
                Pulsa(picker, "uxToolStripButtonNuevo")
                Dim origen = Hijo(Of AvisosOrigenesEnvioModiForm)()
                Texto(origen, "uxtxtNombre").Valor = "Facturas"
                Texto(origen, "uxtxtDescripcion").Valor = "Facturas emitidas"
                Guarda(origen)
            End If
            SeleccionaFila(picker, "uxgrd", 0)
            picker.SeleccionaRegistroActual()
            Guarda(enlace)
        Next
        ' The refused second link leaves its edit form open, and the duplicate warning is read
        ' there on the origin finder.
        Dim repetido = Hijo(Of AvisosOrigenesEnvioAvisosModiForm)()
        Assert.That(Aviso(repetido, Control(Of LabelBuscar)(repetido, "uxfndIdOrigenEnvio")), [Is].EqualTo("Ya existe una relación entre el aviso y el origen de envío seleccionados."))
        ' After the refusal, exactly one link remains between notice 1 and origin 1.
        Assert.That(Comun.Datos.Select("up_av_AvisosOrigenesEnvio_Select", "@IdAviso", 1, "@IdOrigenEnvio", 1).Rows.Count, [Is].EqualTo(1))
        ' The list shows the link by its origin's description and its notice's name.
        Assert.That(Filas(origenes, "uxgrd").Select(Function(r) {r("DescripcionOrigenEnvio"), r("NombreAviso")}), [Is].EqualTo({New Object() {"Facturas emitidas", "Primero"}}))
    End Sub

    ' A logged notice sent again from its log: the send dialog is modal, and its sender finder's list opens over it and hands back the account picked.
    ' Its recipient's form opens from the log on the recipient's record, named as the sending job (SQL Server's) logs it, "Assembly.Class".
    <Test>
    Public Sub EnvioDeUnRegistroConSuRemitente()
        ' A country España is saved first. The log record below names recipient 1 and
        ' General.PaisesModiForm, so the recipient form opened at the end should load this
        ' country.
        Pulsa(AbreDesdeMenu(Of Global.General.PaisesForm)(), "uxToolStripButtonNuevo")
        Dim pais = Hijo(Of Global.General.PaisesModiForm)()
        Texto(pais, "uxtxtNombre").Valor = "España"
        Pulsa(pais, "uxToolStripButtonGuardar")
        Comun.Datos.Execute("up_av_RegistroAvisos_Insert", "@IdRegistroAviso", 1, "@IdAviso", 1, "@NombreAviso", "Primero", "@IdTipoEstadoEnvio", 17, "@TieneArchivosAdjuntos", 0, "@IdTipoEnvio", 4, "@NombreTipoEnvio", "Email",
                            "@IdDestinatario", 1, "@FormularioModificacionDestinatario", "General.PaisesModiForm")
        Comun.Datos.Execute("up_av_Remitentes_Insert", "@IdRemitente", 1, "@IdTipoEnvio", 4, "@TipoEnvio", "Email", "@Cuenta", "avisos@ejemplo.es", "@NombreYCuenta", "Avisos (avisos@ejemplo.es)")
        Dim lista = AbreDesdeMenu(Of AvisosForm)()
        NuevoAviso(lista, "Primero", "ana@ejemplo.es")
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrdAvisos", 0)
        Pulsa(lista, "uxToolStripButtonRegistroAvisos")
        Dim registro = Hijo(Of AvisosRegistroForm)()
        SeleccionaFila(registro, "uxgrd", 0)
        Dim mensaje As String = Nothing
        Dim sobreDialogo As Boolean
        ' The send dialog is modal, so Pulsa on Enviar only returns once it closes. Meanwhile a
        ' timer ticks every 100 ms, looks for the modal dialog and stops at once when it finds it,
        ' so the steps inside run only once.
        Using reloj As New Timer With {.Interval = 100}
            AddHandler reloj.Tick, Sub()
                                       Dim dialogo = Application.OpenForms.OfType(Of AvisosEnviarRegistroModiForm)().FirstOrDefault(Function(f) f.Modal)
                                       If dialogo Is Nothing Then Return
                                       reloj.Stop()
                                       ' The finder's own button is found by name inside the
                                       ' LabelBuscar and clicked, which opens the senders list.
                                       CType(Control(Of LabelBuscar)(dialogo, "uxfndIdRemitente").Controls.Find("uxbtnBuscador", True).Single(), Button).PerformClick()
                                       Dim remitentes = Application.OpenForms.OfType(Of AvisosRemitentesForm)().Single()
                                       ' The result is kept in a variable and asserted after Pulsa
                                       ' returns, together with the warning text. The list must be
                                       ' owned by the modal dialog.
                                       sobreDialogo = remitentes.Owner Is dialogo
                                       Busca(remitentes)
                                       SeleccionaFila(remitentes, "uxgrd", 0)
                                       remitentes.SeleccionaRegistroActual()
                                       Acepta(Sub() Control(Of Button)(dialogo, "uxbtnGuardarEnviar").PerformClick())
                                       ' An empty warning on the sender finder means the picked
                                       ' sender was accepted when Guardar y enviar was pressed.
                                       mensaje = Aviso(dialogo, "uxfndIdRemitente")
                                       ' Closing the dialog ends its modal loop, so the Pulsa on
                                       ' the log's Enviar returns and the test goes on.
                                       dialogo.Close()
                                   End Sub
            reloj.Start()
            Pulsa(registro, "uxToolStripButtonEnviar")
        End Using
        Assert.That(sobreDialogo, [Is].True)
        Assert.That(mensaje, [Is].Empty)
        ' The log now records the picked sender's account, which shows the resend used it.
        Assert.That(Comun.Datos.Select("up_av_RegistroAvisos_Select").Rows(0)("CuentaRemitente"), [Is].EqualTo("avisos@ejemplo.es"))

        Dim destinatario As String = Nothing
        ' The form is named in the log as "General.PaisesModiForm" and opens on recipient 1, so
        ' its name box must show España.
        EnDialogo(Of Global.General.PaisesModiForm)(Sub() Pulsa(registro, "uxToolStripButtonVerFormularioModificacion"), Sub(d) destinatario = Texto(d, "uxtxtNombre").Valor)
        Assert.That(destinatario, [Is].EqualTo("España"))
    End Sub

    ' A logged notice's text, seen in the browser from its log: its temporary file stays while the log is open and goes when it closes.
    <Test>
    Public Sub VerAvisoDeUnRegistro()
        ' The log record carries the HTML text <p>Hola</p>, which the browser view is expected to
        ' write out unchanged.
        Comun.Datos.Execute("up_av_RegistroAvisos_Insert", "@IdRegistroAviso", 1, "@IdAviso", 1, "@NombreAviso", "Primero", "@IdTipoEstadoEnvio", 17, "@TieneArchivosAdjuntos", 0, "@IdTipoEnvio", 4, "@NombreTipoEnvio", "Email", "@Texto", "<p>Hola</p>")
        Dim lista = AbreDesdeMenu(Of AvisosForm)()
        NuevoAviso(lista, "Primero", "ana@ejemplo.es")
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrdAvisos", 0)
        Pulsa(lista, "uxToolStripButtonRegistroAvisos")
        Dim registro = Hijo(Of AvisosRegistroForm)()
        SeleccionaFila(registro, "uxgrd", 0)
        ' The HTML files already in the temporary folder are listed first. Only the file this view
        ' adds is then compared and followed.
        Dim carpeta = Comun.WindowsAPI.CogerCarpetaTemporalGalvara(), antes = IO.Directory.GetFiles(carpeta, "*.html")
        Pulsa(registro, "uxToolStripButtonVerAviso")
        Dim vistos = IO.Directory.GetFiles(carpeta, "*.html").Except(antes).ToArray()
        Assert.That(vistos.Select(Function(f) IO.File.ReadAllText(f)), [Is].EqualTo({"<p>Hola</p>"}))
        registro.Close()
        ' After the log closes, none of the files the view added may still exist.
        Assert.That(vistos.Where(Function(f) IO.File.Exists(f)), [Is].Empty)
    End Sub

    ' A background previewed in the browser from its list: its temporary file stays while the list is open and goes when it closes.
    <Test>
    Public Sub PrevisualizarFondo()
        Comun.Datos.Execute("up_av_Fondos_Insert", "@IdFondo", 1, "@Nombre", "Corporativo", "@Cabecera", "<h1>Empresa</h1>", "@Pie", "<p>Pie</p>")
        ' The backgrounds list is reached through the email background finder of the general
        ' configuration.
        Dim fondos = Elige(Of AvisosFondosForm)(AbreDesdeMenu(Of AvisosConfiguracionGeneralModiForm)(), "uxfndIdFondoEmail")
        SeleccionaFila(fondos, "uxgrd", 0)
        Dim carpeta = Comun.WindowsAPI.CogerCarpetaTemporalGalvara(), antes = IO.Directory.GetFiles(carpeta, "*.html")
        Pulsa(fondos, "uxToolStripButtonPrevisualizar")
        Dim vistos = IO.Directory.GetFiles(carpeta, "*.html").Except(antes).ToArray()
        ' The preview joins the header, three line breaks, a fixed placeholder sentence, three
        ' line breaks and the footer. With the header <h1>Empresa</h1> and the footer <p>Pie</p>,
        ' that gives exactly this string.
        Assert.That(vistos.Select(Function(f) IO.File.ReadAllText(f)), [Is].EqualTo({"<h1>Empresa</h1><br/><br/><br/>Aquí irá el texto del aviso.<br/><br/><br/><p>Pie</p>"}))
        fondos.Close()
        Assert.That(vistos.Where(Function(f) IO.File.Exists(f)), [Is].Empty)
    End Sub

    ' General configuration (one record), with templates and service providers picked from it.
    <Test>
    Public Sub ConfiguracionGeneral()
        Dim modi = AbreDesdeMenu(Of AvisosConfiguracionGeneralModiForm)()
        ' The background is saved without a header, so Guardar is refused and the form stays open
        ' for the header to be typed.
        Dim fondo = Nuevo(Of AvisosFondosForm, AvisosFondosModiForm)(modi, "uxfndIdFondoEmail", {"uxtxtNombre", "Corporativo", "uxtxtPie", "<p>Pie</p>"})
        Assert.That(Aviso(fondo, Texto(fondo, "uxtxtCabecera")), [Is].EqualTo("Por favor, introduzca la cabecera."))
        Texto(fondo, "uxtxtCabecera").Valor = "<h1>Empresa</h1>"
        Guarda(fondo)
        ' Back in the backgrounds list, its first row is picked for the configuration's email
        ' background finder.
        EligePrimero(Of AvisosFondosForm)()
        Nuevo(Of AvisosProveedoresServiciosForm, AvisosProveedoresServiciosModiForm)(modi, "uxfndIdProveedorServicioEmail", {"uxtxtNombre", "Correo propio"})
        EligePrimero(Of AvisosProveedoresServiciosForm)()
        Texto(modi, "uxtxtRutaTemporalArchivosAdjuntosEmail").Valor = "/tmp/adjuntos"
        Guarda(modi)

        ' On reopening, the configuration must show both picks by name. Saving it again must
        ' change the one record rather than add another, so the select returns only /tmp/otra.
        modi = AbreDesdeMenu(Of AvisosConfiguracionGeneralModiForm)()
        Assert.That(Control(Of LabelBuscar)(modi, "uxfndIdFondoEmail").TextBox.Text, [Is].EqualTo("Corporativo"))
        Assert.That(Control(Of LabelBuscar)(modi, "uxfndIdProveedorServicioEmail").TextBox.Text, [Is].EqualTo("Correo propio"))
        Texto(modi, "uxtxtRutaTemporalArchivosAdjuntosEmail").Valor = "/tmp/otra"
        Guarda(modi)
        Assert.That(Comun.Datos.Select("up_av_ConfiguracionGeneralAvisos_Select").Rows.Cast(Of DataRow)().Select(Function(r) r("RutaTemporalArchivosAdjuntosEmail")), [Is].EqualTo({"/tmp/otra"}))
    End Sub

    ' Send origins: a repeated name is refused; delete from the list.
    <Test>
    Public Sub OrigenesEnvio()
        Dim lista = AbreDesdeMenu(Of AvisosOrigenesEnvioForm)()
        ' The same name is saved twice. The second Guardar is refused, and its edit form stays
        ' open with the warning on the name box.
        For Each nombre In {"Facturas", "Facturas"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim nuevo = Hijo(Of AvisosOrigenesEnvioModiForm)()
            Texto(nuevo, "uxtxtNombre").Valor = nombre
            Texto(nuevo, "uxtxtDescripcion").Valor = "Facturas emitidas"
            Guarda(nuevo)
        Next
        Dim repetido = Hijo(Of AvisosOrigenesEnvioModiForm)()
        Assert.That(Aviso(repetido, Texto(repetido, "uxtxtNombre")), [Is].EqualTo("Ya existe un origen de envío con este mismo nombre. Los nombres deben ser distintos."))
        ' Only the first origin is in the list after the refused duplicate.
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Facturas emitidas"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub

    ' Recipient templates: a template needs a name; its sending mode is kept.
    <Test>
    Public Sub PlantillasDestinatarios()
        Dim lista = AbreDesdeMenu(Of AvisosPlantillasDestinatariosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AvisosPlantillasDestinatariosModiForm)()
        ' Saving with nothing typed is refused for the missing name, and the form stays open.
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "Dirección"
        Texto(modi, "uxtxtDireccionesDestinatarios").Valor = "dir@ejemplo.es"
        ' The pile sending mode is chosen so that reopening the saved template can show it was
        ' kept.
        Control(Of RadioButton)(modi, "uxoptEnvioEnPila").Checked = True
        Guarda(modi)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Dirección"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Assert.That(Control(Of RadioButton)(Hijo(Of AvisosPlantillasDestinatariosModiForm)(), "uxoptEnvioEnPila").Checked, [Is].True)
    End Sub

    ''' <summary>A screen of another part's records: a grid of customers with every row selected.</summary>
    Private Function Clientes() As DataGridView
        ' The grid stands for another screen's records. Ana has a valid mobile, and Luis has text
        ' in its place.
        Dim tabla As New DataTable
        tabla.Columns.Add("IdCliente", GetType(Integer)) : tabla.Columns.Add("Nombre") : tabla.Columns.Add("Movil")
        tabla.Rows.Add(1, "Ana", "612345678") : tabla.Rows.Add(2, "Luis", "sin móvil")
        Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .DataSource = tabla}
        Dim pantalla As New Form With {.MdiParent = Principal}
        pantalla.Controls.Add(grid)
        ' The screen is shown before SelectAll, since a grid bound to a DataSource gets its rows
        ' only once it is on a form whose handle exists.
        pantalla.Show()
        grid.SelectAll()
        Return grid
    End Function

    ' A generic event notice for the records of a grid: each record with a valid mobile is sent, with progress.
    <Test>
    Public Sub AvisoGenericoPorEvento()
        ' Notice 1 is inserted with the event type for portfolio SMS and with SMS as its send
        ' type. The envio object is limited to that same event type.
        Dim sms As Integer = DatosAvisos.TiposAvisoPorEvento.EnvioSmsCartera
        Comun.Datos.Execute("up_av_Avisos_Insert", "@IdAviso", 1, "@IdTipoAvisoPorEvento", sms, "@IdTipoEnvio", 6, "@TipoEnvio", "SMS")
        Dim envio As New EnvioAvisosPorEvento With {.CadenaIdsTipoAvisoPorEvento = CStr(sms)}
        ' Recipients are read from the Movil column and owner ids from IdCliente, for the rows
        ' selected in the grid.
        Dim formulario As New AvisosEnviarAvisoGenericoPorEventoModiForm With {.EnvioAvisosPorEvento = envio, .DataGridView = Clientes(), .CampoDestinatarios = "Movil", .CampoIdPropietario = "IdCliente", .MdiParent = Principal}
        formulario.Show()
        ' <#Nombre#> is replaced with each row's Nombre, so Ana's message becomes "Hola Ana, su
        ' recibo está pendiente.".
        Texto(formulario, "uxtxtTextoSinFormato").Valor = "Hola <#Nombre#>, su recibo está pendiente."
        Assert.That(formulario.Enviar(), [Is].True)
        Dim progreso = Hijo(Of AvisosProgresoEnvioForm)()
        ' Sending goes on after Enviar returns, so Espera is used, with a limit of 20, until Ana's
        ' row reads Enviado.
        Espera(Function() progreso.DataTableDestinatarios.Rows(0)("EstadoEnvioAvisoPorEvento").ToString() = "Enviado", 20)
        ' Ana's row is sent. Luis's row, whose Movil is not a number, keeps an empty state.
        Assert.That(progreso.DataTableDestinatarios.Rows.Cast(Of DataRow)().Select(Function(r) r("EstadoEnvioAvisoPorEvento").ToString()), [Is].EqualTo({"Enviado", ""}))
        ' The procedure's @Texto parameter holds the message with Ana's name filled in.
        Assert.That(envio.ParametrosProcedimientoSql("@Texto").Value, [Is].EqualTo("Hola Ana, su recibo está pendiente."))
    End Sub

    ' The same notice sent first to a test mobile, then for real: the real send still reaches every record, not only the last one tested.
    <Test>
    Public Sub AvisoGenericoPorEventoTrasEnvioDePrueba()
        Dim sms As Integer = DatosAvisos.TiposAvisoPorEvento.EnvioSmsCartera
        Comun.Datos.Execute("up_av_Avisos_Insert", "@IdAviso", 1, "@IdTipoAvisoPorEvento", sms, "@IdTipoEnvio", 6, "@TipoEnvio", "SMS")
        Dim rejilla = Clientes()
        ' Luis gets a valid mobile, so the real send should reach both rows. The grid is selected
        ' again after the change.
        CType(rejilla.DataSource, DataTable).Rows(1)("Movil") = "698765432"
        rejilla.SelectAll()
        Dim envio As New EnvioAvisosPorEvento With {.CadenaIdsTipoAvisoPorEvento = CStr(sms)}
        Dim formulario As New AvisosEnviarAvisoGenericoPorEventoModiForm With {.EnvioAvisosPorEvento = envio, .DataGridView = rejilla, .CampoDestinatarios = "Movil", .CampoIdPropietario = "IdCliente", .MdiParent = Principal}
        formulario.Show()
        Texto(formulario, "uxtxtTextoSinFormato").Valor = "Hola <#Nombre#>, su recibo está pendiente."
        Texto(formulario, "uxtxtDestinatarioPruebaEnvio").Valor = "600000000"
        ' A test send to 600000000 goes first, through its own button, before the real Enviar.
        Acepta(Sub() Control(Of Button)(formulario, "uxbtnEnviarPrueba").PerformClick())
        Dim prueba = Hijo(Of AvisosProgresoEnvioForm)()
        ' The test send has finished once its progress form enables Salir.
        Espera(Function() Control(Of Button)(prueba, "uxbtnSalir").Enabled, 20)
        Assert.That(formulario.Enviar(), [Is].True)
        Dim progreso = Hijo(Of AvisosProgresoEnvioForm)()
        ' The real send must open its own progress form rather than reuse the test send's.
        Assert.That(progreso, [Is].Not.SameAs(prueba))
        Espera(Function() Control(Of Button)(progreso, "uxbtnSalir").Enabled, 20)
        ' Both records end as Enviado, which shows the earlier test send did not narrow the real
        ' one.
        Assert.That(progreso.DataTableDestinatarios.Rows.Cast(Of DataRow)().Select(Function(r) r("EstadoEnvioAvisoPorEvento").ToString()), [Is].EqualTo({"Enviado", "Enviado"}))
    End Sub

    ' A manual run of saved notices, and a resend of a log record, reach the database's sending procedure and end.
    <Test>
    Public Sub EnvioManual()
        Comun.Datos.Execute("up_av_Avisos_Insert", "@IdAviso", 7, "@Nombre", "Semanal")
        ' Confirmation and summary are turned off, so Procesar runs without any dialog.
        Dim envio As New EnvioAvisosEjecucionManual With {.CadenaIdsAvisos = "7", .PedirConfirmacion = False, .MostrarMensajeResumen = False}
        Dim terminado As Boolean
        AddHandler envio.FinProcesado, Sub() terminado = True
        envio.Procesar()
        ' FinProcesado must already have been raised when Procesar returns, since the flag is read
        ' right after the call.
        Assert.That(terminado, [Is].True)
        ' The run of notice 7 produces no log record ids.
        Assert.That(envio.CadenaIdsRegistroAvisoGenerados, [Is].Empty)

        Dim reenvio As New EnvioRegistroAviso With {.PedirConfirmacion = False, .MostrarMensajeResumen = False}
        Dim reenviado As Boolean
        AddHandler reenvio.FinProcesado, Sub() reenviado = True
        reenvio.Procesar()
        ' With no IdRegistroAviso set, Procesar returns without raising FinProcesado.
        Assert.That(reenviado, [Is].False, "a resend needs the log record")
        reenvio.IdRegistroAviso = 3
        reenvio.Procesar()
        ' Once log record 3 is given, the same object's Procesar reaches its end and raises
        ' FinProcesado.
        Assert.That(reenviado, [Is].True)
    End Sub
End Class
