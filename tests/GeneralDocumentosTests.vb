Imports System.Reflection
Imports NUnit.Framework
Imports Recursos
Imports General

' General's documents, from the main window's menu, on the stand-in database.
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

    ''' <summary>Guardar: the save bar's button where the screen has the bar, else its own.</summary>
    Private Shared Sub Guarda(ByVal modi As Form)
        If modi.Controls.Find("uxToolStripBarra", True).Any() Then
            Pulsa(modi, "uxToolStripButtonGuardar")
        Else
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            Application.DoEvents()
        End If
    End Sub

    Private Shared Function Columna(ByVal procedimiento As String, ByVal campo As String) As IEnumerable(Of Object)
        Return Comun.Datos.Select(procedimiento).Rows.Cast(Of DataRow)().Select(Function(r) r(campo))
    End Function

    ''' <summary>Runs an action choosing, as the user would, a file in each file dialog it opens: its
    ''' folder first, then its name.</summary>
    Friend Shared Sub EligeArchivo(ByVal ruta As String, ByVal accion As Action)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each dialogo In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso f.Text = "Open").ToList()
                                           Dim nombre = dialogo.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                                           Dim abrir = dialogo.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open")
                                           nombre.Text = IO.Path.GetDirectoryName(ruta)
                                           abrir.PerformClick()
                                           nombre.Text = IO.Path.GetFileName(ruta)
                                           abrir.PerformClick()
                                       Next
                                   End Sub
            reloj.Start()
            accion()
        End Using
    End Sub

    Private Function Archivo(ByVal nombre As String, ByVal texto As String) As String
        Dim ruta As String = IO.Path.Combine(myCarpeta, nombre)
        IO.File.WriteAllText(ruta, texto)
        Return ruta
    End Function

    ''' <summary>Runs an action answering Yes, as the user would, to each modal box it opens; returns their texts.</summary>
    Private Shared Function Responde(ByVal accion As Action, ByVal ParamArray respuestas() As DialogResult) As List(Of String)
        Dim vistos As New List(Of String)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each modal In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           vistos.Add(String.Join(" ", modal.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & modal.Text)
                                           modal.DialogResult = If(vistos.Count <= respuestas.Length, respuestas(vistos.Count - 1), DialogResult.Yes)
                                       Next
                                   End Sub
            reloj.Start()
            accion()
        End Using
        Return vistos
    End Function

    ' Extension rules, kept in the database and in the program's table of them.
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

    ' Where the files of an owner type are kept, listed by the owner type's name; a folder needs its path.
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
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("NombreTipoPropietario")), [Is].EqualTo({"Albaranes"}))
    End Sub

    ' The files' general configuration updates the record a new database holds (Id 1); saved with no
    ' upload page, the program's start still reads it.
    <Test>
    Public Sub ConfiguracionGeneralDeArchivos()
        Dim lista = AbreDesdeMenu(Of ArchivosTiposPropietariosConfiguracionForm)()
        Pulsa(lista, "uxToolStripButtonConfiguracionGeneral")
        Dim modi = Hijo(Of ArchivosConfiguracionModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbAlmacenamientoActual").Valor = 1
        Texto(modi, "uxtxtRutaDestino").Valor = myCarpeta
        Texto(modi, "uxtxtPaginaWebSubir").Valor = String.Empty
        Guarda(modi)
        Assert.That(Comun.Datos.Select("up_ArchivosConfiguracion_Select").Rows.Count, [Is].EqualTo(1))
        Global.Principal.Inicio.Inicializa()
        Assert.That({CInt(GLOBAL_ArchivosTipoAlmacenamientoActual), GLOBAL_ArchivosDireccionDestino, GLOBAL_ArchivosPaginaWebSubir}, [Is].EqualTo({1, myCarpeta & "\", String.Empty}))
    End Sub

    ' A move of files' paths; the destination must exist; once saved its detail opens.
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

    ' The barcodes "#type#id#" of the images in a folder attach each image to its record.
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

    ' The text of a PDF, page by page.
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
    ' File types, and the owner types that may use them (all those of a new data file); a type needs its name.
    <Test>
    Public Sub TiposDeArchivos()
        Dim lista = AbreDesdeMenu(Of ArchivosTiposForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosTiposModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "Contratos"
        Control(Of Button)(modi, "uxbtnSeleccionarTodo").PerformClick()
        Guarda(modi)
        Assert.That(Comun.Datos.Select("up_ArchivosTipos_TiposPropietario_ConAcceso_Select", "@IdArchivoTipo", 1).Rows.Cast(Of DataRow)().Select(Function(r) r("IdTipoPropietario")), [Is].EquivalentTo({7, 11, 27}))

        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Contratos"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Columna("up_ArchivosTipos_Select", "Nombre"), [Is].Empty)
    End Sub
    ' An import type takes the files of its folder into the database, each import listed with its type's name; it
    ' needs a folder or an FTP server.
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
        Dim importacion = Filas(Hijo(Of ImportacionesArchivosForm)(), "uxgrd").Single()
        Assert.That(importacion("RutaCompletaOriginal"), Does.EndWith("factura.txt"))
        Assert.That(importacion("TipoImportacionArchivo"), [Is].EqualTo("Facturas"))
    End Sub
    ' A document matrix of an owner type, which asks for the file type or member to add, and takes a file type that
    ' has access for its owner type (made on the file types' screen); its members' documents; one with members is kept.
    <Test>
    Public Sub MatrizDeArchivos()
        Comun.Datos.Execute("up_TiposPropietarios_Insert", "@IdTipoPropietario", 9, "@Nombre", "Alumnos", "@ParametroBuscar", "@Nombre", "@RegistroId", "IdAlumno",
                            "@RegistroMostrar", "Nombre", "@ProcedimientoSelect", "up_cf_Alumnos_Select", "@Formulario", "TeldaVan.AlumnosForm")
        Dim tipos = AbreDesdeMenu(Of ArchivosTiposForm)()
        For Each nombre In {"Títulos", "Nóminas"}
            Pulsa(tipos, "uxToolStripButtonNuevo")
            Dim tipo = Hijo(Of ArchivosTiposModiForm)()
            Texto(tipo, "uxtxtNombre").Valor = nombre
            Texto(tipo, "uxtxtDescripcion").Valor = nombre & " del alumno"
            If nombre = "Títulos" Then Control(Of Button)(tipo, "uxbtnSeleccionarTodo").PerformClick()
            Guarda(tipo)
        Next
        Dim lista = AbreDesdeMenu(Of MatrizArchivosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of MatrizArchivosModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, Texto(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of Button)(modi, "uxbtnAnadirTipoArchivo").PerformClick()
        Assert.That(Aviso(modi, "uxcmbTipoArchivo"), [Is].EqualTo("Por favor, seleccione el tipo de archivo."))
        Texto(modi, "uxtxtNombre").Valor = "Documentación del alumno"
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = 9
        Dim tipoArchivo = Control(Of LabelCombo)(modi, "uxcmbTipoArchivo")
        Assert.That(tipoArchivo.ComboBox.Items.Cast(Of DataRowView)().Select(Function(r) r("Nombre").ToString()), [Is].EqualTo({"", "Títulos"}))
        tipoArchivo.Valor = 1
        Control(Of Button)(modi, "uxbtnAnadirTipoArchivo").PerformClick()
        Guarda(modi)
        Assert.That(Columna("up_MatrizArchivos_TiposArchivos_Select", "IdTipoArchivo").Select(Function(v) Convert.ToInt32(v)), [Is].EqualTo({1}))
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) {r("Nombre"), r("TipoPropietario")}), [Is].EqualTo({New Object() {"Documentación del alumno", "Alumnos"}}))
        ' Opened again, its file type shows the type's name and description.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim abierta = Hijo(Of MatrizArchivosModiForm)()
        Assert.That(Filas(abierta, "uxgrdTiposArchivos").Select(Function(r) {r("TipoArchivo"), r("DescripcionTipoArchivo")}), [Is].EqualTo({New Object() {"Títulos", "Títulos del alumno"}}))
        abierta.Close()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonAnadirIntegrantes")
        Dim integrantes = Hijo(Of MatrizArchivosAñadirIntegrantesModiForm)()
        Control(Of Button)(integrantes, "uxbtnAñadir").PerformClick()
        Assert.That(Aviso(integrantes, "uxfndIntegrante"), [Is].EqualTo("Por favor, selecciona un integrante."))
        integrantes.Close()

        Comun.Datos.Execute("up_MatrizArchivosIntegrantes_Insert", "@IdMatrizArchivoIntegrante", 1, "@IdMatrizArchivo", 1, "@IdPropietario", 7, "@NombreIntegrante", "Ana Pérez")
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonVerEstadoDocumentacion")
        Assert.That(Filas(Hijo(Of MatrizArchivosIntegrantesForm)(), "uxgrd").Select(Function(r) r("NombreIntegrante")), [Is].EqualTo({"Ana Pérez"}))
        Assert.That(Acepta(Sub() Pulsa(lista, "uxToolStripButtonEliminar")), [Is].GreaterThan(0))
        Assert.That(Columna("up_MatrizArchivos_Select", "Nombre"), [Is].EqualTo({"Documentación del alumno"}))
    End Sub
    ' The files of a record, from its list's files button (ArchivosForm, made from General.dll by its
    ' name): one kept in the database and linked to the record; a file is needed; deleting it.
    <Test>
    Public Sub ArchivosDeUnRegistro()
        Dim ruta = Archivo("cv.txt", "Currículum de Luis")
        Comun.Datos.Execute("up_Curriculums_Insert", "@IdCurriculum", 4, "@Nombre", "Luis", "@Descripcion", "Luis Pena")
        Dim curriculums = AbreDesdeMenu(Of CurriculumsForm)()
        Control(Of Button)(curriculums, "uxbtnBuscar").PerformClick()
        SeleccionaFila(curriculums, "uxgrd", 0)
        Pulsa(curriculums, "uxToolStripButtonArchivos")
        Pulsa(curriculums, "uxToolStripButtonVerArchivos")
        Dim lista = Hijo(Of ArchivosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbModoGuardado").Valor = 2
        Guarda(modi)
        Assert.That(Aviso(modi, Control(Of Button)(modi, "uxbtnEscanear")), [Is].EqualTo("Por favor, debe especificar un archivo."))
        EligeArchivo(ruta, Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
        Guarda(modi)
        Dim fila = Comun.Datos.Select("up_Archivos_Select").Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("Documento"), fila("Nombre"), Text.Encoding.UTF8.GetString(CType(fila("Archivo"), Byte()))}, [Is].EqualTo({"cv.txt", "cv", "Currículum de Luis"}))
        Dim propietario = Comun.Datos.Select("up_Archivos_Propietarios_Select").Rows.Cast(Of DataRow)().Single()
        ' The link's parameters are named without "@", which SqlClient takes as the same: its key is a number of its own.
        Assert.That({propietario("IdArchivoPropietario"), propietario("IdTipoPropietario"), propietario("IdPropietario"), propietario("IdArchivo")}, [Is].EqualTo({1, 59, 4, fila("IdArchivo")}))
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Documento")), [Is].EqualTo({"cv.txt"}))

        ' A second file of another name is kept (whether one of the same name is in the folder is the procedure's own
        ' comparison of folder and name, which the stand-in does not answer).
        Pulsa(lista, "uxToolStripButtonNuevo")
        modi = Hijo(Of ArchivosModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbModoGuardado").Valor = 2
        EligeArchivo(Archivo("carta.txt", "Carta de Luis"), Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
        Guarda(modi)
        Assert.That(Columna("up_Archivos_Select", "Documento"), [Is].EquivalentTo({"cv.txt", "carta.txt"}))

        SeleccionaFila(lista, "uxgrd", Filas(lista, "uxgrd").FindIndex(Function(r) CStr(r("Documento")) = "cv.txt"))
        Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Assert.That(Columna("up_Archivos_Select", "Documento"), [Is].EqualTo({"carta.txt"}))
    End Sub

    ' Files with versions, from the bundles' file finder (Archivos2Form): a file over the size its
    ' extension allows is refused; one kept in the database; a new version of it asked of the host.
    <Test>
    Public Sub ArchivosConVersiones()
        Comun.Datos.Execute("up_ArchivosConfiguracionExtensiones_Insert", "@Extension", "txt", "@TamañoMaximo", 1, "@Comprimible", 0)
        Dim grande = Archivo("grande.txt", New String("x"c, 2048))
        Dim acta = Archivo("acta.txt", "Acta de la reunión")
        Dim agrupacion = AbreDesdeMenu(Of ArchivosAgrupacionesModiForm)()
        Dim lista = Elige(Of Archivos2Form)(agrupacion, "uxfndArchivo")
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of Archivos2ModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
        Assert.That(Acepta(Sub() EligeArchivo(grande, Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())), [Is].EqualTo(1))
        Assert.That(Texto(modi, "uxtxtArchivoOrigen").Valor, [Is].Empty)
        EligeArchivo(acta, Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
        Guarda(modi)
        Dim fila = Comun.Datos.Select("up_Archivos_Select").Rows.Cast(Of DataRow)().Single()
        Assert.That({fila("Documento"), fila("Nombre"), fila("VersionPrincipal"), Text.Encoding.UTF8.GetString(CType(fila("Archivo"), Byte()))}, [Is].EqualTo({"acta.txt", "acta", 1, "Acta de la reunión"}))
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Documento")), [Is].EqualTo({"acta.txt"}))

        SeleccionaFila(lista, "uxgrd", 0)
        Responde(Sub() Pulsa(lista, "uxToolStripButtonNuevaVersionConArchivo"), DialogResult.Yes, DialogResult.No)
        Dim version = Comun.Datos.Select("up_Archivos_Select", "@IdArchivo", 2).Rows.Cast(Of DataRow)().Single()
        Assert.That({version("NuevaVersionPrincipal"), version("NuevaVersionSecundaria"), version("CopiamosArchivo")}, [Is].EqualTo({1, 0, 1}))
    End Sub
    ''' <summary>A file as the host's procedure gives it, with every column its lists show.</summary>
    Private Shared Sub ArchivoDelHost(ByVal procedimiento As String, ByVal ParamArray clave() As Object)
        Dim valores As New List(Of Object)(clave)
        valores.AddRange({"@IdArchivo", 1, "@CodigoNombre", "1 - Acta", "@Nombre", "Acta", "@Documento", "acta.pdf", "@IdArchivoPadre", 1, "@Carpeta", "Actas",
                          "@NombreArchivoTipo", "Actas", "@VersionTotal", "1.0", "@VersionPrincipal", 1, "@VersionSecundaria", 0, "@UsuarioModificacion", "ana",
                          "@TipoUsuarioModificacion", "Personal", "@FechaCreacionArchivo", #3/2/2026#, "@FechaModificacionArchivo", #3/2/2026#, "@FechaCreacionRegistro", #3/2/2026#,
                          "@FechaModificacionRegistro", #3/2/2026#, "@RutaDestinoTexto", "Base de datos", "@RutaDestino", "-", "@ModoGuardado", 2, "@ModoTrabajo", 1,
                          "@TamanoTexto", "1 KB", "@DireccionWeb", "-", "@DireccionFtp", "-", "@ServidorFtp", "-", "@UsuarioFtp", "-", "@ContrasenaFtp", "-"})
        Comun.Datos.Execute(procedimiento, valores.ToArray())
    End Sub

    ' A bundle of files, each picked in the files' list; one file goes in once; a bundle needs its name.
    <Test>
    Public Sub AgrupacionDeArchivos()
        ArchivoDelHost("up_Archivos_Insert")
        ArchivoDelHost("up_ArchivosAgrupaciones_Archivos_Insert", "@IdArchivoAgrupacionArchivo", 1, "@IdArchivoAgrupacion", 9)
        Dim agrupacion = AbreDesdeMenu(Of ArchivosAgrupacionesModiForm)()
        For vez = 1 To 2
            Dim archivos = Elige(Of Archivos2Form)(agrupacion, "uxfndArchivo")
            Pulsa(archivos, "uxToolStripButtonBuscar")
            SeleccionaFila(archivos, "uxgrd", 0)
            archivos.SeleccionaRegistroActual()
            Control(Of Button)(agrupacion, "uxbtnAñadir").PerformClick()
        Next
        Assert.That(Aviso(agrupacion, Control(Of LabelBuscar)(agrupacion, "uxfndArchivo")), [Is].EqualTo("Este archivo ya se ha añadido a la agrupación."))
        Assert.That(Filas(agrupacion, "uxgrd").Select(Function(r) r("Documento")), [Is].EqualTo({"acta.pdf"}))
        Guarda(agrupacion)
        Assert.That(Aviso(agrupacion, Texto(agrupacion, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(agrupacion, "uxtxtNombre").Valor = "Reunión de marzo"
        Guarda(agrupacion)
        Dim id = Comun.Datos.Select("up_ArchivosAgrupaciones_Select").Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("Nombre")) = "Reunión de marzo")("IdArchivoAgrupacion")
        Assert.That(Columna("up_ArchivosAgrupaciones_Archivos_Select", "IdArchivoAgrupacion"), [Is].EquivalentTo({9, id}))
    End Sub

    ' The files' family tree: a family added by naming a new root and deleted; a family's files, one added to it alone
    ' and listed under it alone, its list locked on the families' owner type.
    <Test>
    Public Sub ArbolDeArchivos()
        Comun.Datos.Execute("up_ArchivosArbol_Insert", "@IdArchivosArbol", 1, "@Nombre", "Contratos", "@ArbolPadreGalvara", 0)
        Comun.Datos.Execute("up_ArchivosArbol_Insert", "@IdArchivosArbol", 2, "@Nombre", "Firmados", "@IdArchivosArbolPadre", 1, "@ArbolPadreGalvara", 0)
        Dim arbol = AbreDesdeMenu(Of ArchivosArbolForm)()
        Dim familias = Control(Of TreeView)(arbol, "uxTreeViewFamilias")
        Assert.That(familias.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text & ">" & n.Nodes(0).Text), [Is].EqualTo({"Contratos>Firmados"}))

        Control(Of Button)(arbol, "uxbtnNuevoPadre").PerformClick()
        Dim nuevo = familias.Nodes(1)
        familias.Controls.OfType(Of TextBox)().Single().Text = "Facturas"
        nuevo.EndEdit(False)
        Assert.That(Comun.Datos.Select("up_ArchivosArbol_Select", "@Nombre", "Facturas").Rows(0)("IdArchivosArbol"), [Is].EqualTo(3))

        familias.SelectedNode = nuevo
        Responde(Sub() Control(Of Button)(arbol, "uxbtnEliminar").PerformClick())
        Assert.That(Columna("up_ArchivosArbol_Select", "Nombre"), [Is].EquivalentTo({"Contratos", "Firmados"}))

        Dim pulsaNodo = Sub(nodo As TreeNode) GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(familias, {New TreeNodeMouseClickEventArgs(nodo, MouseButtons.Left, 1, 0, 0)})
        pulsaNodo(familias.Nodes(0).Nodes(0))
        Dim archivos = Control(Of Archivos2Form)(arbol, "Archivos2Form")
        Dim propietario = Control(Of FiltroBuscar)(archivos, "uxfltPropietario")
        Assert.That({propietario.Valor, propietario.TextBox.Text}, [Is].EqualTo({2, "Firmados"}))
        ' Its owner type, the families' (7), which a new database holds, locked with its name.
        Dim tipo = Control(Of FiltroCombo)(archivos, "uxfltTipoPropietario")
        Assert.That({tipo.Checked, tipo.Enabled, tipo.Valor, tipo.ComboBox.Text}, [Is].EqualTo({True, False, 7, "Familia"}))

        Comun.Datos.Execute("up_ArchivosConfiguracionExtensiones_Insert", "@Extension", "txt", "@TamañoMaximo", 10, "@Comprimible", 0)
        Pulsa(archivos, "uxToolStripButtonNuevo")
        Dim modi = Application.OpenForms.OfType(Of Archivos2ModiForm)().Single()
        Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
        EligeArchivo(Archivo("acta.txt", "Acta"), Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
        Guarda(modi)
        Assert.That(Comun.Datos.Select("up_Archivos_Propietarios_Select").Rows.Cast(Of DataRow)().Select(Function(r) {r("IdTipoPropietario"), r("IdPropietario")}), [Is].EqualTo({({7, 2})}))
        pulsaNodo(familias.Nodes(0))
        Assert.That(Filas(archivos, "uxgrd"), [Is].Empty)
        pulsaNodo(familias.Nodes(0).Nodes(0))
        Assert.That(Filas(archivos, "uxgrd").Select(Function(r) r("Documento")), [Is].EqualTo({"acta.txt"}))
    End Sub
    ' Files of every owner type, with the records each belongs to; a work folder is not downloaded.
    <Test>
    Public Sub ArchivosDeVariosTiposDePropietario()
        ArchivoDelHost("up_Archivos_Insert")
        Comun.Datos.Execute("up_Archivos_Insert", "@IdArchivo", 2, "@Nombre", "Contratos", "@Documento", "Contratos", "@ModoTrabajo", 3)
        Comun.Datos.Execute("up_ArchivosPropietarios_Insert", "@IdArchivo", 1, "@Propietarios", "Alumno: Ana; Albarán: A-1")
        Dim lista = AbreDesdeMenu(Of Archivos2VariosTiposPropietariosForm)()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre") & "|" & r("Propietarios").ToString()), [Is].EqualTo({"Acta|Alumno: Ana; Albarán: A-1", "Contratos|"}))
        Pulsa(lista, "uxToolStripButtonFiltrar")
        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "Contratos"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("IdArchivo")), [Is].EqualTo({2}))
        SeleccionaFila(lista, "uxgrd", 0)
        Dim grid = Control(Of DataGridView)(lista, "uxgrd")
        Dim clic = GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.That(Acepta(Sub() clic.Invoke(grid, {New DataGridViewCellEventArgs(grid.Columns("uxColumnDescargar").Index, 0)})), [Is].EqualTo(1))
    End Sub
    ' Several files lists at once, from a list that gives its owner sets (the files button of the years): a file made
    ' in a year's files is linked to it under the years' owner type (27, which the main window gives the screen) and listed
    ' for that year, not for the other, and again when the year's files are opened once more; a family's file is not.
    <Test>
    Public Sub VariosArchivosALaVez()
        ArchivoDelHost("up_Archivos_Insert")
        Comun.Datos.Execute("up_Archivos_Propietarios_Insert", "@IdArchivo", 1, "@IdTipoPropietario", 7, "@IdPropietario", 1)
        Comun.Datos.Execute("up_cb_Ejercicios_Insert", "@IdEjercicio", 1, "@Nombre", "2026")
        Comun.Datos.Execute("up_cb_Ejercicios_Insert", "@IdEjercicio", 2, "@Nombre", "2027")
        Dim ejercicios = AbreDesdeMenu(Of ContabilidadEjerciciosForm)()
        Control(Of Button)(ejercicios, "uxbtnBuscar").PerformClick()
        Dim hecho As Boolean
        For Each año In {"2026", "2027", "2026"}
            SeleccionaFila(ejercicios, "uxgrd", Filas(ejercicios, "uxgrd").FindIndex(Function(r) r("Nombre").Equals(año)))
            Pulsa(ejercicios, "uxToolStripButtonArchivos")
            Pulsa(ejercicios, "uxToolStripButtonVerArchivos")
            Dim grupo = Control(Of Archivos2Form)(Hijo(Of Archivos2MultipleForm)(), "Archivos2Form")
            If Not hecho Then
                Pulsa(grupo, "uxToolStripButtonNuevo")
                Dim modi = Application.OpenForms.OfType(Of Archivos2ModiForm)().Last()
                Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
                EligeArchivo(Archivo("acta.txt", "Acta"), Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
                Guarda(modi)
                hecho = True
            End If
            Assert.That(Filas(grupo, "uxgrd").Select(Function(r) r("Documento")), [Is].EqualTo(If(año = "2026", {"acta.txt"}, {})))
        Next
        Assert.That(Comun.Datos.Select("up_Archivos_Propietarios_Select", "@IdArchivo", 2).Rows.Cast(Of DataRow)().Select(Function(r) {r("IdTipoPropietario"), r("IdPropietario")}), [Is].EqualTo({({27, 1})}))
    End Sub
    ' A file kept on FTP (a server of this machine's, read from the files' configuration at the start) goes into the record's folder,
    ' and comes from there when it is sent by e-mail from the list.
    <Test>
    Public Sub ArchivoEnFtp()
        Dim ruta = Archivo("cv.txt", "Currículum de Luis")
        Dim raiz = IO.Directory.CreateDirectory(IO.Path.Combine(myCarpeta, "ftp")).FullName
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto As Integer = CType(libre.LocalEndpoint, Net.IPEndPoint).Port, servidor As String = "127.0.0.1:" & puerto
        libre.Stop()
        Dim ftp = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & puerto & " -w -d """ & raiz & """ -u luis -P clave") With {.UseShellExecute = False, .RedirectStandardError = True})
        Try
            For intento = 1 To 100
                Try
                    Using New Net.Sockets.TcpClient("127.0.0.1", puerto)
                    End Using
                    Exit For
                Catch ex As Net.Sockets.SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            ' The configuration a new database holds (Id 1), as its screen saves it.
            Comun.Datos.Execute("up_ArchivosConfiguracion_Update", "@IdArchivosConfiguracion", 1, "@TipoAlmacenamientoActual", 4, "@RutaDestino", "\", "@DireccionWeb", "/", "@PaginaWebSubir", "", "@ServidorFtp", servidor, "@UsuarioFtp", "luis", "@ContrasenaFtp", "clave")
            Global.Principal.Inicio.Inicializa()
            Comun.Datos.Execute("up_Curriculums_Insert", "@IdCurriculum", 4, "@Nombre", "Luis", "@Descripcion", "Luis Pena")
            Dim curriculums = AbreDesdeMenu(Of CurriculumsForm)()
            Control(Of Button)(curriculums, "uxbtnBuscar").PerformClick()
            SeleccionaFila(curriculums, "uxgrd", 0)
            Pulsa(curriculums, "uxToolStripButtonArchivos")
            Pulsa(curriculums, "uxToolStripButtonVerArchivos")
            Dim lista = Hijo(Of ArchivosForm)()
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of ArchivosModiForm)()
            Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
            Control(Of LabelCombo)(modi, "uxcmbModoGuardado").Valor = 4
            EligeArchivo(ruta, Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
            Guarda(modi)
            Dim fila = Comun.Datos.Select("up_Archivos_Select").Rows.Cast(Of DataRow)().Single()
            Assert.That(IO.File.ReadAllText(IO.Path.Combine(raiz, CStr(fila("IdArchivo")), "cv.txt")), [Is].EqualTo("Currículum de Luis"))
            Assert.That({fila("DireccionFtp"), fila("ServidorFtp")}, [Is].EqualTo({"ftp://" & servidor & "/" & CStr(fila("IdArchivo")) & "/", servidor}))
            Dim correo = IO.Path.Combine(GLOBAL_Ruta, "Correo")
            If IO.Directory.Exists(correo) Then IO.Directory.Delete(correo, True)
            SeleccionaFila(lista, "uxgrd", 0)
            Pulsa(lista, "uxToolStripButtonEnviarCorreo")
            Assert.That(IO.Directory.GetFiles(correo).SelectMany(Function(f) IO.File.ReadAllLines(f)).Where(Function(l) l.StartsWith("Adjunto: ")), [Is].EqualTo({"Adjunto: cv.txt"}))
        Finally
            ftp.Kill()
            ftp.WaitForExit()
        End Try
    End Sub

    ' A file kept in a folder (the files' configuration at the start names it) is opened from its edit screen: the
    ' copy in the record's folder starts (here a script, which leaves a mark when it runs).
    <Test>
    Public Sub ArchivoEnCarpetaAbiertoDesdeSuFicha()
        Dim marca = IO.Path.Combine(myCarpeta, "abierto")
        Dim ruta = Archivo("abrir.sh", "#!/bin/sh" & vbLf & "touch """ & marca & """" & vbLf)
        Process.Start("chmod", "+x """ & ruta & """").WaitForExit()
        Dim destino = IO.Directory.CreateDirectory(IO.Path.Combine(myCarpeta, "destino")).FullName
        Comun.Datos.Execute("up_ArchivosConfiguracion_Update", "@IdArchivosConfiguracion", 1, "@TipoAlmacenamientoActual", 1, "@RutaDestino", destino & "\", "@DireccionWeb", "/", "@PaginaWebSubir", "", "@ServidorFtp", "", "@UsuarioFtp", "", "@ContrasenaFtp", "")
        Global.Principal.Inicio.Inicializa()
        Comun.Datos.Execute("up_Curriculums_Insert", "@IdCurriculum", 4, "@Nombre", "Luis", "@Descripcion", "Luis Pena")
        Dim curriculums = AbreDesdeMenu(Of CurriculumsForm)()
        Control(Of Button)(curriculums, "uxbtnBuscar").PerformClick()
        SeleccionaFila(curriculums, "uxgrd", 0)
        Pulsa(curriculums, "uxToolStripButtonArchivos")
        Pulsa(curriculums, "uxToolStripButtonVerArchivos")
        Dim lista = Hijo(Of ArchivosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbModoGuardado").Valor = 1
        EligeArchivo(ruta, Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
        Guarda(modi)
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Control(Of Button)(Hijo(Of ArchivosModiForm)(), "uxbtnAbrir").PerformClick()
        For intento = 1 To 50
            If IO.File.Exists(marca) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.That(IO.File.Exists(marca), [Is].True)
    End Sub

    ' A file made in the program, on a fresh data file, goes into a bundle (its copy read 'Carpeta' of no file).
    <Test>
    Public Sub AgrupacionConUnArchivoHechoEnElPrograma()
        Dim agrupacion = AbreDesdeMenu(Of ArchivosAgrupacionesModiForm)()
        Dim archivos = Elige(Of Archivos2Form)(agrupacion, "uxfndArchivo")
        Pulsa(archivos, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of Archivos2ModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbModoTrabajo").Valor = 1
        EligeArchivo(Archivo("acta.txt", "Acta"), Sub() Control(Of Button)(modi, "uxbtnExaminar").PerformClick())
        Guarda(modi)
        SeleccionaFila(archivos, "uxgrd", 0)
        archivos.SeleccionaRegistroActual()
        Control(Of Button)(agrupacion, "uxbtnAñadir").PerformClick()
        Assert.That(Filas(agrupacion, "uxgrd").Select(Function(r) r("Documento")), [Is].EqualTo({"acta.txt"}))
        Texto(agrupacion, "uxtxtNombre").Valor = "Reunión"
        Guarda(agrupacion)
        Assert.That(Columna("up_ArchivosAgrupaciones_Archivos_Select", "IdArchivo"), [Is].EqualTo({1}))
    End Sub
    ' On a fresh data file: a file type's "Campos específicos", opened from the file types' list, relates its
    ' fields to their types with none yet (no custom field read of no column).
    <Test>
    Public Sub CamposEspecificosDeUnTipoDeArchivoNuevo()
        Dim errores = IO.Path.Combine(GLOBAL_Ruta, "Errores.log")
        Dim anotados = If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Length
        Dim lista = AbreDesdeMenu(Of ArchivosTiposForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ArchivosTiposModiForm)()
        Texto(modi, "uxtxtNombre").Valor = "Contratos"
        Control(Of Button)(modi, "uxbtnSeleccionarTodo").PerformClick()
        Guarda(modi)
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonCamposEspecificos")
        Dim campos = Hijo(Of CamposEspecificosModiForm)()
        Assert.That(CType(Control(Of DataGridView)(campos, "uxgrdCampos").DataSource, DataTable).ParentRelations.Count, [Is].EqualTo(1))
        Assert.That(If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty).Substring(anotados), [Is].Empty)
    End Sub
    ' A new version, file copied, of a file kept in the database, as the host's list gives it (no folder of its own).
    <Test>
    Public Sub NuevaVersionDeUnArchivoEnLaBaseDeDatos()
        ArchivoDelHost("up_Archivos_Insert")
        Dim lista = Elige(Of Archivos2Form)(AbreDesdeMenu(Of ArchivosAgrupacionesModiForm)(), "uxfndArchivo")
        Pulsa(lista, "uxToolStripButtonBuscar")
        SeleccionaFila(lista, "uxgrd", 0)
        Responde(Sub() Pulsa(lista, "uxToolStripButtonNuevaVersionConArchivo"), DialogResult.Yes, DialogResult.No)
        Assert.That(Comun.Datos.Select("up_Archivos_Select", "@IdArchivo", 2).Rows.Count, [Is].EqualTo(1))
    End Sub
    ' A new version, file copied, of a file kept in a folder that no longer holds it is refused before it is made.
    <Test>
    Public Sub NuevaVersionDeUnArchivoQueYaNoEstaEnSuCarpeta()
        Comun.Datos.Execute("up_Archivos_Insert", "@IdArchivo", 1, "@Nombre", "Acta", "@Documento", "acta.txt", "@VersionPrincipal", 1, "@VersionSecundaria", 0,
                            "@ModoGuardado", 1, "@ModoTrabajo", 1, "@RutaDestino", IO.Path.Combine(myCarpeta, "1") & "\")
        Dim lista = Elige(Of Archivos2Form)(AbreDesdeMenu(Of ArchivosAgrupacionesModiForm)(), "uxfndArchivo")
        Pulsa(lista, "uxToolStripButtonBuscar")
        SeleccionaFila(lista, "uxgrd", 0)
        Responde(Sub() Pulsa(lista, "uxToolStripButtonNuevaVersionConArchivo"), DialogResult.Yes, DialogResult.No)
        Assert.That(Columna("up_Archivos_Select", "IdArchivo"), [Is].EqualTo({1}))
    End Sub

    ' The Delete key pressed while typing in the families' search box edits the text: no family is offered for deletion.
    <Test>
    Public Sub ArbolDeArchivosSuprimirAlBuscar()
        Comun.Datos.Execute("up_ArchivosArbol_Insert", "@IdArchivosArbol", 1, "@Nombre", "Contratos", "@ArbolPadreGalvara", 0)
        Dim arbol = AbreDesdeMenu(Of ArchivosArbolForm)()
        Dim familias = Control(Of TreeView)(arbol, "uxTreeViewFamilias")
        familias.SelectedNode = familias.Nodes(0)
        ' The tree's own search, not the one of the files list docked beside it.
        Dim propio = Function(nombre As String) arbol.Controls.Find(nombre, True).Single(Function(c) c.FindForm() Is arbol)
        CType(propio("uxbtnBuscar"), Button).PerformClick()
        Dim buscar = CType(propio("uxtxtBuscar"), TextBox)
        buscar.Text = "Contr"
        buscar.Focus()
        Application.DoEvents()
        Assert.That(buscar.Focused, [Is].True)
        Dim tecla = GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.That(Responde(Sub() tecla.Invoke(arbol, {New KeyEventArgs(Keys.Delete)})), [Is].Empty)
        Assert.That(Columna("up_ArchivosArbol_Select", "Nombre"), [Is].EqualTo({"Contratos"}))
    End Sub
End Class
