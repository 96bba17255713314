''' <summary>Shows a file inside the program: pictures in a picture box, text in a text box; of any
''' other file (a report, a document of an office program) it shows what it was asked to show — the
''' viewers of those hosts are not here. CargarProceso opens the file with its own program instead.</summary>
Public Class VisualizadorForm
    Inherits Comun.ControlUX.GalvaraForm

    Private Shared ReadOnly ExtensionesImagen As String() = {".bmp", ".gif", ".jpg", ".jpeg", ".png", ".tif", ".tiff", ".ico"}
    Private Shared ReadOnly ExtensionesTexto As String() = {".txt", ".csv", ".xml", ".log", ".htm", ".html", ".sql", ".ini", ".json"}

    ''' <summary>Raised when the viewer has closed and let go of the file.</summary>
    Public Event VisualizadorDescargado As EventHandler

    Private myArchivoAcoplado As Boolean

    Public Property Ruta As String
    Public Property CargarProceso As Boolean
    Public Property EliminarArchivoAlCerrar As Boolean
    Public Property ModoImagen As Boolean
    Public Property Imprimir As Boolean
    Public Property Filtro As String
    Public Property ParametrosReport As Dictionary(Of String, String)
    Public Property DataSet As DataSet
    Public Property Impresora As String

    Public Sub New()
        Size = New Size(800, 600)
        Text = "Visualizador"
    End Sub

    ''' <summary>True when the file is shown inside this window.</summary>
    Public ReadOnly Property ArchivoAcoplado As Boolean
        Get
            Return myArchivoAcoplado
        End Get
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        RecargarArchivo()
    End Sub

    ''' <summary>Shows the file of Ruta again.</summary>
    Public Sub RecargarArchivo()
        Try
            For Each c As Control In Controls.Cast(Of Control)().ToList()
                Controls.Remove(c)
                c.Dispose()
            Next
            myArchivoAcoplado = False
            If String.IsNullOrEmpty(Ruta) Then Return
            If Text = "Visualizador" Then Text = IO.Path.GetFileName(Ruta)
            If CargarProceso AndAlso IO.File.Exists(Ruta) Then
                Process.Start(New ProcessStartInfo(Ruta) With {.UseShellExecute = True})
                Return
            End If
            Dim extension As String = IO.Path.GetExtension(Ruta).ToLowerInvariant()
            Dim imagen As Image = If(IO.File.Exists(Ruta) AndAlso (ModoImagen OrElse ExtensionesImagen.Contains(extension)), CargaImagen(Ruta), Nothing)
            If imagen IsNot Nothing Then
                Controls.Add(New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Image = imagen})
            Else
                Dim texto As String
                If IO.File.Exists(Ruta) AndAlso ExtensionesTexto.Contains(extension) Then
                    texto = IO.File.ReadAllText(Ruta)
                Else
                    texto = Ruta & Environment.NewLine &
                        If(String.IsNullOrEmpty(Filtro), String.Empty, "Filtro: " & Filtro & Environment.NewLine) &
                        If(ParametrosReport Is Nothing, String.Empty, String.Join(Environment.NewLine, ParametrosReport.Select(Function(p) p.Key & " = " & p.Value)))
                End If
                Controls.Add(New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Text = texto})
            End If
            myArchivoAcoplado = True
            If Imprimir Then ImprimirContenido()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>A copy of the picture of a file (the file stays free), or Nothing when it is none.</summary>
    Private Shared Function CargaImagen(ByVal archivo As String) As Image
        Try
            Using imagen As Image = Image.FromFile(archivo)
                Return New Bitmap(imagen)
            End Using
        Catch ex As OutOfMemoryException
            Return Nothing
        End Try
    End Function

    ''' <summary>Prints what the viewer shows on Impresora (or the default printer).</summary>
    Private Sub ImprimirContenido()
        Using documento As New Printing.PrintDocument
            If Not String.IsNullOrEmpty(Impresora) Then documento.PrinterSettings.PrinterName = Impresora
            AddHandler documento.PrintPage, Sub(s, a)
                                                 Dim vista As Control = Controls(0)
                                                 If TypeOf vista Is PictureBox Then
                                                     a.Graphics.DrawImage(CType(vista, PictureBox).Image, a.MarginBounds)
                                                 Else
                                                     a.Graphics.DrawString(vista.Text, vista.Font, Brushes.Black, a.MarginBounds)
                                                 End If
                                             End Sub
            documento.Print()
        End Using
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        For Each c As Control In Controls
            If TypeOf c Is PictureBox AndAlso CType(c, PictureBox).Image IsNot Nothing Then CType(c, PictureBox).Image.Dispose()
        Next
        MyBase.OnFormClosed(e)
        Try
            If EliminarArchivoAlCerrar AndAlso Not String.IsNullOrEmpty(Ruta) AndAlso IO.File.Exists(Ruta) Then IO.File.Delete(Ruta)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, False)
        End Try
        RaiseEvent VisualizadorDescargado(Me, EventArgs.Empty)
    End Sub
End Class
