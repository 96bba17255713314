Namespace Comun
    ' Helpers over tables and values that the screens use with the rows of their procedures.
    Partial Public Module Datos

        Private Function MismoValor(ByVal a As Object, ByVal b As Object) As Boolean
            If IsNullOrNothing(a) OrElse IsNullOrNothing(b) Then Return IsNullOrNothing(a) AndAlso IsNullOrNothing(b)
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Function FilasVivas(ByVal tabla As DataTable) As IEnumerable(Of DataRow)
            Return tabla.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached)
        End Function

        Public Function IsNull(ByVal valor As Object) As Boolean
            Return IsNullOrNothing(valor)
        End Function

        ''' <summary>The first row whose column holds the value, or Nothing (typed Object: callers keep it
        ''' in a DataRow or only test it against Nothing).</summary>
        Public Function CompruebaValorRegistro(ByVal tabla As DataTable, ByVal columna As String, ByVal valor As Object) As DataRow
            If tabla Is Nothing OrElse Not tabla.Columns.Contains(columna) Then Return Nothing
            Return FilasVivas(tabla).FirstOrDefault(Function(r) MismoValor(r(columna), valor))
        End Function

        ''' <summary>Every row whose column holds the value.</summary>
        Public Function CompruebaValorRegistros(ByVal tabla As DataTable, ByVal columna As String, ByVal valor As Object) As List(Of DataRow)
            If tabla Is Nothing OrElse Not tabla.Columns.Contains(columna) Then Return New List(Of DataRow)
            Return FilasVivas(tabla).Where(Function(r) MismoValor(r(columna), valor)).ToList()
        End Function

        ''' <summary>Sets the column of every row to the value.</summary>
        Public Sub ActualizaValorRegistro(ByVal tabla As DataTable, ByVal columna As String, ByVal valor As Object)
            If tabla Is Nothing Then Return
            For Each fila As DataRow In FilasVivas(tabla).ToList()
                fila(columna) = If(valor, DBNull.Value)
            Next
        End Sub

        ''' <summary>The values of a column, joined by the separator.</summary>
        Public Function CogeCadenaValores(ByVal tabla As DataTable, ByVal columna As String, ByVal separador As Char) As String
            If tabla Is Nothing OrElse Not tabla.Columns.Contains(columna) Then Return String.Empty
            Return CogeCadenaValores(FilasVivas(tabla), columna, separador)
        End Function

        ''' <summary>The values of a column of some rows, joined by the separator.</summary>
        Public Function CogeCadenaValores(ByVal filas As IEnumerable(Of DataRow), ByVal columna As String, ByVal separador As Char) As String
            Return String.Join(separador, filas.Where(Function(r) Not IsDBNull(r(columna))).Select(Function(r) Convert.ToString(r(columna))))
        End Function

        ''' <summary>The values of a list, joined by the separator.</summary>
        Public Function CogeCadenaValores(ByVal valores As IEnumerable, ByVal separador As Char) As String
            If valores Is Nothing Then Return String.Empty
            Return String.Join(separador, valores.Cast(Of Object)().Where(Function(v) Not IsNullOrNothing(v)).Select(Function(v) Convert.ToString(v)))
        End Function

        ''' <summary>The non-empty values of a separated list.</summary>
        Public Function CogeListaValores(ByVal cadena As String, ByVal separador As Char) As List(Of String)
            If String.IsNullOrEmpty(cadena) Then Return New List(Of String)
            Return cadena.Split(separador).Select(Function(v) v.Trim()).Where(Function(v) v <> String.Empty).ToList()
        End Function

        ''' <summary>The row to fill before saving: the table's first row, or a new one added to it.</summary>
        Public Function CogeDataRowParaInsertUpdate(ByVal tabla As DataTable) As DataRow
            Dim fila As DataRow = FilasVivas(tabla).FirstOrDefault()
            If fila Is Nothing Then
                fila = tabla.NewRow()
                tabla.Rows.Add(fila)
            End If
            Return fila
        End Function

        ''' <summary>Removes the rows whose column equals the value.</summary>
        Public Sub EliminaRegistrosDataTable(ByVal tabla As DataTable, ByVal columna As String, ByVal valor As String, Optional ByVal tipo As RegExp.TipoComparacion = RegExp.TipoComparacion.Igual)
            For Each fila As DataRow In CompruebaValorRegistros(tabla, columna, valor)
                tabla.Rows.Remove(fila)
            Next
        End Sub

        ''' <summary>Removes the rows whose column does (Correcto) or does not (Erroneo) match the expression.</summary>
        Public Sub EliminaRegistrosDataTable(ByVal tabla As DataTable, ByVal columna As String, ByVal expresion As String, ByVal resultado As RegExp.TipoResultadoEsperado)
            If tabla Is Nothing Then Return
            For Each fila As DataRow In FilasVivas(tabla).ToList()
                Dim valido As Boolean = RegExp.ValidarExpresion(CogeTextoSinNulos(fila(columna)), expresion)
                If valido = (resultado = RegExp.TipoResultadoEsperado.Correcto) Then tabla.Rows.Remove(fila)
            Next
        End Sub

        ''' <summary>Gives a second combo the rows and members of the first.</summary>
        Public Sub CopiaFuenteDatos(ByVal origen As Object, ByVal destino As Object)
            Dim comboOrigen As ComboBox = ControlUX.ComboDe(origen), comboDestino As ComboBox = ControlUX.ComboDe(destino)
            Dim tabla As DataTable = TryCast(comboOrigen.DataSource, DataTable)
            comboDestino.DisplayMember = comboOrigen.DisplayMember
            comboDestino.ValueMember = comboOrigen.ValueMember
            comboDestino.DataSource = If(tabla Is Nothing, comboOrigen.DataSource, tabla.Copy())
        End Sub

        ''' <summary>A stamp of the current time, for unique file names.</summary>
        Public Function GenerarTimeStamp() As String
            Return Now.ToString("yyyyMMddHHmmssfff")
        End Function

        Public Function ConvertirArchivoEnBinario(ByVal ruta As String) As Byte()
            Return IO.File.ReadAllBytes(WindowsAPI.RutaLocal(ruta))
        End Function

        ''' <summary>Writes the bytes to a file, making its folder if needed.</summary>
        Public Sub ConvertirBinarioEnArchivo(ByVal ruta As String, ByVal datos As Object)
            ruta = WindowsAPI.RutaLocal(ruta)
            Dim carpeta As String = IO.Path.GetDirectoryName(ruta)
            If Not String.IsNullOrEmpty(carpeta) Then IO.Directory.CreateDirectory(carpeta)
            IO.File.WriteAllBytes(ruta, If(IsNullOrNothing(datos), New Byte() {}, CType(datos, Byte())))
        End Sub

        ''' <summary>Runs a procedure and returns every result set it gives.</summary>
        Public Function SelectDataSet(ByVal procedimiento As String, ByVal ParamArray valores() As Object) As DataSet
            Dim parametros As GestorParametros = CogeParametros(valores)
            Dim resultado As New DataSet
            If String.IsNullOrEmpty(GLOBAL_Conexion.CadenaConexion) Then
                Dim tabla As DataTable = BaseDatosSustituta.Ejecuta(procedimiento, parametros)
                tabla.TableName = "Table"
                resultado.Tables.Add(tabla)
                Return resultado
            End If
            EjecutaEnServidor(procedimiento, parametros, Sub(da) da.Fill(resultado))
            Return resultado
        End Function
    End Module
End Namespace
