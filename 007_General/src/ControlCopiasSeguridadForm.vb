Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports System.Data.SqlClient

Public Class ControlCopiasSeguridadForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Private myDES As Recursos.Comun.Datos.TripleDESGenerator

    Public Overrides Sub PreInicializacion()

        'Clave y vector de inicialización del cifrado: los de ControlCopiasSeguridadModiForm, que cifra los datos de conexión
        Dim key As Byte() = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
        Dim iv As Byte() = {1, 2, 3, 4, 5, 6, 7, 8}
        ' If this constructor throws, the error is only logged and myDES stays Nothing, so the
        ' Decrypt calls in DespuesCargarDatos throw and its outer handler stops processing the
        ' remaining rows.
        Try
            myDES = New Recursos.Comun.Datos.TripleDESGenerator(key, iv)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Per-row result of the backup check, stored as Int32 in the added "Estado" column; PintaGrid
    ''' maps each value to one legend colour, and Conectado means the server answered but no
    ''' recent-backup verdict was reached.
    ''' </summary>
    Private Enum Estado
        Erroneo = 0
        Conectado = 1
        CopiaAntigua = 2
        CopiaActual = 3
    End Enum

    ''' <summary>
    ''' After the base registration runs, each toolbar button keeps the handler for its action in
    ''' its Tag.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()

        MyBase.EstablecerManejadoresAcciones()
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    ''' <summary>
    ''' Every action type, whatever tipoAccion is, gets a new ControlCopiasSeguridadModiForm.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20

        Dim formModi As GalvaraFormModi20

        formModi = New ControlCopiasSeguridadModiForm()
        Return formModi

    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    ''' <summary>
    ''' Returns Nothing for any id, so no single record is loaded here.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object

        Return Nothing

    End Function

    ''' <summary>
    ''' After the grid data loads, each row is checked live: decrypted credentials open a
    ''' connection, msdb gives the newest backup of the row's database, and Estado and Fecha are
    ''' filled in before the grid is coloured.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()

        Dim conn As SqlConnection
        Dim connString As String
        Dim cmd As SqlCommand
        Dim reader As SqlDataReader
        Dim row As DataRow
        ' TOP 1 with ORDER BY backup_finish_date DESC returns only the newest backup; the join on
        ' media_set_id links each media family to its backup set, filtered by device_type = 2 and
        ' the database name.
        Dim Query As String = "SELECT TOP 1 physical_device_name AS Nombre, backup_finish_date as Fecha " & _
                                "FROM msdb.dbo.backupmediafamily backupmediafamily " & _
                                    "INNER JOIN msdb.dbo.backupset backupset " & _
                                        "ON backupmediafamily.media_set_id = backupset.media_set_id " & _
                                "WHERE (backupmediafamily.device_type = 2) AND (backupset.database_name = @BaseDatos) " & _
                                "ORDER BY backup_finish_date DESC"
        Dim fechaCopia As DateTime
        Try
            If myDataTable IsNot Nothing Then
                ' Both columns are added on every call, so they must not already exist: a
                ' duplicate name makes Add throw and the outer handler then skips every row.
                myDataTable.Columns.Add(New DataColumn("Estado", Type.GetType("System.Int32")))
                myDataTable.Columns.Add(New DataColumn("Fecha", Type.GetType("System.DateTime")))
                uxColumnFecha.DataPropertyName = "Fecha"
                For Each row In Me.myDataTable.Rows
                    ' The data source is "server,port"; for server SRV with a null port,
                    ' Datos.IsNullOrNothing supplies 1433 and gives "SRV,1433". The 5-second
                    ' timeout bounds the wait for each unreachable server.
                    connString = (New SqlConnectionStringBuilder() With { _
                        .UserID = myDES.Decrypt(CStr(row(uxColumnUsuario.DataPropertyName))), _
                        .DataSource = CStr(row(uxColumnServidor.DataPropertyName)) & "," & _
                            CStr(Datos.IsNullOrNothing(row(uxColumnPuerto.DataPropertyName), 1433)), _
                        .Password = myDES.Decrypt(CStr(row(uxColumnPassword.DataPropertyName))), _
                        .ConnectTimeout = 5}).ConnectionString
                    conn = New SqlConnection(connString)
                    ' Open failures are swallowed on purpose; the connection state checked next
                    ' decides whether the row is marked Erroneo.
                    Try
                        'Intentamos abrir una conexión con el servidor de SQL que existe en la base de datos
                        conn.Open()
                    Catch
                    End Try

                    If conn.State = ConnectionState.Open Then
                        row("Estado") = Estado.Conectado
                        'Establecida la conexión, podemos comprobar cuando se realizó el último backup completo
                        Try
                            cmd = New SqlCommand(Query, conn)
                            cmd.Parameters.AddWithValue("BaseDatos", row(uxColumnBaseDatos.DataPropertyName))
                            ' Caps the msdb query at 10 seconds so a slow server does not stall
                            ' the loop.
                            cmd.CommandTimeout = 10
                            reader = cmd.ExecuteReader()

                            ' If no backup row is found, Estado stays Conectado and Fecha stays
                            ' DBNull.
                            If reader IsNot Nothing Then
                                If reader.Read Then
                                    'Tenemos la fecha de la última copia de seguridad
                                    fechaCopia = CDate(reader("Fecha"))
                                    ' Example: a backup finished five days before today gives
                                    ' DateDiff 5, which is over 3, so the row becomes
                                    ' CopiaAntigua; 3 or fewer days gives CopiaActual.
                                    row("Fecha") = fechaCopia
                                    'Ahora hay que comprobar que es reciente
                                    If (DateDiff(DateInterval.Day, fechaCopia, Today) > 3) Then
                                        'La copia es antigua
                                        row("Estado") = Estado.CopiaAntigua
                                    Else
                                        'La copia es actual
                                        row("Estado") = Estado.CopiaActual
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            ' A query or read failure is only logged, so the row keeps Estado
                            ' Conectado.
                            ControlErrores.Log(ex, Me)
                        End Try
                    Else
                        row("Estado") = Estado.Erroneo
                    End If
                    ' The connection is closed whether or not the query succeeded, so a connection
                    ' is not left open after each row.
                    If conn.State <> ConnectionState.Closed Then
                        conn.Close()
                    End If
                Next
                ' Colouring runs once, after every row has its Estado.
                PintaGrid()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Deletion is always allowed, with no extra check.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        Return True

    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    ''' <summary>
    ''' Paints each grid row's background with the colour of the legend picture box that matches its
    ''' Estado.
    ''' </summary>
    Private Sub PintaGrid()

        Dim row As DataGridViewRow
        Dim view As DataRowView
        Dim estadoConexion As Integer

        Try
            ' Suspending layout avoids a redraw for every painted row until ResumeLayout.
            uxgrd.SuspendLayout()
            For Each row In uxgrd.Rows
                view = CType(row.DataBoundItem, DataRowView)
                ' Relies on DespuesCargarDatos having set Estado on every bound row; a DBNull here
                ' would make CInt throw, which is logged and stops the painting.
                estadoConexion = CInt(view("Estado"))
                Select Case estadoConexion
                    Case Estado.Erroneo
                        ControlUX.PintarFilaGrid(row, uxPictureBoxNoComprobado.BackColor, ControlUX.TipoColor.Fondo)
                    Case Estado.Conectado
                        ControlUX.PintarFilaGrid(row, uxPictureBoxComprobado.BackColor, ControlUX.TipoColor.Fondo)
                    Case Estado.CopiaActual
                        ControlUX.PintarFilaGrid(row, uxPictureBoxActualizada.BackColor, ControlUX.TipoColor.Fondo)
                    Case Estado.CopiaAntigua
                        ControlUX.PintarFilaGrid(row, uxPictureBoxDesactualizada.BackColor, ControlUX.TipoColor.Fondo)
                End Select
            Next
            uxgrd.ResumeLayout()
            ' Gives the grid focus once painting is done.
            uxgrd.Select()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

End Class
