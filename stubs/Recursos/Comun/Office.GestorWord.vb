Namespace Comun.Office
    ''' <summary>Fills a Word template (RutaWord): replaces its markers, fills its tables and puts its
    ''' images, driving Word through its automation object ("Word.Application"), then shows or saves it.</summary>
    Public Class GestorWord

        Public Class ColeccionTablas
            Inherits List(Of TablaWord)

            Default Public Overloads ReadOnly Property Item(ByVal nombre As String) As TablaWord
                Get
                    Return Find(Function(t) String.Equals(t.Nombre, nombre, StringComparison.OrdinalIgnoreCase))
                End Get
            End Property

            Public Overloads Function Add(ByVal nombre As String, ByVal indice As Integer, ByVal datos As DataTable, ByVal registroInicio As Integer, ByVal añadirFilasAlFinal As Boolean) As TablaWord
                Dim tabla As New TablaWord With {.Nombre = nombre, .Indice = indice, .Datos = datos, .RegistroInicio = registroInicio, .AñadirFilasAlFinal = añadirFilasAlFinal}
                MyBase.Add(tabla)
                Return tabla
            End Function

            Public Overloads Function Add(ByVal nombre As String, ByVal indice As Integer, ByVal modo As TablaWord.ModoLlenadoColumnas, ByVal datos As DataTable) As TablaWord
                Dim tabla As New TablaWord With {.Nombre = nombre, .Indice = indice, .Datos = datos, .ModoLlenado = modo}
                MyBase.Add(tabla)
                Return tabla
            End Function
        End Class

        Public Class ColeccionImagenes
            Inherits List(Of ImagenWord)

            Public Overloads Function Add(ByVal indiceTabla As Integer, ByVal columna As Integer, ByVal fila As Integer, ByVal ruta As String, ByVal nombre As String, ByVal datos As Byte(), ByVal ubicacion As ImagenWord.UbicacionImagen, ByVal modoRedimensionar As ImagenWord.ModoRedimensionarImagen, ByVal modoOrigen As ImagenWord.ModoOrigenImagen, ByVal ancho As Double, ByVal alto As Double, ByVal porcentajeAlto As Double, ByVal porcentajeAncho As Double) As ImagenWord
                Dim imagen As New ImagenWord With {.IndiceTabla = indiceTabla, .Columna = columna, .Fila = fila, .Ruta = ruta, .Nombre = nombre, .Datos = datos, .Ubicacion = ubicacion, .ModoRedimensionar = modoRedimensionar, .ModoOrigen = modoOrigen, .Ancho = ancho, .Alto = alto, .PorcentajeAlto = porcentajeAlto, .PorcentajeAncho = porcentajeAncho}
                MyBase.Add(imagen)
                Return imagen
            End Function
        End Class

        Public Property RutaWord As String = String.Empty
        ''' <summary>The text that replaces each marker: Add(text, marker).</summary>
        Public Property TextosSustituir As New ListaPares(Of String, String)
        Public Property Tablas As New ColeccionTablas
        Public Property Imagenes As New ColeccionImagenes

        ''' <summary>Opens the template in Word and fills it; gives back Word and the document.</summary>
        Private Function Rellena(ByRef word As Object) As Object
            word = CreateObject("Word.Application")
            Dim documento As Object = word.Documents.Open(RutaWord)
            For Each par As KeyValuePair(Of String, String) In TextosSustituir
                documento.Content.Find.Execute(FindText:=par.Value, ReplaceWith:=If(par.Key, String.Empty), Replace:=2)
            Next
            For Each tabla As TablaWord In Tablas
                tabla.Rellena(documento.Tables(tabla.Indice))
            Next
            For Each imagen As ImagenWord In Imagenes
                imagen.Inserta(documento)
            Next
            Return documento
        End Function

        ''' <summary>Fills the template and shows it in Word.</summary>
        Public Sub MuestraWord()
            Dim word As Object = Nothing
            Rellena(word)
            word.Visible = True
        End Sub

        ''' <summary>Fills the document and saves it in place.</summary>
        Public Sub GuardarWord()
            Dim word As Object = Nothing
            Dim documento As Object = Rellena(word)
            documento.Save()
            documento.Close()
            word.Quit()
        End Sub
    End Class
End Namespace
