' Stand-in for Microsoft Word's automation object "Word.Application" (a host): it opens a document as
' plain text, replaces text in it and saves what it was asked to write back to the document's file.
Imports System.Runtime.InteropServices

<ProgId("Word.Application")>
Public Class Aplicacion
    Public Property Visible As Boolean
    Public ReadOnly Property Documents As New Documentos

    ''' <summary>The selection: the whole of the last document opened.</summary>
    Public ReadOnly Property Selection As Rango
        Get
            Return Documents.Last().Content
        End Get
    End Property

    ''' <summary>Closes the documents, saving them first when asked.</summary>
    Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
        If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Documents.ForEach(Sub(d) d.Save())
        Documents.Clear()
    End Sub
End Class

Public Class Documentos
    Inherits List(Of Documento)

    Public Function Open(ByVal FileName As Object) As Documento
        Dim documento As New Documento(CStr(FileName))
        Add(documento)
        Return documento
    End Function
End Class

Public Class Documento
    Private ReadOnly myRuta As String
    Public ReadOnly Property Content As Rango

    Public Sub New(ByVal ruta As String)
        myRuta = ruta
        Content = New Rango(IO.File.ReadAllText(ruta))
    End Sub

    Public Sub Save()
        IO.File.WriteAllText(myRuta, Content.Text)
    End Sub

    Public Sub Close()
    End Sub
End Class

Public Class Rango
    Public Property Text As String
    Public ReadOnly Property Find As Buscador

    Public Sub New(ByVal texto As String)
        Text = texto
        Find = New Buscador(Me)
    End Sub

    Public Sub [GoTo](Optional ByVal What As Object = Nothing, Optional ByVal Count As Object = Nothing)
    End Sub
End Class

Public Class Buscador
    Private Const wdReplaceOne As Integer = 1
    Private Const wdReplaceAll As Integer = 2
    Private ReadOnly myRango As Rango

    ''' <summary>What Execute looks for and puts instead when it is not given them.</summary>
    Public Property Text As String
    Public ReadOnly Property Replacement As New Reemplazo
    Public Property Forward As Boolean
    Public Property Wrap As Integer

    Public Sub New(ByVal rango As Rango)
        myRango = rango
    End Sub

    ''' <summary>True when the text is found; Replace 1 replaces the first, 2 every occurrence.</summary>
    Public Function Execute(Optional ByVal FindText As Object = Nothing, Optional ByVal ReplaceWith As Object = Nothing, Optional ByVal Replace As Object = Nothing) As Boolean
        Dim buscado As String = CStr(If(FindText, Text))
        ReplaceWith = If(ReplaceWith, Replacement.Text)
        Dim posicion As Integer = myRango.Text.IndexOf(buscado, StringComparison.Ordinal)
        If String.IsNullOrEmpty(buscado) OrElse posicion < 0 Then Return False
        Select Case CInt(If(Replace, 0))
            Case wdReplaceAll : myRango.Text = myRango.Text.Replace(buscado, CStr(ReplaceWith))
            Case wdReplaceOne : myRango.Text = myRango.Text.Remove(posicion, buscado.Length).Insert(posicion, CStr(ReplaceWith))
        End Select
        Return True
    End Function
End Class

Public Class Reemplazo
    Public Property Text As String
End Class
