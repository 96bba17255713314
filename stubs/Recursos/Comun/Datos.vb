Imports System.Data.SqlClient

Namespace Comun
    ''' <summary>Data access: every call runs a stored procedure, on SQL Server when the start's
    ''' connection string is set, else on the stand-in database (BaseDatosSustituta).</summary>
    Partial Public Module Datos

        ''' <summary>Parameters of a procedure call, by name.</summary>
        Public Class GestorParametros
            Inherits Dictionary(Of String, SqlParameter)
            Implements IDisposable

            Public Sub New()
                MyBase.New(StringComparer.OrdinalIgnoreCase)
            End Sub

            Public Overloads Function Add(ByVal nombre As String, ByVal valor As Object) As SqlParameter
                Return Add(nombre, valor, ParameterDirection.Input)
            End Function

            Public Overloads Function Add(ByVal nombre As String, ByVal valor As Object, ByVal direccion As ParameterDirection) As SqlParameter
                Dim p As New SqlParameter(nombre, If(valor, DBNull.Value))
                p.Direction = direccion
                If direccion <> ParameterDirection.Input AndAlso valor IsNot Nothing AndAlso Not TypeOf valor Is String Then p.DbType = DbType.Int32
                Me(nombre) = p
                Return p
            End Function

            Public Overloads Function Add(ByVal nombre As String, ByVal valor As Object, ByVal tipo As SqlDbType) As SqlParameter
                Dim p As SqlParameter = Add(nombre, valor)
                p.SqlDbType = tipo
                Return p
            End Function

            Public Overloads Function Add(ByVal nombre As String, ByVal valor As Object, ByVal tipo As SqlDbType, ByVal tamaño As Integer, ByVal direccion As ParameterDirection) As SqlParameter
                Dim p As SqlParameter = Add(nombre, valor, direccion)
                p.SqlDbType = tipo
                p.Size = tamaño
                Return p
            End Function

            Public Function Clonar() As GestorParametros
                Dim copia As New GestorParametros
                For Each p As SqlParameter In Values
                    copia(p.ParameterName) = CType(CType(p, ICloneable).Clone(), SqlParameter)
                Next
                Return copia
            End Function

            ''' <summary>Ends a Using block: the parameters are let go.</summary>
            Public Sub Dispose() Implements IDisposable.Dispose
                Clear()
            End Sub

            Public Overrides Function ToString() As String
                Return String.Join(", ", Values.Select(Function(p) p.ParameterName & "=" & Convert.ToString(p.Value)))
            End Function
        End Class

        ''' <summary>Builds the parameters of a call from a GestorParametros or from name/value pairs.</summary>
        Private Function CogeParametros(ByVal valores() As Object) As GestorParametros
            If valores IsNot Nothing AndAlso valores.Length = 1 AndAlso TypeOf valores(0) Is GestorParametros Then
                Return CType(valores(0), GestorParametros)
            End If
            Dim gestor As New GestorParametros
            If valores IsNot Nothing Then
                For i As Integer = 0 To valores.Length - 2 Step 2
                    gestor.Add(CStr(valores(i)), valores(i + 1))
                Next
            End If
            Return gestor
        End Function

        Private Function Ejecuta(ByVal procedimiento As String, ByVal parametros As GestorParametros) As DataTable
            If String.IsNullOrEmpty(GLOBAL_Conexion.CadenaConexion) Then
                Return BaseDatosSustituta.Ejecuta(procedimiento, parametros)
            End If
            Dim tabla As New DataTable
            EjecutaEnServidor(procedimiento, parametros, Sub(da) da.Fill(tabla))
            Return tabla
        End Function

        ''' <summary>Runs a procedure on SQL Server; rellena fills the caller's table or data set from the adapter.</summary>
        Private Sub EjecutaEnServidor(ByVal procedimiento As String, ByVal parametros As GestorParametros, ByVal rellena As Action(Of SqlDataAdapter))
            Using cn As SqlConnection = GLOBAL_Conexion.CogeConexion(), cmd As New SqlCommand(procedimiento, cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandTimeout = TiempoEspera
                For Each p As SqlParameter In parametros.Values
                    cmd.Parameters.Add(p)
                Next
                Using da As New SqlDataAdapter(cmd)
                    rellena(da)
                End Using
                cmd.Parameters.Clear()
            End Using
        End Sub

        ''' <summary>Runs a procedure and returns its rows.</summary>
        Public Function [Select](ByVal procedimiento As String, ByVal ParamArray valores() As Object) As DataTable
            Return Ejecuta(procedimiento, CogeParametros(valores))
        End Function

        ''' <summary>Runs a procedure and returns its first row, or Nothing.</summary>
        Public Function SelectRegistro(ByVal procedimiento As String, ByVal ParamArray valores() As Object) As DataRow
            Dim tabla As DataTable = [Select](procedimiento, valores)
            Return If(tabla.Rows.Count > 0, tabla.Rows(0), Nothing)
        End Function

        ''' <summary>Runs a procedure; returns the value of its output parameter, if any.</summary>
        Public Function Execute(ByVal procedimiento As String, ByVal ParamArray valores() As Object) As Object
            Dim parametros As GestorParametros = CogeParametros(valores)
            Ejecuta(procedimiento, parametros)
            Dim salida As SqlParameter = parametros.Values.FirstOrDefault(Function(p) p.Direction <> ParameterDirection.Input)
            Return If(salida Is Nothing, Nothing, salida.Value)
        End Function

        ''' <summary>Runs a procedure; a failure is logged, and shown to the user only when mostrarError.</summary>
        Public Function Execute(ByVal procedimiento As String, ByVal parametros As GestorParametros, ByVal mostrarError As Boolean) As Object
            Try
                Return Execute(procedimiento, parametros)
            Catch ex As Exception
                ControlErrores.Log(ex, procedimiento, mostrarError)
                Return Nothing
            End Try
        End Function

        ' True when the value is Nothing or DBNull.
        Public Function IsNullOrNothing(ByVal valor As Object) As Boolean
            Return valor Is Nothing OrElse IsDBNull(valor)
        End Function

        ' The value, or the default when it is Nothing or DBNull.
        Public Function IsNullOrNothing(ByVal valor As Object, ByVal porDefecto As Object) As Object
            Return If(IsNullOrNothing(valor), porDefecto, valor)
        End Function

        Public Function IsNull(ByVal valor As Object, ByVal porDefecto As Object) As Object
            Return IsNullOrNothing(valor, porDefecto)
        End Function

        Public Function IsNullOrNothingOrEmpty(ByVal valor As Object) As Boolean
            Return IsNullOrNothing(valor) OrElse (TypeOf valor Is String AndAlso CStr(valor) = String.Empty)
        End Function

        ''' <summary>True when the row has no such column or its value there is null or empty.</summary>
        Public Function IsNullOrNothingOrEmpty(ByVal fila As DataRow, ByVal columna As String) As Boolean
            Return fila Is Nothing OrElse Not fila.Table.Columns.Contains(columna) OrElse IsNullOrNothingOrEmpty(fila(columna))
        End Function

        Public Function IsNullOrNothingOrEmpty(ByVal valor As Object, ByVal porDefecto As Object) As Object
            Return If(IsNullOrNothingOrEmpty(valor), porDefecto, valor)
        End Function

        ''' <summary>True when valor lies between minimo and maximo, both included.</summary>
        Public Function Between(ByVal valor As Object, ByVal minimo As Object, ByVal maximo As Object) As Boolean
            Return valor >= minimo AndAlso valor <= maximo
        End Function

        Public Function CogeTextoSinNulos(ByVal valor As Object) As String
            Return If(valor Is Nothing OrElse IsDBNull(valor), String.Empty, valor.ToString())
        End Function
    End Module
End Namespace
