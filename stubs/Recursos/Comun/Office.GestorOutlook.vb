Namespace Comun.Office
    ''' <summary>Prepares an e-mail in Outlook (through its automation object "Outlook.Application") with
    ''' its subject, text and attachments, and shows it to the user.</summary>
    Public Class GestorOutlook

        Public Class ColeccionAdjuntos
            Inherits List(Of KeyValuePair(Of String, String))

            ''' <summary>Adds a file to attach, with the name it shows.</summary>
            Public Overloads Sub Add(ByVal ruta As String, Optional ByVal nombre As String = Nothing)
                MyBase.Add(New KeyValuePair(Of String, String)(ruta, If(nombre, IO.Path.GetFileName(WindowsAPI.RutaLocal(ruta)))))
            End Sub
        End Class

        ''' <summary>The addresses to send to, separated by ";".</summary>
        Public Property Para As String = String.Empty
        Public Property Asunto As String = String.Empty
        Public Property Mensaje As String = String.Empty
        Public Property ArchivosAdjuntos As New ColeccionAdjuntos

        Public Sub MostrarMail()
            CreaCorreo().Display()
        End Sub

        ''' <summary>Sends the e-mail without showing it.</summary>
        Public Sub EnviarMail()
            CreaCorreo().Send()
        End Sub

        Private Function CreaCorreo() As Object
            Dim outlook As Object = CreateObject("Outlook.Application")
            Dim correo As Object = outlook.CreateItem(0)
            correo.To = Para
            correo.Subject = Asunto
            correo.Body = Mensaje
            For Each adjunto As KeyValuePair(Of String, String) In ArchivosAdjuntos
                correo.Attachments.Add(adjunto.Key, 1, Type.Missing, adjunto.Value)
            Next
            Return correo
        End Function
    End Class
End Namespace
