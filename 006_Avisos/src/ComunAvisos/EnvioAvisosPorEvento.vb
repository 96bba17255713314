' Builds the parameter set for sending notices triggered by an event and runs it in one of three
' ways: the overridden ProcesarInterno step, a test send (PruebaEnvio), or an HTML preview
' (Previsualizar). The inputs are held as properties, and each private Establecer method turns one
' of them into a named parameter on the inherited GestorParametros. Each of these methods adds
' nothing when its value is unset (Nothing, empty, False or zero). PruebaEnvio and Previsualizar
' start from a new GestorParametros, so earlier parameters never carry over, and both force the
' test flag on before running the send procedure. Preview files go to a temporary folder and are
' deleted when the program opened for them exits.
Imports System.Windows.Forms
Imports Recursos.Comun

Namespace ComunAvisos
Public Class EnvioAvisosPorEvento
    Inherits EnvioAvisos

    Private _CadenaIdsAvisos As String
    Private _CadenaIdsTipoAvisoPorEvento As String
    ''' <summary>
    ''' Starts as an empty instance, so EstablecerParametrosProcedimientoSql adds its text form
    ''' unless a caller sets this to Nothing.
    ''' </summary>
    Private _ParametrosProcedimientoSql As New Recursos.Comun.Datos.GestorParametros
    ''' <summary>
    ''' Date and time are optional and passed as separate parameters; either one is skipped while it
    ''' has no value.
    ''' </summary>
    Private _EnviarAPartirDeFecha As Nullable(Of Date)
    Private _EnviarAPartirDeHora As Nullable(Of Date)
    ''' <summary>
    ''' Zero means no custom value: the fund id here and the sender id below are only added as
    ''' parameters when non-zero.
    ''' </summary>
    Private _IdFondoPersonalizado As Integer
    Private _IdRemitentePersonalizado As Integer
    Private _Prueba As Boolean
    Private _DestinatarioPruebaEnvio As String
    ''' <summary>
    ''' Nothing and an empty list both leave out the attachment parameter.
    ''' </summary>
    Private _ArchivosAdjuntos As List(Of ArchivoAdjunto)

    Public Property CadenaIdsAvisos() As String
        Get
            Return _CadenaIdsAvisos
        End Get
        Set(ByVal value As String)
            _CadenaIdsAvisos = value
        End Set
    End Property

    Public Property CadenaIdsTipoAvisoPorEvento() As String
        Get
            Return _CadenaIdsTipoAvisoPorEvento
        End Get
        Set(ByVal value As String)
            _CadenaIdsTipoAvisoPorEvento = value
        End Set
    End Property

    Public Property ParametrosProcedimientoSql() As Recursos.Comun.Datos.GestorParametros
        Get
            Return _ParametrosProcedimientoSql
        End Get
        Set(ByVal value As Recursos.Comun.Datos.GestorParametros)
            _ParametrosProcedimientoSql = value
        End Set
    End Property

    Public Property EnviarAPartirDeFecha() As Nullable(Of Date)
        Get
            Return _EnviarAPartirDeFecha
        End Get
        Set(ByVal value As Nullable(Of Date))
            _EnviarAPartirDeFecha = value
        End Set
    End Property

    Public Property EnviarAPartirDeHora() As Nullable(Of Date)
        Get
            Return _EnviarAPartirDeHora
        End Get
        Set(ByVal value As Nullable(Of Date))
            _EnviarAPartirDeHora = value
        End Set
    End Property

    Public Property IdFondoPersonalizado() As Integer
        Get
            Return _IdFondoPersonalizado
        End Get
        Set(ByVal value As Integer)
            _IdFondoPersonalizado = value
        End Set
    End Property

    Public Property IdRemitentePersonalizado() As Integer
        Get
            Return _IdRemitentePersonalizado
        End Get
        Set(ByVal value As Integer)
            _IdRemitentePersonalizado = value
        End Set
    End Property


    Public Property Prueba() As Boolean
        Get
            Return _Prueba
        End Get
        Set(ByVal value As Boolean)
            _Prueba = value
        End Set
    End Property

    Public Property DestinatarioPruebaEnvio() As String
        Get
            Return _DestinatarioPruebaEnvio
        End Get
        Set(ByVal value As String)
            _DestinatarioPruebaEnvio = value
        End Set
    End Property

    Public Property ArchivosAdjuntos() As List(Of ArchivoAdjunto)
        Get
            Return _ArchivosAdjuntos
        End Get
        Set(ByVal value As List(Of ArchivoAdjunto))
            _ArchivosAdjuntos = value
        End Set
    End Property


    Private Sub EstablecerParametrosProcedimientoSql()
        Try
            If ParametrosProcedimientoSql IsNot Nothing Then
                ' The whole parameter manager is flattened to one string through ToString and
                ' passed as a single parameter.
                GestorParametros.Add("@ParametrosProcedimientoSQL", ParametrosProcedimientoSql.ToString)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Private Sub EstablecerArchivosAdjuntos()
        Dim CadenaIds As String = String.Empty
        Try
            If ArchivosAdjuntos IsNot Nothing Then
                ' Each id is prefixed by a comma, then the leading comma is cut off: ids 5 and 8
                ' give ",5,8" and then "5,8".
                For Each ArchivoAdjunto As ArchivoAdjunto In ArchivosAdjuntos
                    CadenaIds += "," & ArchivoAdjunto.IdArchivo
                Next

                ' An empty list leaves CadenaIds empty, so no parameter is added and Right is
                ' never called with a negative length.
                If Not String.IsNullOrEmpty(CadenaIds) Then
                    GestorParametros.Add("@CadenaIdsArchivosAdjuntosAdicionales", Right(CadenaIds, CadenaIds.Length - 1))
                End If
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Private Sub EstablecerFechaHoraEnvio()
        Try
            ' Each part is checked on its own, so a date without a time, or a time without a date,
            ' is passed alone.
            If EnviarAPartirDeFecha IsNot Nothing Then
                GestorParametros.Add("@EnviarAPartirDeFecha", EnviarAPartirDeFecha)
            End If
            If EnviarAPartirDeHora IsNot Nothing Then
                GestorParametros.Add("@EnviarAPartirDeHora", EnviarAPartirDeHora)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Private Sub EstablecerFondoPersonalizado()
        Try
            If Me.IdFondoPersonalizado <> 0 Then
                GestorParametros.Add("@IdFondoPersonalizado", Me.IdFondoPersonalizado)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Private Sub EstablecerRemitentePersonalizado()
        Try
            If Me.IdRemitentePersonalizado <> 0 Then
                GestorParametros.Add("@IdRemitentePersonalizado", Me.IdRemitentePersonalizado)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Private Sub EstablecerPruebaEnvio()
        Try
            If Prueba Then GestorParametros.Add("@Prueba", 1)
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Private Sub EstablecerDestinatarioPrueba()
        Try
            If Not String.IsNullOrEmpty(DestinatarioPruebaEnvio) Then
                GestorParametros.Add("@DestinatarioPruebaEnvio", DestinatarioPruebaEnvio)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each Establecer method has its own handler, so a step that fails is logged and the following
    ''' steps still run.
    ''' </summary>
    Protected Overrides Sub ProcesarInterno()
        Try
            EstablecerTipoEjecucion(DatosAvisos.TiposEjecucion.PorEvento)
            EstablecerIdsAvisos(CadenaIdsAvisos, CadenaIdsTipoAvisoPorEvento)
            EstablecerArchivosAdjuntos()
            EstablecerParametrosProcedimientoSql()
            EstablecerFechaHoraEnvio()
            EstablecerPruebaEnvio()
            EstablecerDestinatarioPrueba()

            EstablecerFondoPersonalizado()
            EstablecerRemitentePersonalizado()
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Protected Overrides Function ValidarDatos() As Boolean
        Try
            ' Validity depends only on the two id strings; an exception counts as invalid.
            Return ValidarDatosBase(CadenaIdsAvisos, CadenaIdsTipoAvisoPorEvento)
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends a test copy after the user confirms. If confirmation is refused it exits with the
    ''' cursor untouched; if validation fails the cursor is reset first.
    ''' </summary>
    Public Sub PruebaEnvio()
        Try


            If Not EnvioConfirmado() Then Exit Try
            CambiarCursor(Cursors.WaitCursor)
            If Not DatosValidos() Then CambiarCursor(Cursors.Default) : Exit Try

            ' A fresh parameter manager keeps parameters from an earlier run from being sent
            ' again. Unlike ProcesarInterno, this adds EstablecerIntentoInicioEnvio and no
            ' send-from date or time.
            GestorParametros = New Recursos.Comun.Datos.GestorParametros
            EstablecerTipoEjecucion(DatosAvisos.TiposEjecucion.PorEvento)
            EstablecerIdsAvisos(CadenaIdsAvisos, CadenaIdsTipoAvisoPorEvento)
            EstablecerIntentoInicioEnvio()

            EstablecerArchivosAdjuntos()
            EstablecerParametrosProcedimientoSql()
            EstablecerFondoPersonalizado()
            EstablecerRemitentePersonalizado()

            ' The test flag is forced on just for the call that adds @Prueba, then restored, so
            ' the caller's Prueba property is unchanged afterwards.
            Dim PruebaOriginal As Boolean = Prueba
            Prueba = True
            EstablecerPruebaEnvio()
            Prueba = PruebaOriginal
            EstablecerDestinatarioPrueba()
            EjecutarProcedimientoAlmacenadoEnvio()
            CambiarCursor(Cursors.Default)
            ' On a failed send the summary and completion event are skipped; the cursor has
            ' already been reset.
            If bEnvioFallido Then Exit Try
            MostrarResumen()
            OnFinProcesado()
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
            CambiarCursor(Cursors.Default)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the send procedure in test mode and opens each resulting notice text for viewing,
    ''' changing the cursor only when a Form is attached.
    ''' </summary>
    Public Sub Previsualizar()
        Try
            If Me.Form IsNot Nothing Then
                Me.Form.Cursor = Cursors.WaitCursor
            End If

            If Not DatosValidos() Then
                If Me.Form IsNot Nothing Then Me.Form.Cursor = Cursors.Default
                Exit Try
            End If

            ' Like PruebaEnvio it starts from a new parameter set, but it adds no attachments,
            ' custom sender or test recipient.
            GestorParametros = New Recursos.Comun.Datos.GestorParametros
            EstablecerTipoEjecucion(DatosAvisos.TiposEjecucion.PorEvento)
            EstablecerIdsAvisos(CadenaIdsAvisos, CadenaIdsTipoAvisoPorEvento)
            EstablecerIntentoInicioEnvio()
            EstablecerParametrosProcedimientoSql()
            EstablecerFondoPersonalizado()


            Dim PruebaOriginal As Boolean = Prueba
            Prueba = True
            EstablecerPruebaEnvio()
            Prueba = PruebaOriginal
            EjecutarProcedimientoAlmacenadoEnvio()

            ' Records are looked up by CadenaIdsRegistroAvisoGenerados after the send procedure
            ' has run; a Nothing table opens nothing.
            Dim Tabla As Data.DataTable = Recursos.Comun.Datos.Select("up_av_RegistroAvisos_Select_Actualizado", "@CadenaIdsRegistroAviso", CadenaIdsRegistroAvisoGenerados)

            If Tabla IsNot Nothing Then
                For Each Fila As DataRow In Tabla.Rows
                    ' Each row gets its own file in the temporary folder, named by a timestamp;
                    ' the text is normalized to NFKC and written as UTF-16.
                    Dim RutaFichero As String = Recursos.Comun.WindowsAPI.CogerCarpetaTemporalGalvara & "\" & Recursos.Comun.Datos.GenerarTimeStamp() & ".html"
                    System.IO.File.WriteAllText(RutaFichero, CType(Fila("Texto"), String).Normalize(System.Text.NormalizationForm.FormKC), System.Text.Encoding.Unicode)

                    Dim myProcess As New Process
                    myProcess.StartInfo.FileName = RutaFichero

                    ' Associate the Exited event with the 
                    ' myProcess_Exited event handler. 
                    myProcess.EnableRaisingEvents = True
                    ' The handler deletes the file once the opened process exits, which requires
                    ' EnableRaisingEvents to be set before Start.
                    AddHandler myProcess.Exited, AddressOf myProcess_Exited
                    myProcess.Start()
                Next

            End If

            If Me.Form IsNot Nothing Then
                Me.Form.Cursor = Cursors.Default
            End If
            OnFinProcesado()

        Catch ex As Exception
            ControlErrores.LogModulo(ex)
            If Me.Form IsNot Nothing Then
                Me.Form.Cursor = Cursors.Default
            End If
        End Try
    End Sub

    Private Sub myProcess_Exited(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The path is read from StartInfo before Dispose, then the file is removed; a delete
            ' that fails, such as on a file still in use, is logged rather than thrown.
            Dim Process As Process = CType(sender, Process)
            Dim RutaFichero As String = Process.StartInfo.FileName
            Process.Dispose()
            System.IO.File.Delete(RutaFichero)
        Catch ex As Exception
            ControlErrores.LogModulo(ex)
        End Try
    End Sub

End Class
End Namespace
