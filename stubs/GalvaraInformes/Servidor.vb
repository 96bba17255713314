' Stand-in for the report distribution web service (a host) that General's GalvaraInformesSrv
' proxy calls: a SOAP server on 127.0.0.1 whose catalogue (tables Informes, Consultas, ConsultasEmail…)
' is a DataSet kept in an XML file.
Imports System.Net
Imports System.Xml.Linq

Public Class Servidor
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly Tempuri As XNamespace = "http://tempuri.org/"
    Private ReadOnly myListener As New HttpListener
    Private ReadOnly myArchivo As String
    Private ReadOnly myDatos As New DataSet("Catalogo")

    ''' <summary>Serves at the address (for example http://127.0.0.1:8081/ReportsSrv.asmx/) the
    ''' catalogue of the file.</summary>
    Public Sub New(ByVal direccion As String, ByVal archivo As String)
        myArchivo = archivo
        If IO.File.Exists(archivo) Then myDatos.ReadXml(archivo, XmlReadMode.ReadSchema)
        myListener.Prefixes.Add(If(direccion.EndsWith("/"), direccion, direccion & "/"))
        myListener.Start()
        myListener.BeginGetContext(AddressOf Atiende, Nothing)
    End Sub

    Public Shared Sub Main(ByVal args() As String)
        Dim servidor As New Servidor(If(args.Length > 0, args(0), "http://127.0.0.1:8081/ReportsSrv.asmx/"), If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GalvaraInformesSrv.xml")))
        Console.ReadLine()
        servidor.Detener()
    End Sub

    Public Sub Detener()
        myListener.Close()
    End Sub

    Private Sub Atiende(ByVal resultado As IAsyncResult)
        Dim contexto As HttpListenerContext
        Try
            contexto = myListener.EndGetContext(resultado)
            myListener.BeginGetContext(AddressOf Atiende, Nothing)
        Catch ex As Exception When TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is HttpListenerException
            Return
        End Try
        Dim respuesta As XElement
        Try
            Dim llamada As XElement = XDocument.Load(contexto.Request.InputStream).Descendants(Soap + "Body").Elements().First()
            Dim valores As Dictionary(Of String, String) = llamada.Elements().ToDictionary(Function(e) e.Name.LocalName, Function(e) e.Value)
            SyncLock myDatos
                respuesta = New XElement(Tempuri + (llamada.Name.LocalName & "Response"), New XElement(Tempuri + (llamada.Name.LocalName & "Result"), Ejecuta(llamada.Name.LocalName, valores)))
            End SyncLock
            contexto.Response.StatusCode = 200
        Catch ex As Exception
            respuesta = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
            contexto.Response.StatusCode = 500
        End Try
        contexto.Response.ContentType = "text/xml; charset=utf-8"
        Dim sobre As New XDocument(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", respuesta)))
        Using escritor As New IO.StreamWriter(contexto.Response.OutputStream, New Text.UTF8Encoding(False))
            sobre.Save(escritor)
        End Using
    End Sub

    Private Function Tabla(ByVal nombre As String) As DataTable
        If Not myDatos.Tables.Contains(nombre) Then myDatos.Tables.Add(nombre)
        Return myDatos.Tables(nombre)
    End Function

    Private Shared Function Igual(ByVal fila As DataRow, ByVal columna As String, ByVal valor As String) As Boolean
        Return fila.Table.Columns.Contains(columna) AndAlso Convert.ToString(fila(columna)) = valor
    End Function

    ''' <summary>The rows of a table that are for an origin (through Informes_OrigenesImpresion), an
    ''' application and, when asked, published.</summary>
    Private Function InformesDe(ByVal v As Dictionary(Of String, String), ByVal publicados As Boolean) As List(Of DataRow)
        Dim ids As New HashSet(Of String)(Tabla("Informes_OrigenesImpresion").Rows.Cast(Of DataRow)().Where(Function(r) Igual(r, "IdOrigenImpresion", v("idOrigenImpresion"))).Select(Function(r) Convert.ToString(r("IdInforme"))))
        Return Tabla("Informes").Rows.Cast(Of DataRow)().Where(Function(r) ids.Contains(Convert.ToString(r("IdInforme"))) AndAlso
            (Not publicados OrElse Igual(r, "Publicado", "1")) AndAlso (Not v.ContainsKey("idAplicacion") OrElse Not r.Table.Columns.Contains("IdAplicacion") OrElse Igual(r, "IdAplicacion", v("idAplicacion")))).ToList()
    End Function

    Private Shared Function Xml(ByVal tablas As IEnumerable(Of DataTable)) As String
        Dim ds As New DataSet("Catalogo")
        For Each t As DataTable In tablas
            ds.Tables.Add(t)
        Next
        ' With its schema, as the callers read every table and column even when empty or null.
        Using escritor As New IO.StringWriter
            ds.WriteXml(escritor, XmlWriteMode.WriteSchema)
            Return escritor.ToString()
        End Using
    End Function

    Private Shared Function Copia(ByVal origen As DataTable, ByVal filas As IEnumerable(Of DataRow)) As DataTable
        Dim t As DataTable = origen.Clone()
        For Each f As DataRow In filas
            t.ImportRow(f)
        Next
        Return t
    End Function

    Private Function Siguiente(ByVal tabla As DataTable, ByVal columna As String) As Integer
        If Not tabla.Columns.Contains(columna) Then tabla.Columns.Add(columna, GetType(Integer))
        Return 1 + tabla.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(columna)), 0, CInt(r(columna)))).DefaultIfEmpty(0).Max()
    End Function

    Private Function Añade(ByVal nombreTabla As String, ByVal ParamArray valores() As Object) As Integer
        Dim t As DataTable = Tabla(nombreTabla)
        Dim id As Integer = Siguiente(t, CStr(valores(0)))
        Dim fila As DataRow = t.NewRow()
        fila(CStr(valores(0))) = id
        For i As Integer = 1 To valores.Length - 2 Step 2
            If Not t.Columns.Contains(CStr(valores(i))) Then t.Columns.Add(CStr(valores(i)), valores(i + 1).GetType())
            fila(CStr(valores(i))) = valores(i + 1)
        Next
        t.Rows.Add(fila)
        Return id
    End Function

    Private Function Ejecuta(ByVal metodo As String, ByVal v As Dictionary(Of String, String)) As String
        Dim resultado As String
        Select Case metodo
            Case "ComprobarActualizacionesInformes", "ComprobarActualizacionesInformesPublicados"
                Dim locales As Dictionary(Of String, String) = v("cadenaIdsInforme").Split({","c}, StringSplitOptions.RemoveEmptyEntries).ToDictionary(Function(s) s.Split("-"c)(0), Function(s) s.Split("-"c)(1))
                Dim servidor As List(Of DataRow) = InformesDe(v, metodo.EndsWith("Publicados"))
                Return (servidor.Count <> CInt(v("numeroInformes")) OrElse servidor.Any(Function(r) Not locales.ContainsKey(Convert.ToString(r("IdInforme"))) OrElse CInt(Convert.ToString(r("Version"))) > CInt(locales(Convert.ToString(r("IdInforme")))))).ToString().ToLower()
            Case "ObtenerInformesSinBinarios", "ObtenerInformesSinBinariosPublicados"
                Dim t As DataTable = Copia(Tabla("Informes"), InformesDe(v, metodo.EndsWith("Publicados")))
                If t.Columns.Contains("Informe") Then t.Columns.Remove("Informe")
                Return Xml({t})
            Case "ObtenerInformesTodo"
                ' The report's rows in every table that has IdInforme, and the rows those point at.
                Dim tablas As New List(Of DataTable)
                For Each t As DataTable In myDatos.Tables
                    If t.Columns.Contains("IdInforme") Then tablas.Add(Copia(t, t.Rows.Cast(Of DataRow)().Where(Function(r) Igual(r, "IdInforme", v("idInforme")))))
                Next
                For Each t As DataTable In myDatos.Tables.Cast(Of DataTable)().Where(Function(x) Not x.Columns.Contains("IdInforme")).ToList()
                    Dim claves = t.Columns.Cast(Of DataColumn)().Where(Function(c) c.ColumnName.StartsWith("Id")).Select(Function(c) c.ColumnName).ToList()
                    tablas.Add(Copia(t, t.Rows.Cast(Of DataRow)().Where(Function(r) claves.Any(Function(c) tablas.Any(Function(o) o.Columns.Contains(c) AndAlso o.Rows.Cast(Of DataRow)().Any(Function(x) Convert.ToString(x(c)) = Convert.ToString(r(c))))))))
                Next
                Return Xml(tablas)
            Case "ObtenerConsultasEmailPorIdOrigenImpresion"
                Return Xml({Copia(Tabla("ConsultasEmail"), Tabla("ConsultasEmail").Rows.Cast(Of DataRow)().Where(Function(r) Igual(r, "IdOrigenImpresion", v("idOrigenImpresion"))))})
            Case "InsertarInformePersonalizado", "InsertarInformePersonalizadoSimple"
                Dim idInforme As Integer = Añade("Informes", "IdInforme", "Nombre", v("nombre"), "Descripcion", v("descripcion"), "IdAplicacion", CInt(v("idAplicacion")), "IdClienteAplicacion", CInt(v("idClienteAplicacion")), "Version", 1, "Publicado", 1, "Personalizado", 1)
                Dim idOrigen As Integer = Añade("Informes_OrigenesImpresion", "IdInformeOrigenImpresion", "IdInforme", idInforme, "IdOrigenImpresion", CInt(v("idOrigenImpresion")))
                Dim idTipoDato As Integer = If(v.ContainsKey("idTipoDato") AndAlso CInt(v("idTipoDato")) <> 0, Añade("Informes_OrigenesImpresion_TiposDato", "IdInformeOrigenImpresionTipoDato", "IdInformeOrigenImpresion", idOrigen, "IdTipoDato", CInt(v("idTipoDato"))), 0)
                resultado = String.Join(",", idInforme, idOrigen, idTipoDato)
            Case "InsertarTipoDato"
                resultado = CStr(Añade("Informes_OrigenesImpresion_TiposDato", "IdInformeOrigenImpresionTipoDato", "IdInformeOrigenImpresion", CInt(v("idInformeOrigenImpresion")), "IdTipoDato", CInt(v("idTipoDato"))))
            Case "ModificarInformePersonalizado"
                Dim filas As List(Of DataRow) = Tabla("Informes").Rows.Cast(Of DataRow)().Where(Function(r) Igual(r, "IdInforme", v("idInforme"))).ToList()
                For Each f As DataRow In filas
                    f("Nombre") = v("nombre")
                    f("Descripcion") = v("descripcion")
                Next
                resultado = (filas.Count > 0).ToString().ToLower()
            Case "EliminarInforme"
                Dim filas As List(Of DataRow) = Tabla("Informes").Rows.Cast(Of DataRow)().Where(Function(r) Igual(r, "IdInforme", v("idInforme"))).ToList()
                filas.ForEach(Sub(f) f.Table.Rows.Remove(f))
                resultado = (filas.Count > 0).ToString().ToLower()
            Case Else
                Throw New NotSupportedException(metodo)
        End Select
        myDatos.WriteXml(myArchivo, XmlWriteMode.WriteSchema)
        Return resultado
    End Function
End Class
