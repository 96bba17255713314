' Plain stand-in for SQL Server (the host), used when the start's connection string is empty.
' It knows procedures only by their names, up_[prefix_]Table_Action[_...], and keeps its tables
' in a DataSet read from and written back to an XML file in the program's folder.
Imports System.Data.SqlClient

Namespace Comun
    Public NotInheritable Class BaseDatosSustituta
        Private Shared ReadOnly Acciones As String() = {"Select", "Insert", "Update", "Delete"}
        Private Shared ReadOnly Bloqueo As New Object
        Private Shared myDataSet As DataSet
        Private Shared myRutaArchivo As String

        Private Sub New()
        End Sub

        ''' <summary>The XML file that holds the tables; by default BaseDatos.xml in the program's folder.</summary>
        Public Shared Property RutaArchivo As String
            Get
                Return If(myRutaArchivo, IO.Path.Combine(GLOBAL_Ruta, "BaseDatos.xml"))
            End Get
            Set(ByVal value As String)
                SyncLock Bloqueo
                    myRutaArchivo = value
                    myDataSet = Nothing
                End SyncLock
            End Set
        End Property

        Private Shared Function Tablas() As DataSet
            If myDataSet Is Nothing Then
                myDataSet = New DataSet("BaseDatos")
                If IO.File.Exists(RutaArchivo) Then myDataSet.ReadXml(RutaArchivo, XmlReadMode.ReadSchema)
            End If
            Return myDataSet
        End Function

        Public Shared Function Ejecuta(ByVal procedimiento As String, ByVal parametros As Datos.GestorParametros) As DataTable
            Dim partes As String() = procedimiento.Split("_"c)
            Dim posicion As Integer = Array.FindIndex(partes, Function(p) Acciones.Contains(p, StringComparer.OrdinalIgnoreCase))
            If Not partes(0).Equals("up", StringComparison.OrdinalIgnoreCase) OrElse posicion < 2 Then Return New DataTable
            ' The table is every part between the optional lower-case prefix (cf, av…) and the action:
            ' up_TiposEstudios_Titulaciones_Insert keeps its own table apart from up_Titulaciones_Insert.
            Dim inicio As Integer = If(posicion > 2 AndAlso partes(1) = partes(1).ToLowerInvariant(), 2, 1)
            Dim nombreTabla As String = String.Join("_", partes, inicio, posicion - inicio)
            Dim accion As String = partes(posicion).ToLowerInvariant()
            SyncLock Bloqueo
                Dim tabla As DataTable = Tablas().Tables(nombreTabla)
                ' up_Table_Qualifier_Action (up_Contactos_Nuevo_Select): the table is the word before the qualifier.
                If accion = "select" AndAlso tabla Is Nothing AndAlso posicion >= 3 AndAlso Tablas().Tables.Contains(partes(posicion - 2)) Then tabla = Tablas().Tables(partes(posicion - 2))
                If accion = "select" Then Return Consulta(tabla, parametros)
                If tabla Is Nothing Then
                    If accion <> "insert" Then Return New DataTable
                    tabla = Tablas().Tables.Add(nombreTabla)
                End If
                Select Case accion
                    Case "insert" : Inserta(tabla, parametros)
                    Case "update" : Modifica(tabla, parametros)
                    Case "delete" : Elimina(tabla, parametros)
                End Select
                Tablas().WriteXml(RutaArchivo, XmlWriteMode.WriteSchema)
            End SyncLock
            Return New DataTable
        End Function

        Private Shared Function NombreColumna(ByVal parametro As SqlParameter) As String
            Return parametro.ParameterName.TrimStart("@"c)
        End Function

        Private Shared Function Columna(ByVal tabla As DataTable, ByVal nombre As String) As DataColumn
            If Not tabla.Columns.Contains(nombre) Then tabla.Columns.Add(nombre, GetType(Object))
            Return tabla.Columns(nombre)
        End Function

        ''' <summary>The key column: the output parameter of the first insert.</summary>
        Private Shared Function ClaveDe(ByVal tabla As DataTable) As String
            Return CStr(tabla.ExtendedProperties("Clave"))
        End Function

        Private Shared Sub AsignaValores(ByVal fila As DataRow, ByVal parametros As Datos.GestorParametros, ByVal clave As String)
            For Each p As SqlParameter In parametros.Values
                If p.Direction = ParameterDirection.Input AndAlso Not NombreColumna(p).Equals(clave, StringComparison.OrdinalIgnoreCase) Then
                    fila(Columna(fila.Table, NombreColumna(p)).ColumnName) = If(p.Value, DBNull.Value)
                End If
            Next
        End Sub

        Private Shared Sub Inserta(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros)
            Dim salida As SqlParameter = parametros.Values.FirstOrDefault(Function(p) p.Direction <> ParameterDirection.Input)
            If ClaveDe(tabla) Is Nothing Then
                ' The key: the output parameter, else (a key given by the caller) the first Id parameter.
                Dim clave As SqlParameter = If(salida, parametros.Values.FirstOrDefault(Function(p) NombreColumna(p).StartsWith("Id")))
                If clave IsNot Nothing Then tabla.ExtendedProperties("Clave") = NombreColumna(clave)
            End If
            Dim fila As DataRow = tabla.NewRow()
            AsignaValores(fila, parametros, Nothing)
            If salida IsNot Nothing Then
                Dim clave As DataColumn = Columna(tabla, NombreColumna(salida))
                Dim siguiente As Integer = 1 + tabla.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(clave)), 0, Convert.ToInt32(r(clave)))).DefaultIfEmpty(0).Max()
                fila(clave) = siguiente
                salida.Value = siguiente
            End If
            tabla.Rows.Add(fila)
        End Sub

        Private Shared Function FilasConClave(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros) As List(Of DataRow)
            Dim clave As String = ClaveDe(tabla)
            If clave Is Nothing OrElse Not parametros.ContainsKey("@" & clave) OrElse Not tabla.Columns.Contains(clave) Then Return New List(Of DataRow)
            Dim valor As Object = parametros("@" & clave).Value
            Return tabla.Rows.Cast(Of DataRow)().Where(Function(r) Iguales(r(clave), valor)).ToList()
        End Function

        Private Shared Sub Modifica(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros)
            For Each fila As DataRow In FilasConClave(tabla, parametros)
                AsignaValores(fila, parametros, ClaveDe(tabla))
            Next
        End Sub

        Private Shared Sub Elimina(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros)
            For Each fila As DataRow In FilasConClave(tabla, parametros)
                tabla.Rows.Remove(fila)
            Next
        End Sub

        Private Shared Function Iguales(ByVal a As Object, ByVal b As Object) As Boolean
            If IsDBNull(a) OrElse a Is Nothing Then Return False
            Dim na, nb As Decimal
            If TypeOf b Is Boolean Then b = If(CBool(b), 1, 0)
            If TypeOf a Is Boolean Then a = If(CBool(a), 1, 0)
            ' SQL Server takes an enum as its number.
            If TypeOf b Is [Enum] Then b = Convert.ToInt64(b)
            If TypeOf a Is [Enum] Then a = Convert.ToInt64(a)
            If Decimal.TryParse(Convert.ToString(a, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, na) AndAlso
               Decimal.TryParse(Convert.ToString(b, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, nb) Then
                Return na = nb
            End If
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The rows whose columns equal every non-empty parameter that names a column.</summary>
        Private Shared Function Consulta(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros) As DataTable
            If tabla Is Nothing Then Return New DataTable
            Dim resultado As DataTable = tabla.Clone()
            Dim filtros = parametros.Values.Where(Function(p) p.Direction = ParameterDirection.Input AndAlso p.Value IsNot Nothing AndAlso Not IsDBNull(p.Value) AndAlso Convert.ToString(p.Value) <> String.Empty AndAlso tabla.Columns.Contains(NombreColumna(p))).ToList()
            For Each fila As DataRow In tabla.Rows
                If filtros.All(Function(p) Iguales(fila(NombreColumna(p)), p.Value)) Then resultado.ImportRow(fila)
            Next
            For Each c As DataColumn In tabla.Columns
                If tabla.Rows.Cast(Of DataRow)().All(Function(r) IsDBNull(r(c.ColumnName))) Then resultado.Columns.Remove(c.ColumnName)
            Next
            resultado.AcceptChanges()
            Return resultado
        End Function
    End Class
End Namespace
