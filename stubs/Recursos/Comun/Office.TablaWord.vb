Namespace Comun.Office
    ''' <summary>A table of a Word document filled from the rows of a DataTable, from row RegistroInicio on:
    ''' with the table's columns in order (CamposTabla) or with the fields given per column index.</summary>
    Public Class TablaWord

        Public Enum ModoLlenadoColumnas
            CamposTabla
            RegistrosConsulta = CamposTabla
            IndicesColumnas
            ColumnasPersonalizadas = IndicesColumnas
        End Enum

        Public Property Nombre As String
        Public Property Indice As Integer
        Public Property Datos As DataTable
        Public Property RegistroInicio As Integer = 1
        Public Property AñadirFilasAlFinal As Boolean
        Public Property ModoLlenado As ModoLlenadoColumnas = ModoLlenadoColumnas.CamposTabla
        ''' <summary>Column index of the Word table (from 1) and the field that fills it.</summary>
        Public Property RelacionIndiceColumna As New ListaPares(Of Integer, String)

        ''' <summary>Writes the rows into the table (a Word table object), adding rows when it has too few.</summary>
        Friend Sub Rellena(ByVal tabla As Object)
            If Datos Is Nothing Then Return
            For r As Integer = 0 To Datos.Rows.Count - 1
                Dim filaWord As Integer = RegistroInicio + r
                Do While CInt(tabla.Rows.Count) < filaWord
                    tabla.Rows.Add()
                Loop
                Dim fila As DataRow = Datos.Rows(r)
                If ModoLlenado = ModoLlenadoColumnas.IndicesColumnas Then
                    For Each par As KeyValuePair(Of Integer, String) In RelacionIndiceColumna
                        tabla.Cell(filaWord, par.Key).Range.Text = Comun.Datos.CogeTextoSinNulos(fila(par.Value))
                    Next
                Else
                    For c As Integer = 0 To Datos.Columns.Count - 1
                        tabla.Cell(filaWord, c + 1).Range.Text = Comun.Datos.CogeTextoSinNulos(fila(c))
                    Next
                End If
            Next
        End Sub
    End Class
End Namespace
