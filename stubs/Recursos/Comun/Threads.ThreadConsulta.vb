Namespace Comun.Threads
    ''' <summary>Runs a procedure on a background thread; back on the form's thread it loads the rows into
    ''' its grid, updates its bar and label and raises FinBusqueda.</summary>
    Public Class ThreadConsulta

        ' Every name of "not running" shares one value.
        Public Enum EstadoThread
            Ocioso
            Detenido = Ocioso
            Inactivo = Ocioso
            Libre = Ocioso
            NoCreado = Ocioso
            NoEjecutado = Ocioso
            Sin_Ejecutar = Ocioso
            Consultando
        End Enum

        Public Event InicioBusqueda As EventHandler
        Public Event FinBusqueda As EventHandler

        Private ReadOnly myFormulario As Control
        Private myEstado As EstadoThread = EstadoThread.Ocioso

        Public Property NombreProcedimiento As String
        Public Property DataTable As DataTable
        Public Property GestorParametros As New Datos.GestorParametros
        Public Property DataGridView As DataGridView
        ''' <summary>A button (or tool strip button) disabled while the query runs.</summary>
        Public Property Button As Object
        Public Property ToolStripProgressBar As ToolStripProgressBar
        Public Property ToolStripStatusLabel As ToolStripStatusLabel
        Public Property FormatearColumnas As Boolean
        Public Property TiempoEspera As Integer = Conexion.TiempoEspera
        ''' <summary>The error of the last run, if it failed.</summary>
        Public Property UltimoError As Exception

        Public Sub New(ByVal formulario As Control, ByVal procedimiento As String, ByVal tabla As DataTable)
            myFormulario = formulario
            NombreProcedimiento = procedimiento
            DataTable = tabla
        End Sub

        Public ReadOnly Property Estado As EstadoThread
            Get
                Return myEstado
            End Get
        End Property

        ''' <summary>Starts the query, unless one is already running.</summary>
        Public Sub Ejecuta()
            If myEstado = EstadoThread.Consultando Then Return
            myEstado = EstadoThread.Consultando
            If Button IsNot Nothing Then Button.Enabled = False
            If ToolStripProgressBar IsNot Nothing Then ToolStripProgressBar.Value = ToolStripProgressBar.Minimum
            RaiseEvent InicioBusqueda(Me, EventArgs.Empty)
            Dim parametros As Datos.GestorParametros = If(GestorParametros, New Datos.GestorParametros)
            Dim hilo As New Threading.Thread(Sub() Consulta(parametros))
            hilo.IsBackground = True
            hilo.Start()
        End Sub

        ''' <summary>Runs the query on the caller's thread, raising InicioBusqueda and FinBusqueda as Ejecuta does.</summary>
        Public Sub EjecutaSincrono()
            If myEstado = EstadoThread.Consultando Then Return
            myEstado = EstadoThread.Consultando
            RaiseEvent InicioBusqueda(Me, EventArgs.Empty)
            Dim resultado As DataTable = Nothing
            Dim fallo As Exception = Nothing
            Try
                resultado = Datos.Select(NombreProcedimiento, If(GestorParametros, New Datos.GestorParametros))
            Catch ex As Exception
                fallo = ex
            End Try
            Termina(resultado, fallo)
        End Sub

        Private Sub Consulta(ByVal parametros As Datos.GestorParametros)
            Dim resultado As DataTable = Nothing
            Dim fallo As Exception = Nothing
            Try
                resultado = Datos.Select(NombreProcedimiento, parametros)
            Catch ex As Exception
                fallo = ex
            End Try
            If myFormulario IsNot Nothing AndAlso myFormulario.IsHandleCreated AndAlso Not myFormulario.IsDisposed Then
                Try
                    myFormulario.BeginInvoke(New Action(Sub() Termina(resultado, fallo)))
                    Return
                Catch ex As InvalidOperationException
                End Try
            End If
            Termina(resultado, fallo)
        End Sub

        Private Sub Termina(ByVal resultado As DataTable, ByVal fallo As Exception)
            UltimoError = fallo
            If resultado IsNot Nothing Then DataTable = resultado
            Try
                If fallo Is Nothing AndAlso DataGridView IsNot Nothing Then ControlUX.CargaGrid(DataTable, DataGridView, FormatearColumnas)
                If ToolStripProgressBar IsNot Nothing Then ToolStripProgressBar.Value = ToolStripProgressBar.Maximum
                If ToolStripStatusLabel IsNot Nothing Then ToolStripStatusLabel.Text = String.Format("Mostrando {0} registro(s)", If(DataTable Is Nothing, 0, DataTable.Rows.Count))
            Finally
                If Button IsNot Nothing Then Button.Enabled = True
                myEstado = EstadoThread.Ocioso
            End Try
            If fallo IsNot Nothing Then ControlErrores.LogModulo(fallo, myFormulario)
            RaiseEvent FinBusqueda(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
