Imports Recursos

''' <summary>
''' The e-mails that the report engine has made, one a row: the origin row of the grid it came
''' from, address, subject and files. Enviar sends each through Outlook and tells it, with the
''' file it carried first, through CorreoEnviado.
''' </summary>
Public Class GenerarCorreosForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    Public Event CorreoEnviado(ByVal fila As Integer, ByVal ruta As String, ByVal listaArchivos As System.Collections.ArrayList)

    Private WithEvents uxgrdCorreos As New DataGridView With {.Name = "uxgrdCorreos", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True}
    Private WithEvents uxbtnEnviar As New Button With {.Name = "uxbtnEnviar", .Text = "Enviar", .Dock = DockStyle.Bottom}

    ''' <summary>Columns Fila, Email, Asunto and Archivos (an ArrayList of paths).</summary>
    Public Property Correos As DataTable

    Public Sub New()
        Text = "Envío de correos"
        Size = New Size(600, 400)
        Controls.Add(uxgrdCorreos)
        Controls.Add(uxbtnEnviar)
    End Sub

    Private Sub GenerarCorreosForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        uxgrdCorreos.DataSource = Correos
        uxgrdCorreos.Columns("Fila").Visible = False
        uxgrdCorreos.Columns("Archivos").Visible = False
    End Sub

    Private Sub uxbtnEnviar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnEnviar.Click
        Enviar()
    End Sub

    Public Sub Enviar()
        Try
            For Each myDataRow As DataRow In Correos.Rows
                Dim myArchivos As ArrayList = CType(myDataRow("Archivos"), ArrayList)
                Dim myGestorOutlook As New Comun.Office.GestorOutlook
                myGestorOutlook.Para = Comun.Datos.CogeTextoSinNulos(myDataRow("Email"))
                myGestorOutlook.Asunto = Comun.Datos.CogeTextoSinNulos(myDataRow("Asunto"))
                myGestorOutlook.Mensaje = String.Empty
                For Each sArchivo As String In myArchivos
                    myGestorOutlook.ArchivosAdjuntos.Add(sArchivo, IO.Path.GetFileName(sArchivo))
                Next
                myGestorOutlook.EnviarMail()
                RaiseEvent CorreoEnviado(CInt(myDataRow("Fila")), If(myArchivos.Count > 0, CStr(myArchivos(0)), String.Empty), myArchivos)
            Next
            Close()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
