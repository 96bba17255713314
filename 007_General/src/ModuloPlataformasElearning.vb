' Loads campus and course lists from an e-learning platform into DataTables with fixed uxColumn
' names, switching on the provider type of an InstanciaPlataformaEleraning. For Moodle,
' MoodleManager posts a web-service call to the instance Url and returns the raw XML, which is
' then flattened from its MULTIPLE/SINGLE/KEY/VALUE structure into one row per item. For Self,
' each load validates the user, fetches the XML, logs out, and reads the returned "row" elements
' through DataSet schema inference. Both managers are created in the constructor against the same
' Url, and only the one matching Tipo is used by each call.
Imports System.Data
Imports System.IO
Imports System.Net
Imports System.Xml.Linq

''' <summary>Módulo que gestiona las plataformas de elearning.</summary>
Public Class ModuloPlataformasElearning

    ' Encripction seed
    Public Const ENCRIPTION_SEED As String = "ModuloPlatafElearning"

    ' Propiedadades
    Private mInstancia As InstanciaPlataformaEleraning
    ''' <summary>
    ''' SOAP client for the Self provider; it needs a cookie container per session because
    ''' validation, query and logout are separate calls.
    ''' </summary>
    Private mSelfManager As Self.SelfUsersMgmt
    Private mMoodleManager As MoodleManager

    ' Getters
    Public ReadOnly Property Instancia() As InstanciaPlataformaEleraning
        Get
            Return mInstancia
        End Get
    End Property

    ' Constructor
    Public Sub New(Instancia As InstanciaPlataformaEleraning)
        ' Valores por parámetro
        mInstancia = Instancia

        ' Crear el manager de Self
        mSelfManager = New Self.SelfUsersMgmt()
        ' Both managers get the instance Url regardless of Tipo, so the same Url string must suit
        ' whichever provider the instance declares.
        mSelfManager.Url = mInstancia.Url

        ' Crear el manager de Moodle
        mMoodleManager = New MoodleManager()
        mMoodleManager.Url = mInstancia.Url
    End Sub

    ''' <summary>Obtiene un DataTable que contiene los Campus existentes.</summary>
    ''' <returns>Devuelve un <see cref="DataTable">DataTable</see> que contiene los Campus existentes.</returns>
    Public Function CargarCampus() As DataTable
        Dim oDataSet As New DataSet
        Dim oCampusDataTable As New DataTable
        Dim CampusXML As String
        Dim CampusDataTable As DataTable
        ' The returned table always has these two columns, even when no campus is found or Tipo is
        ' neither of the handled providers.
        oCampusDataTable.Columns.Add("uxColumnIdCampus")
        oCampusDataTable.Columns.Add("uxColumnNombre")

        ' Any provider other than Moodle_2_7 and Self falls through and returns the empty
        ' two-column table.
        Select Case Instancia.Tipo
            Case ProveedorPlataforma.Moodle_2_7
                ' Tracks the SINGLE element whose fields are being collected; -1 means no row has
                ' been started yet.
                Dim LastId As Integer = -1

                Dim oDataRow As DataRow = Nothing
                CampusXML = mMoodleManager.core_course_get_categories()
                ' An empty response yields an empty table rather than an error.
                If CampusXML = String.Empty Then
                    CampusDataTable = Nothing
                Else
                    Dim oStringReader As New StringReader(CampusXML)

                    ' Schema inference turns each nested XML element name into its own table and
                    ' links parent and child rows through generated id columns, which the join
                    ' below follows.
                    oDataSet.ReadXml(oStringReader, XmlReadMode.InferSchema)
                    Dim oMULTIPLEDataTable As DataTable = oDataSet.Tables("MULTIPLE")
                    Dim oSINGLEDataTable As DataTable = oDataSet.Tables("SINGLE")
                    Dim oKEYDataTable As DataTable = oDataSet.Tables("KEY")
                    Dim oVALUEDataTable As DataTable = oDataSet.Tables("VALUE")
                    ' Each joined record is one key/value pair of one SINGLE item. LINQ Join keeps
                    ' outer order and then inner matches in order, so all pairs of one SINGLE
                    ' arrive consecutively, which the grouping loop depends on.
                    Dim joinedRecord =
                            From mult In oMULTIPLEDataTable
                            Join singl In oSINGLEDataTable
                                On mult.Field(Of Int32)("MULTIPLE_ID") Equals singl.Field(Of Int32)("MULTIPLE_ID")
                            Join key In oKEYDataTable On singl.Field(Of Int32)("SINGLE_ID") Equals key.Field(Of Int32)("SINGLE_ID")
                            Join val In oVALUEDataTable On key.Field(Of Int32)("KEY_ID") Equals val.Field(Of Int32)("KEY_ID")
                            Select MULTIPLE_ID = mult.Field(Of Int32)("MULTIPLE_ID"), SINGLE_ID = singl.Field(Of Int32)("SINGLE_ID"), KEY_ID = key.Field(Of Int32)("KEY_ID"),
                            KEY_NAME = key.Field(Of String)("name"), VALUETEXT = val.Field(Of String)("VALUE_Text")

                    For Each oRecord In joinedRecord
                        ' Check if a new single has appeared
                        If LastId = -1 Or LastId <> oRecord.SINGLE_ID Then
                            ' Ensure that all information is complete
                            If Not oDataRow Is Nothing Then
                                oCampusDataTable.Rows.Add(oDataRow)
                            End If
                            LastId = oRecord.SINGLE_ID
                            ' Create a new row
                            oDataRow = oCampusDataTable.NewRow()
                        End If
                        ' Keys other than id and name are ignored, so a row lacks a value for any
                        ' of the two keys its SINGLE does not carry.
                        Select Case oRecord.KEY_NAME
                            Case "id"
                                oDataRow("uxColumnIdCampus") = oRecord.VALUETEXT
                            Case "name"
                                oDataRow("uxColumnNombre") = oRecord.VALUETEXT
                        End Select
                    Next
                    ' Add the final row to the data table
                    If Not oDataRow Is Nothing Then
                        ' The loop only adds a row when the next item begins, so the last item has
                        ' to be added here.
                        oCampusDataTable.Rows.Add(oDataRow)
                    End If
                End If
                Exit Select

            Case ProveedorPlataforma.Self
                ' A fresh container drops cookies from any earlier session so the validation below
                ' starts a new one that the next calls reuse.
                mSelfManager.CookieContainer = New Net.CookieContainer
                ' Failed validation throws with a user-facing message instead of returning an
                ' empty table.
                If Not mSelfManager.SOAPValidateUser(Instancia.Usuario, Instancia.Contraseña) Then Throw New System.Exception("No se ha validado el acceso a la plataforma. El nombre de usuario o la contraseña son incorrectos.")

                CampusXML = mSelfManager.SOAPGetAllCampus()
                ' Logout runs right after the fetch, before parsing, so the session stays open
                ' only for the single query.
                mSelfManager.SOAPLogOutUser()


                If CampusXML = String.Empty Then
                    CampusDataTable = Nothing
                Else
                    Dim oStringReader As New StringReader(CampusXML)

                    oDataSet.ReadXml(oStringReader, XmlReadMode.InferSchema)
                    ' Inference names the table after the repeated row element; if the XML has no
                    ' such element this is Nothing and no rows are added.
                    CampusDataTable = oDataSet.Tables("row")
                End If

                If CampusDataTable IsNot Nothing Then
                    For Each Campus As DataRow In CampusDataTable.Rows
                        Dim oDataRow As DataRow = oCampusDataTable.NewRow()

                        ' Values are copied as text; the column names come from the Self XML.
                        oDataRow("uxColumnIdCampus") = Campus("CampusId").ToString()
                        oDataRow("uxColumnNombre") = Campus("Name").ToString()

                        oCampusDataTable.Rows.Add(oDataRow)
                    Next
                End If

                Exit Select
        End Select

        Return oCampusDataTable
    End Function

    ''' <summary>Obtiene un DataTable que contiene los Cursos de un Campus.</summary>
    ''' <returns>Devuelve un <see cref="DataTable">DataTable</see> que contiene los Cursos de un Campus.</returns>
    Public Function CargarCursosPorCampus(IdCampus As Integer) As DataTable
        Dim oDataSet As New DataSet
        Dim oCursosDataTable As New DataTable
        Dim CoursesXML As String
        Dim CursosDataTable As DataTable
        Dim i As Integer
        ' Same three columns for both providers; CodigoYNombre combines the other two for display.
        oCursosDataTable.Columns.Add("uxColumnCodigoYNombre")
        oCursosDataTable.Columns.Add("uxColumnIdCurso")
        oCursosDataTable.Columns.Add("uxColumnNombreCurso")

        Select Case Instancia.Tipo
            Case ProveedorPlataforma.Moodle_2_7
                ' Obtener la lista de cursos en Moodle y filtrar por categoría
                CoursesXML = mMoodleManager.core_course_get_courses()
                ' As with campuses, an empty response returns the table with columns and no rows.
                If CoursesXML = String.Empty Then
                    CursosDataTable = Nothing
                Else
                    ' Parsear el XML obtenido
                    Dim ooXDocument As XElement = XElement.Load(New StringReader(CoursesXML))
                    ' First throws when the XML has no MULTIPLE element, so the response must
                    ' contain at least one; only the direct SINGLE children of that first element
                    ' are treated as courses.
                    Dim MultipleNodeCount As Integer = ooXDocument.Descendants(XName.Get("MULTIPLE")).First.Elements(XName.Get("SINGLE")).Count
                    ' Declared once outside the course loop and set only when a categoryid key is
                    ' read.
                    Dim skipMe As Boolean = False

                    ' Each pass builds a row from the i-th SINGLE and keeps it only when its
                    ' category matches IdCampus.
                    For i = 0 To MultipleNodeCount - 1
                        Dim oDataRow As DataRow = oCursosDataTable.NewRow()
                        ' Obtener la categoría del objeto
                        Dim ThisSingleNode As XElement = ooXDocument.Descendants(XName.Get("MULTIPLE")).First.Elements(XName.Get("SINGLE")).ElementAt(i)
                        Dim ii As Integer
                        ' Obtener el resto de propiedades del curso
                        For ii = 0 To ThisSingleNode.Elements(XName.Get("KEY")).Count - 1
                            Dim ThisKeyNode As XElement = ThisSingleNode.Elements(XName.Get("KEY")).ElementAt(ii)
                            Select Case ThisKeyNode.Attribute("name").Value
                                Case "id"
                                    oDataRow("uxColumnIdCurso") = ThisKeyNode.Element("VALUE").Value
                                    Exit Select
                                Case "fullname"
                                    oDataRow("uxColumnNombreCurso") = ThisKeyNode.Element("VALUE").Value
                                    Exit Select
                                Case "categoryid"
                                    ' Comparison is on text: with IdCampus 5 a categoryid of "5"
                                    ' keeps the course, while "7" marks it to be skipped.
                                    skipMe = Not ThisKeyNode.Element("VALUE").Value.ToString.Equals(IdCampus.ToString)
                                    Exit Select
                            End Select
                        Next
                        ' Example: id "12" and fullname "Excel" give "12 - Excel".
                        oDataRow("uxColumnCodigoYNombre") = oDataRow("uxColumnIdCurso") + " - " + oDataRow("uxColumnNombreCurso")

                        ' Moodle returns every course, so filtering by category happens here; Self
                        ' filters on the server through the IdCampus argument.
                        If Not skipMe Then
                            oCursosDataTable.Rows.Add(oDataRow)
                        End If
                    Next
                End If
                Exit Select

            Case ProveedorPlataforma.Self
                ' New session per call, same validate, fetch, logout order as in CargarCampus.
                mSelfManager.CookieContainer = New Net.CookieContainer
                If Not mSelfManager.SOAPValidateUser(Instancia.Usuario, Instancia.Contraseña) Then Throw New System.Exception("No se ha validado el acceso a la plataforma. El nombre de usuario o la contraseña son incorrectos.")

                CoursesXML = mSelfManager.SOAPGetCampusCourses(IdCampus)
                mSelfManager.SOAPLogOutUser()

                If CoursesXML = String.Empty Then
                    CursosDataTable = Nothing
                Else
                    Dim oStringReader As New StringReader(CoursesXML)

                    oDataSet.ReadXml(oStringReader, XmlReadMode.InferSchema)
                    CursosDataTable = oDataSet.Tables("row")
                End If

                If CursosDataTable IsNot Nothing Then
                    For Each Campus As DataRow In CursosDataTable.Rows
                        Dim oDataRow As DataRow = oCursosDataTable.NewRow()

                        oDataRow("uxColumnIdCurso") = Campus("CourseId").ToString()
                        oDataRow("uxColumnNombreCurso") = Campus("CourseName").ToString()
                        ' Built from the source row so the combined text matches the two columns
                        ' set just above.
                        oDataRow("uxColumnCodigoYNombre") = Campus("CourseId").ToString() + " - " + Campus("CourseName").ToString()

                        oCursosDataTable.Rows.Add(oDataRow)
                    Next
                End If
                Exit Select
        End Select

        ' Rows come in the order the platform returned them; no sorting is applied.
        Return oCursosDataTable
    End Function

End Class

''' <summary>Representa una instancia de plataforma de elearning simplemente con el proveedor, su Url, su usuario y su password.</summary>
Public Class InstanciaPlataformaEleraning

    ' Valores internos
    Private mTipo As ProveedorPlataforma
    ''' <summary>
    ''' Set only in the constructor and exposed read-only, so an instance cannot change provider,
    ''' Url or credentials after creation.
    ''' </summary>
    Private mUrl As String
    Private mUsuario As String
    Private mContraseña As String

    ' Getters
    Public ReadOnly Property Tipo() As ProveedorPlataforma
        Get
            Return mTipo
        End Get
    End Property

    Public ReadOnly Property Url() As String
        Get
            Return mUrl
        End Get
    End Property

    Public ReadOnly Property Usuario() As String
        Get
            Return mUsuario
        End Get
    End Property

    Public ReadOnly Property Contraseña() As String
        Get
            Return mContraseña
        End Get
    End Property

    ' Constructor
    Public Sub New(Tipo As ProveedorPlataforma, Url As String, Usuario As String, Contraseña As String)
        mTipo = Tipo
        mUrl = Url
        mUsuario = Usuario
        mContraseña = Contraseña
    End Sub
End Class

''' <summary>Para facilitar la obtención de cierta información de Moodle, si se utiliza como plataforma.</summary>
Public Class MoodleManager

    ''' <summary>Url que utilizamos para realizar las peticiones web.</summary>
    Private mUrl As String

    ''' <summary>Getter/Setter de la Url.</summary>
    Public Property Url() As String
        Get
            Return mUrl
        End Get
        Set(ByVal value As String)
            mUrl = value
        End Set
    End Property

    ''' <summary>Obtiene la lista de categorías de curso.</summary>
    ''' <returns>Devuelve un String con el XML resultante de invocar a un servicio de Moodle.</returns>
    Public Function core_course_get_categories() As String
        Dim respuesta As String

        ' The function name is appended with "&", so Url must already contain a query string with
        ' the other parameters the service expects.
        Dim request As HttpWebRequest = WebRequest.Create(Url + "&wsfunction=core_course_get_categories")
        ' The request is posted with a form content type but no body is written, so all parameters
        ' travel in the Url.
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"

        ' GetResponse throws a WebException for HTTP error statuses, and it reaches the caller
        ' since nothing here catches it.
        Using response As HttpWebResponse = request.GetResponse()

            Dim dataStream As Stream = response.GetResponseStream()
            Using oStreamReader As New StreamReader(dataStream)
                ' The whole body is returned as text without checking that it is XML, so callers
                ' parse or reject it themselves.
                respuesta = oStreamReader.ReadToEnd()
            End Using
        End Using

        Return respuesta
    End Function

    ''' <summary>Obtiene la lista de cursos de Moodle</summary>
    ''' <returns>Devuelve un String con el XML resultante de invocar a un servicio de Moodle.</returns>
    Public Function core_course_get_courses() As String
        Dim respuesta As String

        ' Same request pattern as core_course_get_categories, with only the wsfunction value
        ' changed.
        Dim request As HttpWebRequest = WebRequest.Create(Url + "&wsfunction=core_course_get_courses")
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"

        Using response As HttpWebResponse = request.GetResponse()

            Dim dataStream As Stream = response.GetResponseStream()
            Using oStreamReader As New StreamReader(dataStream)
                respuesta = oStreamReader.ReadToEnd()
            End Using
        End Using

        Return respuesta
    End Function

End Class
