' Plain stand-in for SQL Server (the host), used when the start's connection string is empty.
' It knows procedures only by their names, up_[prefix_]Table_Action[_...], and keeps its tables
' in a DataSet read from and written back to an XML file in the program's folder. What SQL Server's
' schema would tell (each table's columns and key, the defaults of new rows, the rows a new database
' holds) it reads from BaseDatosSustituta.txt beside this library (stubs/Recursos/BaseDatosSustituta.txt).
Imports System.Data.SqlClient

Namespace Comun
    Public NotInheritable Class BaseDatosSustituta
        Private Shared ReadOnly Acciones As String() = {"Select", "Insert", "Update", "Delete", "InsertYUpdate"}
        Private Shared ReadOnly Bloqueo As New Object
        Private Shared myDataSet As DataSet
        Private Shared myRutaArchivo As String
        Private Shared myEsquema As Dictionary(Of String, String())
        Private Shared myFilasIniciales As List(Of String())
        Private Shared myUniones As Dictionary(Of String, String())
        ''' <summary>The tables that the stand-in has answered, as it gave them to the caller.</summary>
        Private Shared ReadOnly myRespuestas As New Runtime.CompilerServices.ConditionalWeakTable(Of DataTable, Object)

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
                LeeEsquema()
                myDataSet = New DataSet("BaseDatos")
                If IO.File.Exists(RutaArchivo) Then
                    myDataSet.ReadXml(RutaArchivo, XmlReadMode.ReadSchema)
                    For Each tabla As DataTable In myDataSet.Tables
                        AplicaEsquema(tabla)
                    Next
                Else
                    ' A new database holds the schema file's rows.
                    For Each palabras As String() In myFilasIniciales
                        Dim tabla As DataTable = CogeTabla(palabras(0).TrimStart("+"c))
                        Dim fila As DataRow = tabla.NewRow()
                        For Each palabra As String In palabras.Skip(1)
                            Dim partes As String() = palabra.Split("="c)
                            fila(Columna(tabla, partes(0)).ColumnName) = Valor(partes(1))
                        Next
                        tabla.Rows.Add(fila)
                    Next
                End If
            End If
            Return myDataSet
        End Function

        ''' <summary>Reads the schema file: "Table(Key) Column Column=Default …" per table, "+Table Column=Value …" per row
        ''' of a new database, "*Table Column …" for the columns that SQL Server's procedures join into the table's rows
        ''' (Une); a key of several columns is written Key1,Key2.</summary>
        Private Shared Sub LeeEsquema()
            If myEsquema IsNot Nothing Then Return
            myEsquema = New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
            myFilasIniciales = New List(Of String())
            myUniones = New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
            Dim ruta As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(BaseDatosSustituta).Assembly.Location), "BaseDatosSustituta.txt")
            For Each linea As String In IO.File.ReadAllLines(ruta)
                Dim palabras As String() = linea.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                If palabras.Length = 0 OrElse palabras(0).StartsWith("#") Then Continue For
                If palabras(0).StartsWith("*") Then
                    myUniones(palabras(0).Substring(1)) = palabras.Skip(1).ToArray()
                ElseIf palabras(0).StartsWith("+") Then
                    myFilasIniciales.Add(palabras)
                Else
                    myEsquema(palabras(0).Split("("c)(0)) = palabras
                End If
            Next
        End Sub

        ''' <summary>A table of the data, else a new empty one when the schema knows it, else Nothing.</summary>
        Private Shared Function CogeTabla(ByVal nombre As String) As DataTable
            If Tablas().Tables.Contains(nombre) Then Return Tablas().Tables(nombre)
            If Not myEsquema.ContainsKey(nombre) Then Return Nothing
            Dim nueva As DataTable = Tablas().Tables.Add(nombre)
            AplicaEsquema(nueva)
            Return nueva
        End Function

        Private Shared Sub AplicaEsquema(ByVal tabla As DataTable)
            Dim palabras As String() = Nothing
            If Not myEsquema.TryGetValue(tabla.TableName, palabras) Then Return
            Dim cabecera As String() = palabras(0).Split("("c, ")"c)
            If cabecera.Length > 1 Then
                tabla.ExtendedProperties("Clave") = cabecera(1)
                For Each clave As String In cabecera(1).Split(","c)
                    Columna(tabla, clave)
                Next
            End If
            For Each palabra As String In palabras.Skip(1)
                Columna(tabla, palabra.Split("="c)(0))
            Next
        End Sub

        ''' <summary>The values that the schema gives a new row of the table, by column.</summary>
        Private Shared Function Defectos(ByVal tabla As DataTable) As IEnumerable(Of String())
            Dim palabras As String() = Nothing
            If Not myEsquema.TryGetValue(tabla.TableName, palabras) Then Return New List(Of String())
            Return palabras.Skip(1).Select(Function(p) p.Split("="c)).Where(Function(p) p.Length > 1)
        End Function

        Private Shared Function Valor(ByVal texto As String) As Object
            Dim logico As Boolean, numero As Integer
            If Boolean.TryParse(texto, logico) Then Return logico
            If Integer.TryParse(texto, numero) Then Return numero
            If texto = "GETDATE()" Then Return Now
            Return texto
        End Function

        ''' <summary>Runs a procedure; the table it answers is kept in mind (CompletaColumnas).</summary>
        Public Shared Function Ejecuta(ByVal procedimiento As String, ByVal parametros As Datos.GestorParametros) As DataTable
            Dim respuesta As DataTable = Responde(procedimiento, parametros)
            myRespuestas.Add(respuesta, Nothing)
            Return respuesta
        End Function

        Private Shared Function Responde(ByVal procedimiento As String, ByVal parametros As Datos.GestorParametros) As DataTable
            Dim partes As String() = procedimiento.Split("_"c)
            Dim posicion As Integer = Array.FindIndex(partes, Function(p) Acciones.Contains(p, StringComparer.OrdinalIgnoreCase))
            If Not partes(0).Equals("up", StringComparison.OrdinalIgnoreCase) OrElse posicion < 2 Then Return New DataTable
            ' The table is every part between the optional lower-case prefix (cf, av…) and the action:
            ' up_TiposEstudios_Titulaciones_Insert keeps its own table apart from up_Titulaciones_Insert;
            ' a table that the schema names with its prefix (av_TiposCerrados) keeps it.
            LeeEsquema()
            Dim inicio As Integer = If(posicion > 2 AndAlso partes(1) = partes(1).ToLowerInvariant() AndAlso Not myEsquema.ContainsKey(String.Join("_", partes, 1, posicion - 1)), 2, 1)
            Dim nombreTabla As String = String.Join("_", partes, inicio, posicion - inicio)
            Dim accion As String = partes(posicion).ToLowerInvariant()
            ' up_Table_Insert_Update_X inserts or updates.
            If accion = "insert" AndAlso partes.Length > posicion + 1 AndAlso partes(posicion + 1).Equals("Update", StringComparison.OrdinalIgnoreCase) Then
                accion = "insertyupdate"
                posicion += 1
            End If
            parametros = ConArroba(parametros)
            If accion <> "select" AndAlso Not CalificativoResponde(accion, partes.Skip(posicion + 1).ToArray(), parametros) Then Return New DataTable
            SyncLock Bloqueo
                Dim tabla As DataTable = CogeTabla(nombreTabla)
                ' up_Table_Qualifier_Select (up_Contactos_Nuevo_Select), where neither the data nor the schema knows
                ' Table_Qualifier: the table is the longest leading part that one of them knows.
                For fin As Integer = posicion - 2 To inicio Step -1
                    If accion <> "select" OrElse tabla IsNot Nothing Then Exit For
                    tabla = CogeTabla(String.Join("_", partes, inicio, fin - inicio + 1))
                Next
                If accion = "select" Then Return Consulta(tabla, parametros, String.Join("_", partes.Skip(posicion + 1)))
                If tabla Is Nothing Then
                    If accion <> "insert" AndAlso accion <> "insertyupdate" Then Return New DataTable
                    tabla = Tablas().Tables.Add(nombreTabla)
                End If
                Select Case accion
                    Case "insert" : Inserta(tabla, parametros)
                    Case "update" : Modifica(tabla, parametros)
                    Case "delete" : Elimina(tabla, parametros)
                    Case "insertyupdate"
                        ' Updates the row with the key given (or, with no key sent, the owner's row), else inserts one.
                        Dim filas As List(Of DataRow) = FilasConClave(tabla, parametros, True)
                        If filas.Count > 0 Then Modifica(tabla, parametros, filas) Else Inserta(tabla, parametros)
                End Select
                Tablas().WriteXml(RutaArchivo, XmlWriteMode.WriteSchema)
            End SyncLock
            Return New DataTable
        End Function

        ''' <summary>Adds, empty, to the stand-in's answer that a grid shows the columns that the grid binds and the answer
        ''' lacks: the host's procedure gives them (its joins and computed values, which the stand-in does not answer).
        ''' Any other table (one that the caller makes, a copy of an answer) stays as it is.</summary>
        Public Shared Sub CompletaColumnas(ByVal tabla As DataTable, ByVal columnas As IEnumerable(Of String))
            Dim nada As Object = Nothing
            If tabla Is Nothing OrElse Not myRespuestas.TryGetValue(tabla, nada) Then Return
            For Each columna As String In columnas.Where(Function(c) Not String.IsNullOrEmpty(c) AndAlso Not tabla.Columns.Contains(c)).ToList()
                tabla.Columns.Add(columna)
            Next
        End Sub

        ''' <summary>Whether the plain action answers up_Table_Action_Qualifier: a qualifier is the procedure's own logic
        ''' (Delete_NoUsados, Insert_Delete, InsertYUpdate_PorcentajeGeneral…), which changes nothing, except where it names
        ''' what the plain action does: Update_X sets the parameters given on the row with the key; Insert_X that takes its
        ''' key back as output adds a row; Delete_[Por]X deletes by the parameter @X or @IdX given; Globe and Telrivel name
        ''' whose row it is.</summary>
        Private Shared Function CalificativoResponde(ByVal accion As String, ByVal calificativo As String(), ByVal parametros As Datos.GestorParametros) As Boolean
            If calificativo.Length = 0 OrElse accion = "update" Then Return True
            If accion = "insert" Then Return parametros.Values.Any(Function(p) p.Direction <> ParameterDirection.Input)
            If calificativo.Length > 1 Then Return False
            If {"Globe", "Telrivel"}.Contains(calificativo(0), StringComparer.OrdinalIgnoreCase) Then Return True
            Dim columna As String = If(calificativo(0).StartsWith("Por"), calificativo(0).Substring(3), calificativo(0))
            Return accion = "delete" AndAlso (parametros.ContainsKey("@" & columna) OrElse parametros.ContainsKey("@Id" & columna))
        End Function

        ''' <summary>The parameters by their names with "@": SqlClient takes a parameter named without it (IdArchivo) as the
        ''' same parameter (@IdArchivo). The caller's own parameters are kept, so that an output value reaches it.</summary>
        Private Shared Function ConArroba(ByVal parametros As Datos.GestorParametros) As Datos.GestorParametros
            If parametros.Keys.All(Function(k) k.StartsWith("@")) Then Return parametros
            Dim resultado As New Datos.GestorParametros
            For Each par As KeyValuePair(Of String, SqlParameter) In parametros
                resultado("@" & par.Key.TrimStart("@"c)) = par.Value
            Next
            Return resultado
        End Function

        Private Shared Function NombreColumna(ByVal parametro As SqlParameter) As String
            Return parametro.ParameterName.TrimStart("@"c)
        End Function

        Private Shared Function Columna(ByVal tabla As DataTable, ByVal nombre As String) As DataColumn
            If Not tabla.Columns.Contains(nombre) Then tabla.Columns.Add(nombre, GetType(Object))
            Return tabla.Columns(nombre)
        End Function

        ''' <summary>The key columns: the schema's, else the output parameter of the first insert.</summary>
        Private Shared Function ClavesDe(ByVal tabla As DataTable) As String()
            Return If(CStr(tabla.ExtendedProperties("Clave")), String.Empty).Split({","c}, StringSplitOptions.RemoveEmptyEntries)
        End Function

        Private Shared Sub AsignaValores(ByVal fila As DataRow, ByVal parametros As Datos.GestorParametros, ByVal claves As String())
            For Each p As SqlParameter In parametros.Values
                If p.Direction = ParameterDirection.Input AndAlso Not claves.Contains(NombreColumna(p), StringComparer.OrdinalIgnoreCase) Then
                    ' SQL Server stores an enum as its number.
                    fila(Columna(fila.Table, NombreColumna(p)).ColumnName) = If(TypeOf p.Value Is [Enum], Convert.ChangeType(p.Value, [Enum].GetUnderlyingType(p.Value.GetType())), If(p.Value, DBNull.Value))
                End If
            Next
        End Sub

        Private Shared Sub Inserta(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros)
            Dim salida As SqlParameter = parametros.Values.FirstOrDefault(Function(p) p.Direction <> ParameterDirection.Input)
            If ClavesDe(tabla).Length = 0 Then
                ' The key: the output parameter, else (a key given by the caller) the first Id parameter.
                Dim clave As SqlParameter = If(salida, parametros.Values.FirstOrDefault(Function(p) NombreColumna(p).StartsWith("Id")))
                If clave IsNot Nothing Then tabla.ExtendedProperties("Clave") = NombreColumna(clave)
            End If
            Dim fila As DataRow = tabla.NewRow()
            For Each defecto As String() In Defectos(tabla)
                fila(defecto(0)) = Valor(defecto(1))
            Next
            AsignaValores(fila, parametros, {})
            ' The key: the output parameter, else the key not given or given as 0 or empty, takes the next number; the
            ' table's last number is kept with it (Ultima), so that a number is never given again after a delete.
            Dim claves As String() = ClavesDe(tabla)
            Dim nombreClave As String = If(salida Is Nothing, Nothing, NombreColumna(salida))
            If salida Is Nothing AndAlso claves.Length = 1 AndAlso (Not parametros.ContainsKey("@" & claves(0)) OrElse
                                                                   {"", "0"}.Contains(Convert.ToString(parametros("@" & claves(0)).Value))) Then nombreClave = claves(0)
            If nombreClave IsNot Nothing Then
                Dim clave As DataColumn = Columna(tabla, nombreClave)
                Dim siguiente As Integer = 1 + tabla.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(clave)), 0, Convert.ToInt32(r(clave)))).
                    Concat({Convert.ToInt32(If(tabla.ExtendedProperties("Ultima"), 0))}).Max()
                fila(clave) = siguiente
                If salida IsNot Nothing Then salida.Value = siguiente
                tabla.ExtendedProperties("Ultima") = siguiente
            End If
            tabla.Rows.Add(fila)
        End Sub

        ''' <summary>The rows whose key columns equal the key parameters given as input; none when one is not given. With
        ''' delPropietario, a save that sends no key (up_cf_DatosContacto_Insert_Update_Telrivel) finds the row of the same
        ''' owner: the rows whose Id columns equal every non-empty Id parameter given (its owner type, owner, user type…, those
        ''' its screen selects the row by); none when it gives none.</summary>
        Private Shared Function FilasConClave(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros, Optional ByVal delPropietario As Boolean = False) As List(Of DataRow)
            Dim claves As String() = ClavesDe(tabla)
            If delPropietario AndAlso Not claves.Any(Function(c) parametros.ContainsKey("@" & c)) Then
                Dim referencias As List(Of SqlParameter) = parametros.Values.Where(Function(p) p.Direction = ParameterDirection.Input AndAlso NombreColumna(p).StartsWith("Id") AndAlso
                                                                                        tabla.Columns.Contains(NombreColumna(p)) AndAlso Convert.ToString(p.Value) <> String.Empty).ToList()
                Return tabla.Rows.Cast(Of DataRow)().Where(Function(r) referencias.Count > 0 AndAlso referencias.All(Function(p) Iguales(r(NombreColumna(p)), p.Value))).ToList()
            End If
            If claves.Length = 0 OrElse Not claves.All(Function(c) parametros.ContainsKey("@" & c) AndAlso parametros("@" & c).Direction <> ParameterDirection.Output AndAlso tabla.Columns.Contains(c)) Then Return New List(Of DataRow)
            Return tabla.Rows.Cast(Of DataRow)().Where(Function(r) claves.All(Function(c) Iguales(r(c), parametros("@" & c).Value))).ToList()
        End Function

        Private Shared Sub Modifica(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros, Optional ByVal filas As List(Of DataRow) = Nothing)
            For Each fila As DataRow In If(filas, FilasConClave(tabla, parametros))
                AsignaValores(fila, parametros, ClavesDe(tabla))
            Next
        End Sub

        ''' <summary>Removes the row with the key given; without the key, the rows that every parameter restricting
        ''' a column matches (none when no parameter does).</summary>
        Private Shared Sub Elimina(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros)
            Dim claves As String() = ClavesDe(tabla)
            Dim filas As New List(Of DataRow)
            If claves.Length > 0 AndAlso claves.All(Function(c) parametros.ContainsKey("@" & c)) Then
                filas = FilasConClave(tabla, parametros)
            Else
                Dim restricciones As List(Of Func(Of DataRow, Boolean)) = Filtros(tabla, parametros)
                If restricciones.Count > 0 Then filas = tabla.Rows.Cast(Of DataRow)().Where(Function(r) restricciones.All(Function(f) f(r))).ToList()
            End If
            For Each fila As DataRow In filas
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
            If Numero(a, na) AndAlso Numero(b, nb) Then Return na = nb
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Whether the value reads as a number (written in the invariant culture), and that number.</summary>
        Private Shared Function Numero(ByVal valor As Object, ByRef numeroLeido As Decimal) As Boolean
            Return Decimal.TryParse(Convert.ToString(valor, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, numeroLeido)
        End Function

        ''' <summary>How a row's value compares with a parameter's for @XDesde and @XHasta: two dates by the day (a range
        ''' filter's days hold the whole day), two numbers by their value; Nothing for a NULL or values of other kinds.</summary>
        Private Shared Function Compara(ByVal a As Object, ByVal b As Object) As Integer?
            If TypeOf a Is Date AndAlso TypeOf b Is Date Then Return CDate(a).Date.CompareTo(CDate(b).Date)
            Dim na, nb As Decimal
            If Numero(a, na) AndAlso Numero(b, nb) Then Return na.CompareTo(nb)
            Return Nothing
        End Function

        ''' <summary>What each non-empty input parameter asks of a row: @Column its value; @ColumnExacto the same;
        ''' @CadenaIdsX[NotIn] and @IdsX[NotIn] the column IdX (or its singular) in [not in] the comma-separated list;
        ''' @XDesde and @XHasta, where no column bears their own names, the column X at or after / at or before the value
        ''' (Compara; a row whose X compares with neither goes); a NULL matches no value. A parameter that names no column
        ''' restricts nothing.</summary>
        Private Shared Function Filtros(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros) As List(Of Func(Of DataRow, Boolean))
            Dim resultado As New List(Of Func(Of DataRow, Boolean))
            For Each p As SqlParameter In parametros.Values
                If p.Direction <> ParameterDirection.Input OrElse p.Value Is Nothing OrElse IsDBNull(p.Value) OrElse Convert.ToString(p.Value) = String.Empty Then Continue For
                Dim nombre As String = NombreColumna(p), valor As Object = p.Value
                If Not tabla.Columns.Contains(nombre) AndAlso nombre.EndsWith("Exacto") Then nombre = nombre.Substring(0, nombre.Length - "Exacto".Length)
                Dim lista As String() = Nothing, excluye As Boolean = False
                If Not tabla.Columns.Contains(nombre) AndAlso (nombre.StartsWith("CadenaIds") OrElse nombre.StartsWith("Ids")) Then
                    excluye = nombre.EndsWith("NotIn")
                    Dim pedido As String = nombre
                    nombre = tabla.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).FirstOrDefault(Function(c) Pide(pedido, c))
                    lista = Convert.ToString(valor).Split(","c).Select(Function(i) i.Trim()).ToArray()
                End If
                Dim lado As Integer = If(nombre Is Nothing, 0, If(nombre.EndsWith("Desde"), 1, If(nombre.EndsWith("Hasta"), -1, 0)))
                If lado <> 0 AndAlso Not tabla.Columns.Contains(nombre) AndAlso tabla.Columns.Contains(nombre.Substring(0, nombre.Length - 5)) Then
                    Dim campo As String = nombre.Substring(0, nombre.Length - 5)
                    resultado.Add(Function(r) If(Compara(r(campo), valor) * lado >= 0, False))
                    Continue For
                End If
                If nombre Is Nothing OrElse Not tabla.Columns.Contains(nombre) Then Continue For
                If lista Is Nothing Then
                    resultado.Add(Function(r) Iguales(r(nombre), valor))
                Else
                    resultado.Add(Function(r) lista.Any(Function(i) Iguales(r(nombre), i)) <> excluye)
                End If
            Next
            Return resultado
        End Function

        ''' <summary>The rows that every parameter's restriction lets through, with all the table's columns and those that
        ''' SQL Server's join gives them (Une), filled before the parameters filter; nothing (an empty table) when a
        ''' parameter restricts a joined column that no row holds and no table the rows' keys name has. A select with a
        ''' qualifier (up_Table_Select_X) takes the join line of Table_X where the schema has one.</summary>
        Private Shared Function Consulta(ByVal tabla As DataTable, ByVal parametros As Datos.GestorParametros, ByVal calificativo As String) As DataTable
            If tabla Is Nothing Then Return New DataTable
            Dim resultado As DataTable = tabla.Clone()
            For Each fila As DataRow In tabla.Rows
                resultado.ImportRow(fila)
            Next
            Dim uniones As String() = Nothing
            If myUniones.TryGetValue(tabla.TableName & "_" & calificativo, uniones) OrElse myUniones.TryGetValue(tabla.TableName, uniones) Then
                Dim enlazada As Boolean = True
                For Each nombre As String In uniones
                    If myEsquema.ContainsKey(nombre) Then
                        enlazada = Enlaza(tabla, resultado, nombre, uniones.SkipWhile(Function(u) u <> nombre).Skip(1).TakeWhile(Function(u) Not myEsquema.ContainsKey(u)).ToArray(), parametros)
                        Continue For
                    End If
                    If nombre.Contains("=") Then
                        Dim partes As String() = nombre.Split("="c)
                        If partes(1).Contains("@") Then
                            UnePropietario(resultado, partes(0), partes(1).Split("@"c))
                        ElseIf partes(1).Contains(".") Then
                            UneComo(tabla, resultado, partes(0), partes(1).Split("."c))
                        Else
                            Iguala(resultado, partes)
                        End If
                        Continue For
                    End If
                    If Not enlazada Then
                        Columna(resultado, nombre)
                        Continue For
                    End If
                    Dim p As SqlParameter = If(parametros.ContainsKey("@" & nombre), parametros("@" & nombre), Nothing)
                    If Not Une(tabla, resultado, nombre) AndAlso p IsNot Nothing AndAlso p.Direction = ParameterDirection.Input AndAlso
                       Convert.ToString(p.Value) <> String.Empty Then Return resultado.Clone()
                Next
            End If
            Dim restricciones As List(Of Func(Of DataRow, Boolean)) = Filtros(resultado, parametros)
            For Each fila As DataRow In resultado.Rows.Cast(Of DataRow)().ToList()
                If Not restricciones.All(Function(f) f(fila)) Then resultado.Rows.Remove(fila)
            Next
            resultado.AcceptChanges()
            Return resultado
        End Function

        ''' <summary>A column that SQL Server's join gives the table's rows: where a row leaves it NULL, it takes it from the
        ''' table whose key the row holds, that table's column of the same name, or for NombreX, X's Nombre by IdX. False
        ''' when none of those tables has it and no row holds it.</summary>
        Private Shared Function Une(ByVal tabla As DataTable, ByVal resultado As DataTable, ByVal nombre As String) As Boolean
            Dim destino As DataColumn = Columna(resultado, nombre)
            Dim rutas = From clave In resultado.Columns.Cast(Of DataColumn)()
                        Where clave IsNot destino AndAlso clave.ColumnName.StartsWith("Id", StringComparison.OrdinalIgnoreCase)
                        From origen In TablasDeClave(clave.ColumnName)
                        Let campo = If(String.Equals(nombre, "Nombre" & clave.ColumnName.Substring(2), StringComparison.OrdinalIgnoreCase), "Nombre", nombre)
                        Where origen IsNot tabla AndAlso origen.Columns.Contains(campo)
                        Order By campo <> "Nombre"
                        Select clave, origen, campo
            Dim ruta = rutas.FirstOrDefault()
            If ruta Is Nothing Then Return resultado.Rows.Cast(Of DataRow)().Any(Function(r) Not IsDBNull(r(destino)))
            Rellena(resultado, destino, ruta.clave.ColumnName, ruta.origen, ruta.clave.ColumnName, ruta.campo)
            Return True
        End Function

        ''' <summary>A column that SQL Server's join gives under another name ("*Table X=K.Y", "X=K.Table.Y"): where a row
        ''' leaves X NULL, it takes column Y of the table whose key the row's column K holds (of Table, by its key).</summary>
        Private Shared Sub UneComo(ByVal tabla As DataTable, ByVal resultado As DataTable, ByVal nombre As String, ByVal ruta As String())
            Dim destino As DataColumn = Columna(resultado, nombre)
            Dim clave As String = ruta(0), campo As String = ruta(ruta.Length - 1)
            Dim origen As DataTable = If(ruta.Length > 2, CogeTabla(ruta(1)), TablasDeClave(clave).FirstOrDefault(Function(t) t IsNot tabla AndAlso t.Columns.Contains(campo)))
            If origen Is Nothing OrElse ClavesDe(origen).Length <> 1 OrElse Not origen.Columns.Contains(campo) OrElse Not resultado.Columns.Contains(clave) Then Return
            Rellena(resultado, destino, clave, origen, ClavesDe(origen)(0), campo)
        End Sub

        ''' <summary>An owner's name that SQL Server's join gives ("*Table X=K@Types"): where a row leaves X NULL, the row's
        ''' owner type (its row in Types, by the key that the row holds) names the procedure that gives its owners
        ''' (ProcedimientoSelect), their key (RegistroId) and their name (RegistroMostrar); X takes the name of the owner
        ''' whose key the row's K holds.</summary>
        Private Shared Sub UnePropietario(ByVal resultado As DataTable, ByVal nombre As String, ByVal ruta As String())
            Dim destino As DataColumn = Columna(resultado, nombre)
            Dim tipos As DataTable = CogeTabla(ruta(1))
            If tipos Is Nothing OrElse ClavesDe(tipos).Length <> 1 OrElse Not resultado.Columns.Contains(ClavesDe(tipos)(0)) OrElse Not resultado.Columns.Contains(ruta(0)) OrElse
               Not {"ProcedimientoSelect", "RegistroId", "RegistroMostrar"}.All(Function(c) tipos.Columns.Contains(c)) Then Return
            Dim claveTipo As String = ClavesDe(tipos)(0)
            For Each fila As DataRow In resultado.Rows
                Dim tipo As DataRow = tipos.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Iguales(r(claveTipo), fila(claveTipo)))
                If tipo Is Nothing OrElse Not IsDBNull(fila(destino)) OrElse IsDBNull(fila(ruta(0))) Then Continue For
                Dim clave As String = Convert.ToString(tipo("RegistroId")), campo As String = Convert.ToString(tipo("RegistroMostrar"))
                Dim parametros As New Datos.GestorParametros
                parametros.Add("@" & clave, fila(ruta(0)))
                Dim propietarios As DataTable = Responde(Convert.ToString(tipo("ProcedimientoSelect")), parametros)
                If propietarios.Rows.Count > 0 AndAlso propietarios.Columns.Contains(clave) AndAlso propietarios.Columns.Contains(campo) Then fila(destino) = propietarios.Rows(0)(campo)
            Next
        End Sub

        ''' <summary>Where a row leaves the column NULL, it takes the source's column given from the source's row whose key
        ''' equals the row's.</summary>
        Private Shared Sub Rellena(ByVal resultado As DataTable, ByVal destino As DataColumn, ByVal clave As String, ByVal origen As DataTable, ByVal claveOrigen As String, ByVal campo As String)
            For Each fila As DataRow In resultado.Rows
                If Not IsDBNull(fila(destino)) OrElse IsDBNull(fila(clave)) Then Continue For
                Dim fuente As DataRow = origen.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Iguales(r(claveOrigen), fila(clave)))
                If fuente IsNot Nothing Then fila(destino) = fuente(campo)
            Next
        End Sub

        ''' <summary>SQL Server's join through a link table that a "*Table Link Column…" line names: when a parameter asks
        ''' for a column named after the link, each row goes once for each of its links (the link table's rows that hold
        ''' the row's key), with the link's columns, those named taking the link's values and the others filling what the
        ''' row leaves NULL; a row with no link goes. False, the rows left as they are, when no parameter asks for them.</summary>
        Private Shared Function Enlaza(ByVal tabla As DataTable, ByVal resultado As DataTable, ByVal enlace As String, ByVal columnas As String(), ByVal parametros As Datos.GestorParametros) As Boolean
            Dim claves As String() = ClavesDe(tabla)
            If claves.Length <> 1 OrElse Not parametros.Values.Any(Function(p) p.Direction = ParameterDirection.Input AndAlso Convert.ToString(p.Value) <> String.Empty AndAlso
                                                                   columnas.Any(Function(c) Pide(NombreColumna(p), c))) Then Return False
            Dim vinculos As DataTable = CogeTabla(enlace)
            If Not vinculos.Columns.Contains(claves(0)) Then vinculos = vinculos.Clone()
            For Each campo As DataColumn In vinculos.Columns
                Columna(resultado, campo.ColumnName)
            Next
            Dim filas As List(Of Object()) = resultado.Rows.Cast(Of DataRow)().Select(Function(r) r.ItemArray).ToList()
            Dim clave As Integer = resultado.Columns(claves(0)).Ordinal
            resultado.Rows.Clear()
            For Each valores As Object() In filas
                For Each vinculo As DataRow In vinculos.Rows.Cast(Of DataRow)().Where(Function(r) Iguales(r(claves(0)), valores(clave)))
                    Dim fila As DataRow = resultado.Rows.Add(valores)
                    For Each campo As DataColumn In vinculos.Columns
                        If columnas.Contains(campo.ColumnName, StringComparer.OrdinalIgnoreCase) OrElse IsDBNull(fila(campo.ColumnName)) Then fila(campo.ColumnName) = vinculo(campo)
                    Next
                Next
            Next
            Return True
        End Function

        ''' <summary>Whether a parameter asks for a column as Filtros reads it: X, XExacto, and for IdX CadenaIdsX[NotIn], IdsX[NotIn].</summary>
        Private Shared Function Pide(ByVal parametro As String, ByVal columna As String) As Boolean
            Dim nombre As String = parametro
            If nombre.EndsWith("Exacto") Then nombre = nombre.Substring(0, nombre.Length - "Exacto".Length)
            For Each prefijo As String In {"CadenaIds", "Ids"}
                If nombre.StartsWith(prefijo) Then nombre = "Id" & nombre.Substring(prefijo.Length, nombre.Length - prefijo.Length - If(nombre.EndsWith("NotIn"), "NotIn".Length, 0))
            Next
            Return {columna, columna & "s", columna & "es"}.Contains(nombre, StringComparer.OrdinalIgnoreCase)
        End Function

        ''' <summary>A column that SQL Server's procedure gives as another of the row's own ("*Table X=Y"): X takes Y where the row leaves X NULL.</summary>
        Private Shared Sub Iguala(ByVal resultado As DataTable, ByVal columnas As String())
            Dim destino As DataColumn = Columna(resultado, columnas(0))
            If Not resultado.Columns.Contains(columnas(1)) Then Return
            For Each fila As DataRow In resultado.Rows
                If IsDBNull(fila(destino)) Then fila(destino) = fila(columnas(1))
            Next
        End Sub

        ''' <summary>The tables whose key is the one column given: the schema's, then the data's.</summary>
        Private Shared Function TablasDeClave(ByVal clave As String) As List(Of DataTable)
            Dim resultado As List(Of DataTable) = myEsquema.Where(Function(e) e.Value(0).EndsWith("(" & clave & ")", StringComparison.OrdinalIgnoreCase)).Select(Function(e) CogeTabla(e.Key)).ToList()
            resultado.AddRange(Tablas().Tables.Cast(Of DataTable)().Where(Function(t) Not resultado.Contains(t) AndAlso ClavesDe(t).Length = 1 AndAlso String.Equals(ClavesDe(t)(0), clave, StringComparison.OrdinalIgnoreCase)))
            Return resultado
        End Function
    End Class
End Namespace
