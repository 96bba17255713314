' Stand-in for Microsoft Outlook's automation object "Outlook.Application" (a host): each e-mail it is
' asked to show or send is written as a text file to the folder Correo beside it.
Imports System.Runtime.InteropServices

<ProgId("Outlook.Application")>
Public Class Aplicacion
    Public Function CreateItem(ByVal ItemType As Object) As Correo
        Return New Correo
    End Function
End Class

Public Class Correo
    Public Property [To] As String
    Public Property Subject As String
    Public Property Body As String
    Public ReadOnly Property Attachments As New Adjuntos

    Public Sub Display()
        Escribe("Mostrado")
    End Sub

    Public Sub Send()
        Escribe("Enviado")
    End Sub

    Private Sub Escribe(ByVal estado As String)
        Dim carpeta As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Correo")
        IO.Directory.CreateDirectory(carpeta)
        Dim lineas As New List(Of String) From {estado, "Para: " & [To], "Asunto: " & Subject}
        lineas.AddRange(Attachments.Select(Function(a) "Adjunto: " & a))
        lineas.Add(Body)
        IO.File.WriteAllLines(IO.Path.Combine(carpeta, DateTime.Now.ToString("yyyyMMddHHmmssfff") & "_" & Guid.NewGuid().ToString("N") & ".txt"), lineas)
    End Sub
End Class

Public Class Adjuntos
    Inherits List(Of String)

    ''' <summary>Attaches a file; the name shown is DisplayName or the file's.</summary>
    Public Overloads Function Add(ByVal Source As Object, Optional ByVal Type As Object = Nothing, Optional ByVal Position As Object = Nothing, Optional ByVal DisplayName As Object = Nothing) As Object
        MyBase.Add(If(DisplayName Is Nothing OrElse TypeOf DisplayName Is System.Reflection.Missing, IO.Path.GetFileName(CStr(Source)), CStr(DisplayName)))
        Return Nothing
    End Function
End Class
