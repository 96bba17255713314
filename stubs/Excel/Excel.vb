' Stand-in for Microsoft Excel's automation object "Excel.Application" (a host): it keeps the cells it is
' given and, when it is shown, writes the sheet's values (tab-separated rows) as a text file to the folder
' Excel beside it; it opens a workbook from such a text file and saves its cells back to it.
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

    ''' <summary>Opens a workbook: here a text file of tab-separated rows (the format Visible writes).</summary>
    Public Function Open(ByVal archivo As Object) As Libro
        Return New Libro(CStr(archivo))
    End Function

    Public Sub Quit()
    End Sub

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

''' <summary>A workbook opened from a file: one sheet, saved back to the file as tab-separated rows.</summary>
Public Class Libro
    Private ReadOnly myRuta As String
    Public ReadOnly Property ActiveSheet As New Hoja

    Public Sub New(ByVal ruta As String)
        myRuta = ruta
        Dim filas As String() = IO.File.ReadAllLines(ruta)
        For fila As Integer = 0 To filas.Length - 1
            Dim valores As String() = filas(fila).Split(ControlChars.Tab)
            For columna As Integer = 0 To valores.Length - 1
                If valores(columna) <> String.Empty Then ActiveSheet.Cells(fila + 1, columna + 1).Value = valores(columna)
            Next
        Next
    End Sub

    Public Sub Save()
        IO.File.WriteAllLines(myRuta, ActiveSheet.Filas())
    End Sub

    Public Sub Close(Optional ByVal guardarCambios As Object = Nothing)
    End Sub
End Class

''' <summary>The count of the rows or columns of a sheet's used range.</summary>
Public Class Cuenta
    Public Property Count As Integer
End Class

Public Class Rango
    Public Property Rows As New Cuenta
    Public Property Columns As New Cuenta
End Class

Public Class Hoja
    Private ReadOnly myCeldas As New Dictionary(Of Tuple(Of Integer, Integer), Celda)

    ''' <summary>Rows 1 to the last used and columns 1 to the last used.</summary>
    Public ReadOnly Property UsedRange As Rango
        Get
            Dim rango As New Rango
            If myCeldas.Count > 0 Then
                rango.Rows.Count = myCeldas.Keys.Max(Function(k) k.Item1)
                rango.Columns.Count = myCeldas.Keys.Max(Function(k) k.Item2)
            End If
            Return rango
        End Get
    End Property

    Public ReadOnly Property Cells(ByVal fila As Integer, ByVal columna As Integer) As Celda
        Get
            Dim clave = Tuple.Create(fila, columna)
            If Not myCeldas.ContainsKey(clave) Then myCeldas(clave) = New Celda
            Return myCeldas(clave)
        End Get
    End Property

    ''' <summary>The values of rows 1 to the last used, columns 1 to the last used, tab-separated.</summary>
    Friend Function Filas() As IEnumerable(Of String)
        Dim usado As Rango = UsedRange
        Return Enumerable.Range(1, usado.Rows.Count).Select(
            Function(f) String.Join(vbTab, Enumerable.Range(1, usado.Columns.Count).Select(Function(c) If(myCeldas.ContainsKey(Tuple.Create(f, c)), Convert.ToString(myCeldas(Tuple.Create(f, c)).Value), String.Empty))))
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
