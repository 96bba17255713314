Imports System.Reflection
Imports NUnit.Framework
Imports Recursos
Imports General

' G49-G62, G105: General's documents, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class GeneralDocumentosTests
    Inherits Pantallas

    Private myCarpeta As String

    <SetUp>
    Public Sub CreaCarpeta()
        myCarpeta = IO.Path.Combine(IO.Path.GetTempPath(), "Documentos_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(myCarpeta)
        GLOBAL_ArchivosConfiguracionExtensiones = Nothing
    End Sub

    <TearDown>
    Public Sub BorraCarpeta()
        IO.Directory.Delete(myCarpeta, True)
    End Sub

    Private Shared Function Texto(ByVal formulario As Form, ByVal nombre As String) As LabelText
        Return Control(Of LabelText)(formulario, nombre)
    End Function

    ''' <summary>Guardar: the save bar's button where the screen has the bar, else its own.</summary>
    Private Shared Sub Guarda(ByVal modi As Form)
        If modi.Controls.Find("uxToolStripBarra", True).Any() Then
            Pulsa(modi, "uxToolStripButtonGuardar")
        Else
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            Application.DoEvents()
        End If
    End Sub

    Private Shared Function Aviso(ByVal formulario As Form, ByVal control As Control) As String
        Dim errores = CType(formulario.GetType().GetProperty("uxErrorProvider", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(formulario), ErrorProvider)
        Return errores.GetError(control)
    End Function

    Private Shared Function Columna(ByVal procedimiento As String, ByVal campo As String) As IEnumerable(Of Object)
        Return Comun.Datos.Select(procedimiento).Rows.Cast(Of DataRow)().Select(Function(r) r(campo))
    End Function

    ''' <summary>Runs an action answering Yes, as the user would, to each modal box it opens; returns their texts.</summary>
    Private Shared Function Responde(ByVal accion As Action) As List(Of String)
        Dim vistos As New List(Of String)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each modal In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           vistos.Add(String.Join(" ", modal.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & modal.Text)
                                           modal.DialogResult = DialogResult.Yes
                                       Next
                                   End Sub
            reloj.Start()
            accion()
        End Using
        Return vistos
    End Function

    ' G57: extension rules, kept in the database and in the program's table of them.
    <Test>
    Public Sub ExtensionesDeArchivos()
        ' The procedure gives the rule's text of Comprimible; the stand-in keeps the column it is given.
        Comun.Datos.Execute("up_ArchivosConfiguracionExtensiones_Insert", "@Extension", "txt", "@TamañoMaximo", 10, "@Comprimible", 0, "@ComprimibleTexto", "No")
        Dim lista = AbreDesdeMenu(Of ArchivosConfiguracionExtensionesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosConfiguracionExtensionesModiForm)()
        Texto(modi, "uxtxtExtension").Valor = "pdf"
        Guarda(modi)
        Assert.That(Aviso(modi, Control(Of Label)(modi, "uxlblKilobytes")), [Is].EqualTo("El tamaño de archivo tiene que ser mayor que 0."))
        Control(Of LabelNumeric)(modi, "uxnudTamañoMaximo").Valor = 2048
        Guarda(modi)
        Assert.That(Columna("up_ArchivosConfiguracionExtensiones_Select", "Extension"), [Is].EquivalentTo({"txt", "pdf"}))
        Assert.That(GLOBAL_ArchivosConfiguracionExtensiones.Select("Extension='pdf'").Single()("TamañoMaximo"), [Is].EqualTo(2048))

        Control(Of FiltroText)(lista, "uxfltExtension").Valor = "pdf"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Columna("up_ArchivosConfiguracionExtensiones_Select", "Extension"), [Is].EqualTo({"txt"}))
        Assert.That(GLOBAL_ArchivosConfiguracionExtensiones.Select("Extension='pdf'"), [Is].Empty)
    End Sub

    ' G56: where the files of an owner type are kept; a folder needs its path.
    <Test>
    Public Sub AlmacenamientoPorTipoDePropietario()
        Comun.Datos.Execute("up_TiposPropietarios_Insert", "@IdTipoPropietario", 9, "@Nombre", "Albaranes")
        Dim lista = AbreDesdeMenu(Of ArchivosTiposPropietariosConfiguracionForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosTiposPropietariosConfiguracionModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = 9
        Control(Of LabelCombo)(modi, "uxcmbAlmacenamientoActual").Valor = 1
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtRutaDestino")), [Is].EqualTo("Por favor, introduzca una ruta destino."))
        Texto(modi, "uxtxtRutaDestino").Valor = "\\servidor\albaranes"
        Guarda(modi)
        Dim fila = Comun.Datos.Select("up_ArchivosTiposPropietariosConfiguracion_Select").Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("IdTipoPropietario"), fila("TipoAlmacenamientoActual"), CStr(fila("RutaDestino")).TrimEnd("\"c)}, [Is].EqualTo({9, 1, "\\servidor\albaranes"}))
    End Sub

    ' G58: a move of files' paths; the destination must exist; once saved its detail opens.
    <Test>
    Public Sub MovimientosDeArchivos()
        Dim lista = AbreDesdeMenu(Of ArchivosMovimientosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosMovimientosModiForm)()
        Texto(modi, "uxtxtRutaActual").Valor = "\\servidor\antiguo\"
        Texto(modi, "uxtxtRutaDestino").Valor = IO.Path.Combine(myCarpeta, "no existe")
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtRutaDestino")), [Is].EqualTo("Por favor, introduzca una ruta destino existente."))
        Texto(modi, "uxtxtRutaDestino").Valor = myCarpeta
        Responde(Sub() Guarda(modi))
        Assert.That(Hijo(Of ArchivosMovimientosDetalleForm)().IdArchivoMovimiento, [Is].EqualTo(1))
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("RutaDestino")), [Is].EqualTo({myCarpeta}))
    End Sub

    ' G62: the barcodes "#type#id#" of the images in a folder attach each image to its record.
    <Test>
    Public Sub ProcesarImagenes()
        Dim escritor As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.CODE_128, .Options = New ZXing.Common.EncodingOptions With {.Width = 400, .Height = 120}}
        IO.Directory.CreateDirectory(IO.Path.Combine(myCarpeta, "sub"))
        escritor.Write("#9#1234#").Save(IO.Path.Combine(myCarpeta, "sub", "albaran.png"), Imaging.ImageFormat.Png)
        Comun.Datos.Execute("up_TiposPropietariosDatos_Insert", "@IdTipoPropietario", 9, "@IdPropietario", 1234, "@Tipo", "Albarán", "@Propietario", "A-1")

        Dim modi = AbreDesdeMenu(Of ProcesarImagenesModiForm)()
        Texto(modi, "uxtxtDirectorioOrigen").Valor = myCarpeta
        Control(Of Button)(modi, "uxbtnConfiguracion").PerformClick()
        Dim opciones = Hijo(Of ProcesarImagenesConfiguracionModiForm)()
        Control(Of CheckBox)(opciones, "uxchkIncluirSubdirectorios").Checked = True
        Guarda(opciones)
        Assert.That(Filas(modi, "uxgrd").Select(Function(r) r("Registro")), [Is].EqualTo({"Albarán: A-1"}))

        Guarda(modi)
        Assert.That(Columna("up_Archivos_Select", "Documento"), [Is].EqualTo({"albaran.png"}))
        Assert.That(Columna("up_Archivos_Propietarios_Select", "IdPropietario"), [Is].EqualTo({1234}))
    End Sub

    ' G105: the text of a PDF, page by page.
    <Test>
    Public Sub LeerTextoDePdf()
        Dim ruta As String = IO.Path.Combine(myCarpeta, "carta.pdf")
        Using documento As New iTextSharp.text.Document, salida As New IO.FileStream(ruta, IO.FileMode.Create)
            iTextSharp.text.pdf.PdfWriter.GetInstance(documento, salida)
            documento.Open()
            documento.Add(New iTextSharp.text.Paragraph("Hola mundo"))
            documento.Add(New iTextSharp.text.Paragraph("Segunda linea"))
            documento.Close()
        End Using
        Assert.That(LeerTextoArchivos.LeerPdf(ruta), [Is].EqualTo("Hola mundo" & vbCrLf & "Segunda linea"))
        Assert.That(LeerTextoArchivos.LeerPdf(ruta, 100).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries), [Is].EqualTo({"Hola mundo", "Segunda linea"}))
        Assert.That(LeerTextoArchivos.LeerPdf2(ruta), Does.Contain("Hola mundo"))
    End Sub
    ' G55: file types, and the owner types that may use them; a type needs its name.
    <Test>
    Public Sub TiposDeArchivos()
        Comun.Datos.Execute("up_TiposPropietarios_Insert", "@IdTipoPropietario", 9, "@Nombre", "Albaranes")
        Comun.Datos.Execute("up_ArchivosTipos_TiposPropietario_ConAcceso_Insert", "@IdArchivoTipoTipoPropietarioConAcceso", 1, "@IdArchivoTipo", 50, "@IdTipoPropietario", 5)
        Dim lista = AbreDesdeMenu(Of ArchivosTiposForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosTiposModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "Contratos"
        Control(Of Button)(modi, "uxbtnSeleccionarTodo").PerformClick()
        Guarda(modi)
        Assert.That(Comun.Datos.Select("up_ArchivosTipos_TiposPropietario_ConAcceso_Select", "@IdArchivoTipo", 1).Rows(0)("IdTipoPropietario"), [Is].EqualTo(9))

        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Contratos"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Columna("up_ArchivosTipos_Select", "Nombre"), [Is].Empty)
    End Sub
    ' G61: an import type takes the files of its folder into the database; it needs a folder or an FTP server.
    <Test>
    Public Sub ImportacionDeArchivos()
        IO.File.WriteAllText(IO.Path.Combine(myCarpeta, "factura.txt"), "F-1")
        Dim lista = AbreDesdeMenu(Of TiposImportacionArchivosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of TiposImportacionArchivosModiForm)()
        Texto(modi, "uxtxtNombre").Valor = "Facturas"
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtRutaOrigen")), Does.StartWith("Por favor, introduzca una ruta local o de red"))
        Texto(modi, "uxtxtRutaOrigen").Valor = myCarpeta.Replace("/", "\")
        Guarda(modi)

        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Assert.That(Acepta(Sub() Pulsa(lista, "uxToolStripButtonImportar")), [Is].EqualTo(2))
        Assert.That(IO.Directory.GetFiles(myCarpeta), [Is].Empty)
        Dim archivo = Comun.Datos.Select("up_Archivos_Select").Rows.Cast(Of DataRow)().Single()
        Assert.That({archivo("Documento"), Text.Encoding.UTF8.GetString(CType(archivo("Archivo"), Byte()))}, [Is].EqualTo({"factura.txt", "F-1"}))
        Assert.That(Comun.Datos.Select("up_Archivos_Propietarios_Select").Rows.Cast(Of DataRow)().Select(Function(r) {r("IdTipoPropietario"), r("IdPropietario")}),
                    [Is].EquivalentTo({New Object() {71, 1}, New Object() {72, 1}}))

        Pulsa(lista, "uxToolStripButtonVerImportaciones")
        Control(Of Button)(Hijo(Of ImportacionesArchivosForm)(), "uxbtnBuscar").PerformClick()
        Assert.That(Filas(Hijo(Of ImportacionesArchivosForm)(), "uxgrd").Single()("RutaCompletaOriginal"), Does.EndWith("factura.txt"))
    End Sub
    ' G60: a document matrix of an owner type; its members' documents; one with members is kept.
    <Test>
    Public Sub MatrizDeArchivos()
        Comun.Datos.Execute("up_TiposPropietarios_Insert", "@IdTipoPropietario", 9, "@Nombre", "Alumnos", "@ParametroBuscar", "@Nombre", "@RegistroId", "IdAlumno",
                            "@RegistroMostrar", "Nombre", "@ProcedimientoSelect", "up_cf_Alumnos_Select", "@Formulario", "TeldaVan.AlumnosForm")
        Dim lista = AbreDesdeMenu(Of MatrizArchivosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of MatrizArchivosModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "Documentación del alumno"
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = 9
        Guarda(modi)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) {r("Nombre"), r("IdTipoPropietario")}), [Is].EqualTo({New Object() {"Documentación del alumno", 9}}))

        Comun.Datos.Execute("up_MatrizArchivosIntegrantes_Insert", "@IdMatrizArchivoIntegrante", 1, "@IdMatrizArchivo", 1, "@IdPropietario", 7, "@NombreIntegrante", "Ana Pérez")
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonVerEstadoDocumentacion")
        Assert.That(Filas(Hijo(Of MatrizArchivosIntegrantesForm)(), "uxgrd").Select(Function(r) r("NombreIntegrante")), [Is].EqualTo({"Ana Pérez"}))
        Assert.That(Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar")), [Is].GreaterThan(0))
        Assert.That(Columna("up_MatrizArchivos_Select", "Nombre"), [Is].EqualTo({"Documentación del alumno"}))
    End Sub
End Class
