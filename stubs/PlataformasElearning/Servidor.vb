' Stand-in for the e-learning platforms (hosts) that General's ModuloPlataformasElearning reaches:
' the SELF SOAP service (Self.SelfUsersMgmt) and Moodle's REST web service, on 127.0.0.1, over a
' catalogue (tables Usuarios, Campus, Cursos) kept in an XML file.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Public Class Servidor
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly Mensaje As XNamespace = "http://tempuri.org/SelfUsersMgmt/message/"
    Private Shared ReadOnly Xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
    Private ReadOnly myListener As TcpListener
    Private ReadOnly myDatos As New DataSet("Catalogo")
    Private ReadOnly mySesiones As New HashSet(Of String)

    ''' <summary>Serves at the address (for example http://127.0.0.1:8083/) the catalogue of the file:
    ''' Moodle where the query asks a wsfunction, SELF elsewhere.</summary>
    Public Sub New(ByVal direccion As String, ByVal archivo As String)
        myDatos.ReadXml(archivo)
        Dim uri As New Uri(direccion)
        myListener = New TcpListener(IPAddress.Parse(uri.Host), uri.Port)
        myListener.Start()
        myListener.BeginAcceptTcpClient(AddressOf Atiende, Nothing)
    End Sub

    Public Shared Sub Main(ByVal args() As String)
        Dim servidor As New Servidor(If(args.Length > 0, args(0), "http://127.0.0.1:8083/"), If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PlataformasElearning.xml")))
        Console.ReadLine()
        servidor.Detener()
    End Sub

    Public Sub Detener()
        myListener.Stop()
    End Sub

    ''' <summary>One HTTP request: its line, its headers and the body its Content-Length announces
    ''' (Moodle's calls are POSTs with none).</summary>
    Private Sub Atiende(ByVal resultado As IAsyncResult)
        Dim cliente As TcpClient
        Try
            cliente = myListener.EndAcceptTcpClient(resultado)
            myListener.BeginAcceptTcpClient(AddressOf Atiende, Nothing)
        Catch ex As Exception When TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is SocketException
            Return
        End Try
        Using conexion As TcpClient = cliente, flujo As NetworkStream = conexion.GetStream()
            Dim ruta As String = Linea(flujo).Split(" "c)(1)
            Dim cabeceras As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim cabecera As String = Linea(flujo)
            While cabecera <> String.Empty
                cabeceras(cabecera.Substring(0, cabecera.IndexOf(":"c))) = cabecera.Substring(cabecera.IndexOf(":"c) + 1).Trim()
                cabecera = Linea(flujo)
            End While
            If cabeceras.ContainsKey("Expect") Then Escribe(flujo, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
            Dim cuerpo(If(cabeceras.ContainsKey("Content-Length"), CInt(cabeceras("Content-Length")), 0) - 1) As Byte
            Dim leidos As Integer = 0
            While leidos < cuerpo.Length
                leidos += flujo.Read(cuerpo, leidos, cuerpo.Length - leidos)
            End While
            Dim funcion As Match = Regex.Match(ruta, "[?&]wsfunction=([^&]*)")
            Dim sesion As Match = Regex.Match(If(cabeceras.ContainsKey("Cookie"), cabeceras("Cookie"), String.Empty), "SELFSESSION=(\w+)")
            Dim estado As String = "200 OK"
            Dim respuesta As XElement
            SyncLock myDatos
                respuesta = If(funcion.Success, Moodle(funcion.Groups(1).Value), Self(cuerpo, sesion.Groups(1).Value, cabecera, estado))
            End SyncLock
            Dim datos As Byte() = New Text.UTF8Encoding(False).GetBytes(respuesta.ToString(SaveOptions.DisableFormatting))
            Escribe(flujo, "HTTP/1.1 " & estado & vbCrLf & "Content-Type: text/xml; charset=utf-8" & vbCrLf & "Content-Length: " & datos.Length & vbCrLf & cabecera & "Connection: close" & vbCrLf & vbCrLf)
            flujo.Write(datos, 0, datos.Length)
        End Using
    End Sub

    Private Shared Function Linea(ByVal flujo As NetworkStream) As String
        Dim texto As New Text.StringBuilder
        Dim b As Integer = flujo.ReadByte()
        While b >= 0 AndAlso b <> 10
            If b <> 13 Then texto.Append(ChrW(b))
            b = flujo.ReadByte()
        End While
        Return texto.ToString()
    End Function

    Private Shared Sub Escribe(ByVal flujo As NetworkStream, ByVal texto As String)
        Dim datos As Byte() = Text.Encoding.ASCII.GetBytes(texto)
        flujo.Write(datos, 0, datos.Length)
    End Sub

    Private Function Filas(ByVal tabla As String, Optional ByVal columna As String = Nothing, Optional ByVal valor As String = Nothing) As IEnumerable(Of DataRow)
        Return myDatos.Tables(tabla).Rows.Cast(Of DataRow)().Where(Function(r) columna Is Nothing OrElse Convert.ToString(r(columna)) = valor)
    End Function

    ''' <summary>A SOAP call of SELF (RPC, encoded): a login opens a session (a cookie) that the other calls need;
    ''' it answers -1 (true) or 0, the 16-bit truth values its callers read.</summary>
    Private Function Self(ByVal cuerpo As Byte(), ByVal sesion As String, ByRef cabecera As String, ByRef estado As String) As XElement
        Dim respuesta As XElement
        Try
            Dim llamada As XElement = XDocument.Load(New IO.MemoryStream(cuerpo)).Descendants(Soap + "Body").Elements().First()
            Dim v As Dictionary(Of String, String) = llamada.Elements().ToDictionary(Function(e) e.Name.LocalName, Function(e) e.Value)
            Dim metodo As String = llamada.Name.LocalName
            If metodo <> "SOAPValidateUser" AndAlso Not mySesiones.Contains(sesion) Then Throw New InvalidOperationException("Sesión no iniciada")
            Dim resultado As XElement = Nothing
            Select Case metodo
                Case "SOAPValidateUser"
                    Dim valido As Boolean = Filas("Usuarios", "Login", v("sLogin")).Any(Function(r) Convert.ToString(r("Password")) = v("sPassWord"))
                    If valido Then
                        Dim nueva As String = Guid.NewGuid().ToString("N")
                        mySesiones.Add(nueva)
                        cabecera = "Set-Cookie: SELFSESSION=" & nueva & "; path=/" & vbCrLf
                    End If
                    resultado = Valor(If(valido, -1, 0), "short")
                Case "SOAPLogOutUser"
                    mySesiones.Remove(sesion)
                Case "SOAPGetAllCampus"
                    resultado = Valor(Lista(Filas("Campus"), "CampusId", "Name"), "string")
                Case "SOAPGetCampusCourses"
                    resultado = Valor(Lista(Filas("Cursos", "CampusId", v("iCampusId")), "CourseId", "CourseName"), "string")
                Case Else
                    Throw New NotSupportedException(metodo)
            End Select
            respuesta = New XElement(Mensaje + (metodo & "Response"), resultado)
        Catch ex As Exception
            estado = "500 Internal Server Error"
            respuesta = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
        End Try
        Return New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XAttribute(XNamespace.Xmlns + "xsi", Xsi),
                            New XAttribute(XNamespace.Xmlns + "xsd", "http://www.w3.org/2001/XMLSchema"), New XElement(Soap + "Body", New XAttribute(Soap + "encodingStyle", "http://schemas.xmlsoap.org/soap/encoding/"), respuesta))
    End Function

    Private Shared Function Valor(ByVal contenido As Object, ByVal tipo As String) As XElement
        Return New XElement("Result", New XAttribute(Xsi + "type", "xsd:" & tipo), contenido)
    End Function

    ''' <summary>SELF's lists: an XML text of row elements.</summary>
    Private Shared Function Lista(ByVal filas As IEnumerable(Of DataRow), ByVal ParamArray columnas() As String) As String
        Return New XElement("rows", filas.Select(Function(r) New XElement("row", columnas.Select(Function(c) New XElement(c, r(c)))))).ToString()
    End Function

    ''' <summary>A function of Moodle's REST service: a list of structures of keys (a key with no value is null).</summary>
    Private Function Moodle(ByVal funcion As String) As XElement
        Dim estructuras As IEnumerable(Of XElement)
        Select Case funcion
            Case "core_course_get_categories"
                estructuras = Filas("Campus").Select(Function(r) Estructura("id", r("CampusId"), "name", r("Name"), "idnumber", Nothing))
            Case "core_course_get_courses"
                estructuras = Filas("Cursos").Select(Function(r) Estructura("id", r("CourseId"), "fullname", r("CourseName"), "categoryid", r("CampusId")))
            Case Else
                Return New XElement("EXCEPTION", New XElement("MESSAGE", "Can't find function " & funcion))
        End Select
        Return New XElement("RESPONSE", New XElement("MULTIPLE", estructuras))
    End Function

    Private Shared Function Estructura(ByVal ParamArray claves() As Object) As XElement
        Dim unica As New XElement("SINGLE")
        For i As Integer = 0 To claves.Length - 2 Step 2
            unica.Add(New XElement("KEY", New XAttribute("name", claves(i)), If(claves(i + 1) Is Nothing, New XElement("VALUE", New XAttribute("null", "null")), New XElement("VALUE", claves(i + 1)))))
        Next
        Return unica
    End Function
End Class
