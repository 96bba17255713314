' Stand-in for Microsoft Excel's automation object "Excel.Application" (a host): it keeps the cells it is
' given and, when it is shown, writes the sheet's values (tab-separated rows) as a text file to the folder
' Excel beside it.
Imports System.Runtime.InteropServices

<ProgId("Excel.Application")>
Public Class Aplicacion
    Private ReadOnly myLibros As New List(Of Hoja)

    Public ReadOnly Property Workbooks As Aplicacion
        Get
            Return Me
        End Get
    End Property

    ''' <summary>A new workbook of one sheet, which becomes the active one.</summary>
    Public Sub Add()
        myLibros.Add(New Hoja)
    End Sub

    Public ReadOnly Property Worksheets(ByVal indice As Object) As Hoja
        Get
            Return myLibros.Last()
        End Get
    End Property

    Public Property Visible As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            If Not value Then Return
            Dim carpeta As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Excel")
            IO.Directory.CreateDirectory(carpeta)
            For Each hoja As Hoja In myLibros
                IO.File.WriteAllLines(IO.Path.Combine(carpeta, DateTime.Now.ToString("yyyyMMddHHmmssfff") & "_" & Guid.NewGuid().ToString("N") & ".txt"), hoja.Filas())
            Next
        End Set
    End Property
End Class

Public Class Hoja
    Private ReadOnly myCeldas As New Dictionary(Of Tuple(Of Integer, Integer), Celda)

    Public ReadOnly Property Cells(ByVal fila As Integer, ByVal columna As Integer) As Celda
        Get
            Dim clave = Tuple.Create(fila, columna)
            If Not myCeldas.ContainsKey(clave) Then myCeldas(clave) = New Celda
            Return myCeldas(clave)
        End Get
    End Property

    ''' <summary>The values of rows 1 to the last used, columns 1 to the last used, tab-separated.</summary>
    Friend Function Filas() As IEnumerable(Of String)
        If myCeldas.Count = 0 Then Return New String() {}
        Dim ultimaColumna As Integer = myCeldas.Keys.Max(Function(k) k.Item2)
        Return Enumerable.Range(1, myCeldas.Keys.Max(Function(k) k.Item1)).Select(
            Function(f) String.Join(vbTab, Enumerable.Range(1, ultimaColumna).Select(Function(c) If(myCeldas.ContainsKey(Tuple.Create(f, c)), Convert.ToString(myCeldas(Tuple.Create(f, c)).Value), String.Empty))))
    End Function
End Class

Public Class Celda
    Public Property Value As Object
    Public Property HorizontalAlignment As Object
    Public ReadOnly Property Interior As New Formato
    Public ReadOnly Property Font As New Formato
    Public ReadOnly Property Borders As New Formato
End Class

''' <summary>Interior (Color), Font (Size) and Borders (LineStyle) of a cell.</summary>
Public Class Formato
    Public Property Color As Object
    Public Property Size As Object
    Public Property LineStyle As Object
End Class
