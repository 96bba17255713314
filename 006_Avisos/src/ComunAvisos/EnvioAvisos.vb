Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Threads
Imports System.Data.SqlClient
Imports System.Windows.Forms

Namespace ComunAvisos
  ''' <summary>
  ''' Base class for sending avisos. Procesar runs a fixed sequence: subclasses supply validation
  ''' and parameters, and this class runs up_av_EnviarAvisos and handles the UI around it.
  ''' </summary>
  Public MustInherit Class EnvioAvisos

#Region " Declaraciones "

    ''' <summary>
    ''' Filled from the output parameter of up_av_EnviarAvisos; it stays Nothing until a run sets
    ''' it.
    ''' </summary>
    Private sCadenaIdsRegistroAvisoGenerados As String
    Private myGestorParametros As Datos.GestorParametros
    ''' <summary>
    ''' Set by EjecutarProcedimientoAlmacenadoEnvio and read by Procesar to skip the summary and the
    ''' event. It is protected, so subclasses can check it too.
    ''' </summary>
    Protected bEnvioFallido As Boolean

#End Region

#Region " Propiedades "

    Public Property PedirConfirmacion As Boolean = True
    Public Property MostrarMensajeResumen As Boolean = True

    ''' <summary>
    ''' Used only for cursor changes; when it is Nothing, CambiarCursor does nothing.
    ''' </summary>
    Public Property Form As Form

    Public Property IntentarIniciarEnvioRegistros As Boolean = True
    Public Property ValidarDatosAntesDelEnvio As Boolean = True

    ''' <summary>
    ''' Obtiene la cadena con los Ids de los Registros de Aviso generados para el envío
    ''' </summary>
    ''' <value>Cadena con los Ids de los Registros de Aviso generados para el envío</value>
    ''' <returns>Una cadena</returns>
    Public ReadOnly Property CadenaIdsRegistroAvisoGenerados As String
      Get
        Return sCadenaIdsRegistroAvisoGenerados
      End Get
    End Property

    ''' <summary>
    ''' Replaced with a new instance on each Procesar, before ProcesarInterno, so parameters never
    ''' carry over between runs. The Establecer helpers fail and log if called before it exists.
    ''' </summary>
    Protected Property GestorParametros As GestorParametros

#End Region

#Region " Constructor "

    Protected Sub New()
    End Sub

#End Region

#Region " Costantes "

#End Region

#Region " Eventos "

    Public Event FinProcesado(ByVal sender As Object, ByVal e As EventArgs)

#End Region

#Region " Delegados "

#End Region

#Region " Propiedades sombreables "

#End Region

#Region " Métodos públicos "

    ''' <summary>
    ''' Order matters: confirmation comes before the wait cursor, validation comes before any
    ''' parameters exist, and ProcesarInterno runs before the send flag and the stored procedure so
    ''' that all parameters are in place. SQL error 22022 is not counted as a failure, so the
    ''' summary and FinProcesado still follow it.
    ''' </summary>
    Public Sub Procesar()

      Try

        If Not EnvioConfirmado() Then Exit Sub

        CambiarCursor(Cursors.WaitCursor)

        If Not DatosValidos() Then
          CambiarCursor(Cursors.Default)
          Exit Sub
        End If

        GestorParametros = New GestorParametros

        ProcesarInterno()

        EstablecerIntentoInicioEnvio()

        EjecutarProcedimientoAlmacenadoEnvio()

        CambiarCursor(Cursors.Default)

        ' On failure the cursor has already been restored, and neither the summary nor
        ' FinProcesado happens.
        If bEnvioFallido Then Exit Sub

        MostrarResumen()

        OnFinProcesado()

      Catch ex As Exception

        ' The cursor is reset here too, because an exception can be thrown while the wait cursor
        ' is set.
        ControlErrores.LogModulo(ex)
        CambiarCursor(Cursors.Default)

      End Try

    End Sub

#End Region

#Region " Métodos protegidos "

    Protected Function EnvioConfirmado() As Boolean

      Try

        ' AndAlso means the dialog appears only when PedirConfirmacion is True; only a No answer
        ' stops the send.
        If PedirConfirmacion AndAlso MsgBox("¿Confirma que desea realizar el envío?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.No Then
          Return False
        End If

        Return True

      Catch ex As Exception
        ControlErrores.LogModulo(ex, Me)

        Return False
      End Try


    End Function

    Protected Function DatosValidos() As Boolean

      Try

        ' The subclass's ValidarDatos runs only when ValidarDatosAntesDelEnvio is True. An
        ' exception inside it is treated as invalid data.
        If ValidarDatosAntesDelEnvio AndAlso Not ValidarDatos() Then Return False

        Return True

      Catch ex As Exception
        ControlErrores.LogModulo(ex, Me)
        Return False
      End Try
      
    End Function

    Protected Sub EjecutarProcedimientoAlmacenadoEnvio()

      Try

        bEnvioFallido = False

        ' Sent as an empty InputOutput VarChar(8000) so the procedure can write back the generated
        ' ids, which are read back after Execute.
        GestorParametros.Add("@CadenaIdsRegistroAvisoGenerados", string.empty, SqlDbType.VarChar, 8000, ParameterDirection.InputOutput)

        Datos.Execute("up_av_EnviarAvisos", GestorParametros)

        sCadenaIdsRegistroAvisoGenerados = IsNull(GestorParametros.Item("@CadenaIdsRegistroAvisoGenerados").Value, string.empty)

      Catch ex As SqlException
        ' si el job ya esta en ejecucion se va un error controlando que no se desactive la excepcion
        ControlErrores.LogModulo(ex, Iif(ex.Number = 22022, False, True))
        ' Only 22022 leaves bEnvioFallido False; any other SQL error or other exception marks the
        ' send as failed.
        bEnvioFallido = (ex.Number <> 22022)
      Catch ex As Exception
        ControlErrores.LogModulo(ex)
        bEnvioFallido = True
      End Try
      
    End Sub

    Protected Sub MostrarResumen()

      Try
        If MostrarMensajeResumen Then
          MsgBox("Se ha iniciado el proceso de envío.", MsgBoxStyle.Information, "Información")
        End If
      Catch ex As Exception
        ControlErrores.LogModulo(ex, Me)
      End Try
      
    End Sub

    Protected MustOverride Sub ProcesarInterno()
    Protected MustOverride Function ValidarDatos() As Boolean

    Protected Overridable Sub EstablecerIdsAvisos(ByVal cadenaIdsAvisos As String, ByVal cadenaIdsTipoAvisoPorEvento As String)
      Try
        If Not String.IsNullOrEmpty(cadenaIdsAvisos) Then
          GestorParametros.Add("@CadenaIdsAvisos", cadenaIdsAvisos)
        Else
          GestorParametros.Add("@CadenaIdsTipoAvisoPorEvento", cadenaIdsTipoAvisoPorEvento)
        End If
      Catch ex As Exception
        ControlErrores.LogModulo(ex, Me)
      End Try
    End Sub

    Protected Overridable Sub EstablecerTipoEjecucion(ByVal tipoEjecucion As DatosAvisos.TiposEjecucion)
      Try
        GestorParametros.Add("@IdTipoEjecucionActual", tipoEjecucion)
      Catch ex As Exception
        ControlErrores.LogModulo(ex, Me)
      End Try
    End Sub

    ''' <summary>
    ''' The parameter is added only to turn the attempt off, so no parameter is sent while the
    ''' property is True.
    ''' </summary>
    Protected Overridable Sub EstablecerIntentoInicioEnvio()
      Try
        If Not IntentarIniciarEnvioRegistros Then
          GestorParametros.Add("@IntentarIniciarEnvioRegistros", 0)
        End If
      Catch ex As Exception
        ControlErrores.LogModulo(ex, Me)
      End Try
    End Sub

    ''' <summary>
    ''' Helper for subclasses' ValidarDatos, using the same precedence as EstablecerIdsAvisos. It
    ''' checks through up_av_Avisos_Select that the avisos exist, and tells the user when none are
    ''' found or when both strings are empty.
    ''' </summary>
    Protected Function ValidarDatosBase(ByVal cadenaIdsAvisos As String, ByVal cadenaIdsTipoAvisoPorEvento As String) As Boolean
      
      Dim dtAvisos As DataTable, oGestorParametros As GestorParametros, sIdsAvisos As String

      Try

        If Not String.IsNullOrEmpty(cadenaIdsAvisos) OrElse Not String.IsNullOrEmpty(cadenaIdsTipoAvisoPorEvento) Then

          oGestorParametros = New GestorParametros
          
          If Not String.IsNullOrEmpty(cadenaIdsAvisos) Then
            oGestorParametros.Add("@CadenaIdsAvisos", cadenaIdsAvisos)
            sIdsAvisos = cadenaIdsAvisos
          Else
            oGestorParametros.Add("@CadenaIdsTipoAvisoPorEvento", cadenaIdsTipoAvisoPorEvento)
            sIdsAvisos = cadenaIdsTipoAvisoPorEvento
          End If

          dtAvisos = Datos.Select("up_av_Avisos_Select", oGestorParametros)

          If dtAvisos Is Nothing OrElse dtAvisos.Rows.Count = 0 Then
            MsgBox(String.Concat("No se han encontrado los avisos indicados (", sIdsAvisos, ")."), MsgBoxStyle.Exclamation, "Atención")
            Return False
          End If

        Else

          MsgBox("No se ha especificado ningún aviso.", MsgBoxStyle.Exclamation, "Atención")
          Return False

        End If

        Return True

      Catch ex As Exception
        ControlErrores.LogModulo(ex, Me)
        Return False
      End Try

    End Function

    ''' <summary>
    ''' Raised only at the end of a Procesar run that did not fail.
    ''' </summary>
    Protected Sub OnFinProcesado()
      RaiseEvent FinProcesado(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Takes an Object so it can be passed as the TareaBasicaParametro delegate. When called off
    ''' the form's thread it re-invokes itself there, because Windows Forms controls must be changed
    ''' on the thread that created them. A non-Cursor argument fails the cast and is only logged.
    ''' </summary>
    Protected Sub CambiarCursor(ByVal cursor As Object)
      Try
        Dim oCursor As Cursor = CType(cursor, Cursor)
        If Not Form Is Nothing Then
          If Form.InvokeRequired Then
            Form.Invoke(New TareaBasicaParametro(AddressOf CambiarCursor), cursor)
          Else
            Form.Cursor = oCursor
          End If
        End If
      Catch ex As Exception
        ControlErrores.LogModulo(ex, False)
      End Try
    End Sub

#End Region

  End Class
End Namespace
