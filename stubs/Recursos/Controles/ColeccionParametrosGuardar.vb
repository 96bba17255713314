''' <summary>The parameters a grid or an assignment panel saves its rows with.</summary>
Public Class ColeccionParametrosGuardar
    Inherits List(Of Comun.Datos.ParametroGuardar)

    ''' <summary>The parameters, read by name as Parametros(nombre) or Parametros.Item(nombre).</summary>
    Public ReadOnly Property Parametros As ColeccionParametrosGuardar
        Get
            Return Me
        End Get
    End Property

    ''' <summary>The parameter of that name.</summary>
    Default Public Overloads ReadOnly Property Item(ByVal nombre As String) As Comun.Datos.ParametroGuardar
        Get
            Return Find(Function(p) String.Equals(p.NombreParametro, nombre, StringComparison.OrdinalIgnoreCase))
        End Get
    End Property

    ''' <summary>The values to save a row with.</summary>
    Public Function CogeParametros(ByVal fila As DataRow) As Comun.Datos.GestorParametros
        Dim parametros As New Comun.Datos.GestorParametros
        For Each p As Comun.Datos.ParametroGuardar In Me
            Dim valor As Object = p.ValorPorDefecto
            If fila IsNot Nothing AndAlso Not String.IsNullOrEmpty(p.NombreColumna) AndAlso fila.Table.Columns.Contains(p.NombreColumna) Then
                valor = fila(p.NombreColumna, If(fila.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current))
                ' A row with no value of its own takes the one the screen gave for every row.
                If IsDBNull(valor) AndAlso Not String.IsNullOrEmpty(Convert.ToString(p.ValorPorDefecto)) Then valor = p.ValorPorDefecto
            ElseIf TypeOf valor Is String AndAlso CStr(valor) = String.Empty AndAlso Not {SqlDbType.VarChar, SqlDbType.NVarChar, SqlDbType.Char, SqlDbType.NChar, SqlDbType.Text, SqlDbType.NText}.Contains(p.TipoDato) Then
                valor = DBNull.Value
            End If
            parametros.Add(p.NombreParametro, valor, p.TipoDato)
        Next
        Return parametros
    End Function
End Class
