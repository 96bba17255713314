Namespace Comun.Office
    ''' <summary>An image put in a cell of a Word table of the header, the footer or the body, from
    ''' bytes or a file, with its size.</summary>
    Public Class ImagenWord

        Public Enum ModoOrigenImagen
            Archivo
            BasedeDatos
        End Enum

        Public Enum ModoRedimensionarImagen
            Original
            ConOrigen
        End Enum

        ' The ids of the image positions (IdTipoUbicacion).
        Public Enum UbicacionImagen
            Cabecera = 1
            Pie = 2
            Fijo = 3
            Cuerpo = Fijo
        End Enum

        Public Property IndiceTabla As Integer
        Public Property Columna As Integer
        Public Property Fila As Integer
        Public Property Ruta As String
        Public Property Nombre As String
        Public Property Datos As Byte()
        Public Property Ubicacion As UbicacionImagen
        Public Property ModoRedimensionar As ModoRedimensionarImagen
        Public Property ModoOrigen As ModoOrigenImagen
        Public Property Ancho As Double
        Public Property Alto As Double
        Public Property PorcentajeAlto As Double
        Public Property PorcentajeAncho As Double

        ''' <summary>Puts the image into its cell of the document (a Word document object).</summary>
        Friend Sub Inserta(ByVal documento As Object)
            Dim archivo As String = Ruta
            If Datos IsNot Nothing Then
                archivo = IO.Path.Combine(WindowsAPI.CogerCarpetaTemporalGalvara(), Comun.Datos.GenerarTimeStamp() & "_" & If(Nombre, "imagen"))
                Comun.Datos.ConvertirBinarioEnArchivo(archivo, Datos)
            End If
            If String.IsNullOrEmpty(archivo) Then Return
            Dim rango As Object
            Select Case Ubicacion
                Case UbicacionImagen.Cabecera : rango = documento.Sections(1).Headers(1).Range
                Case UbicacionImagen.Pie : rango = documento.Sections(1).Footers(1).Range
                Case Else : rango = documento.Content
            End Select
            Dim imagen As Object = rango.Tables(IndiceTabla).Cell(Fila, Columna).Range.InlineShapes.AddPicture(archivo)
            If ModoRedimensionar = ModoRedimensionarImagen.ConOrigen Then
                If Ancho > 0 Then imagen.Width = Ancho
                If Alto > 0 Then imagen.Height = Alto
                If PorcentajeAncho > 0 Then imagen.ScaleWidth = PorcentajeAncho
                If PorcentajeAlto > 0 Then imagen.ScaleHeight = PorcentajeAlto
            End If
        End Sub
    End Class
End Namespace
