Imports Recursos.Comun
Imports System.Data.SqlClient

Imports Avisos.ComunAvisos

Namespace ComunAvisos
  ''' <summary>
  ''' Holds the string coding helpers, the calls that start the sending stored procedures, and the
  ''' numeric enums used across the sending code.
  ''' </summary>
  Public Class DatosAvisos

#Region " Métodos públicos de módulo "

    ''' -----------------------------------------------------------------------------
    ''' Project	 : Avisos
    ''' Class	 : DatosAvisos
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Codificar un valor para su almacenamiento
    ''' </summary>
    ''' <param name="cadena">
    ''' Cadena en Claro a Codificar
    ''' </param>
    ''' <returns>
    ''' Cadena Codificada
    ''' </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function CodificarCadena(ByVal cadena As String) As String

      Dim sCadena As String = string.empty
      Dim sReversa() As Char
      
      Try

        ' Reversing first and then writing three digits per character lets the decoder rebuild the
        ' original order by reading from the right end. Example: "AB" reverses to "BA"; B is 66 +
        ' 7 = 73 and A is 65 + 7 = 72, giving "073072".
        sReversa = cadena.ToCharArray()
        Array.Reverse(sReversa)

        For Each caracter As Char In sReversa
          ' Each character takes exactly three digits only while Asc plus 7 stays below 1000;
          ' PadLeft adds the leading zeros for codes under 100.
          sCadena += CStr(Asc(caracter) + 7).PadLeft(3, "0"c)
        Next caracter

        Return sCadena
        
      Catch ex As Exception
        ' A Nothing input fails on ToCharArray and ends here with an empty result.
        ControlErrores.LogModulo(ex)

        Return String.Empty
      End Try
      
    End Function

    
    ''' -----------------------------------------------------------------------------
    ''' Project	 : Avisos
    ''' Class	 : DatosAvisos
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Decodificar un valor para mostrarlo en claro al usuario
    ''' </summary>
    ''' <param name="cadena">
    ''' Cadena Codificada
    ''' </param>
    ''' <returns>
    ''' Cadena Decodificada
    ''' </returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function DescodificarCadena(ByVal cadena As String) As String

      Dim sCadena As String = string.empty

      Try

        ' Reads three-digit groups from the right: "073072" gives 072 → 65 → "A", then 073 → 66 →
        ' "B", which restores "AB". A Nothing input fails on Length and returns empty.
        While cadena.Length > 0

          sCadena += Chr(CType(Right(cadena, 3), Integer) - 7)

          ' A length that is not a multiple of three makes Left receive a negative length and
          ' throw, so the result is an empty string rather than a partial one.
          cadena = Left(cadena, cadena.Length - 3)

        End While

        Return sCadena

      Catch ex As Exception
        ControlErrores.LogModulo(ex)

        Return String.Empty
      End Try

    End Function


    ''' <summary>
    ''' Returns True only when the stored procedure ran without error; every failure is logged and
    ''' gives False.
    ''' </summary>
    Public Shared Function IniciarJobEnvioRegistroAvisos() As Boolean

      Try
        
        Datos.Execute("up_av_IniciarJobEnvioRegistros")

        Return True

      Catch ex As SqlException
        ' si el job ya esta en ejecucion se va un error controlando que no se desactive la excepcion
        ControlErrores.LogModulo(ex, Iif(ex.Number = 22022, False, True))
        Return False
      Catch ex As Exception
        ControlErrores.LogModulo(ex)
        Return False
      End Try
      
    End Function

    ''' <summary>
    ''' Unlike the job variant, no SQL error number is treated differently here; every failure is
    ''' logged the same way.
    ''' </summary>
    Public Shared Function IniciarEnvioRegistroAvisos() As Boolean
      
      Try

        Datos.Execute("up_av_EnviarRegistroAvisos")

        Return True

      Catch ex As Exception
        ControlErrores.LogModulo(ex)

        Return False
      End Try
      
    End Function


#End Region

#Region " Enumeraciones públicas "

    ''' <summary>
    ''' Values from 4 to 66 across OrigenInsercionErrores, TiposEnvio, TiposAccesoAviso,
    ''' EstadosEnvio, MetodosEnvio, FrecuenciaRepeticion, SemanasMes, DiasSemana, Meses and
    ''' TiposAvisoPorEvento never repeat between these enums, so a bare number matches at most one
    ''' member among them.
    ''' </summary>
    Public Enum OrigenInsercionErrores
      LogInterno = 48
      Manual = 49
    End Enum


    Public Enum TiposEjecucion
      Periodica = 1
      PorEvento = 2
    End Enum


    Public Enum TiposEnvio
      Email = 4
      Fax = 5
      SMS = 6
      Tareas = 7
      Alertas = 8
      CDO = 57
      DatabaseMail = 58
    End Enum


    Public Enum TiposAccesoAviso
      Visible = 11
      NoVisible = 12
      Bloqueado = 13
    End Enum


    Public Enum EstadosEnvio
      Pendiente = 14
      EnCola = 15
      Enviado = 16
      Erróneo = 17
    End Enum


    Public Enum MetodosEnvio
      SQLServer = 18
      Web = 19
    End Enum
    

    Public Enum FrecuenciaRepeticion
      Diaria = 20
      Semanal = 21
      Mensual = 22
      Anual = 23
    End Enum


    Public Enum TiposDefiniciones
      TiposAviso = 1
      TablasDestinatarios = 2
    End Enum


    ''' <summary>
    ''' Each member names one of the enums in this class; the numbers 3 and 7 are not used.
    ''' </summary>
    Public Enum TiposCerradosDefiniciones

      TiposEjecucion = 1
      TiposEnvio = 2
      TiposAccesoAviso = 4
      EstadosEnvio = 5
      MetodosEnvio = 6
      FrecuenciaRepeticion = 8
      SemanasMes = 9

      DiasSemana = 10
      Meses = 11
      OrigenInsercionErrores = 12
      TiposAvisoPorEvento = 13

    End Enum


    Public Enum SemanasMes
      Primer = 24
      Segundo = 25
      Tercer = 26
      Cuarto = 27
      Último = 28
    End Enum


    Public Enum DiasSemana
      Lunes = 29
      Martes = 30
      Miercoles = 31
      Jueves = 32
      Viernes = 33
      Sabado = 34
      Domingo = 35
    End Enum


    Public Enum Meses
      Enero = 36
      Febrero = 37
      Marzo = 38
      Abril = 39
      Mayo = 40
      Junio = 41
      Julio = 42
      Agosto = 43
      Septiembre = 44
      Octubre = 45
      Noviembre = 46
      Diciembre = 47
    End Enum


    ''' <summary>
    ''' Numbers 57, 58 and 60 are not used here; 57 and 58 belong to TiposEnvio.
    ''' </summary>
    Public Enum TiposAvisoPorEvento
      ControlErrores = 50
      ResumenEnvios = 51
      CopiaSeguridadBaseDatos = 52
      EmailGenericoPorEvento = 53
      SMSGenericoPorEvento = 54
      FaxGenericoPorEvento = 55

      EnvioContraseñaCamposEspecificos = 56

      CreacionAccionMejora = 59

      VerificacionModelo347 = 61

      EmailGenericoPorEventoInformes = 62

      LiquidacionImportada = 63
      LiquidacionNoImportada = 64
      NotificacionImportada = 65
      EnvioSmsCartera = 66
    End Enum


    ' Los tipos de envío tal como los nombran las pantallas
    Public Enum TipoEnvio
      ''' <summary>
      ''' Gestor and PopUp reuse TiposEnvio values. PopUp and PopUpConTemporizador are both 8, so
      ''' comparisons cannot tell them apart and converting 8 back gives one name for both.
      ''' BandejaDeSalida (9) and HistoricoDeEnvios (10) have no TiposEnvio counterpart.
      ''' </summary>
      Email = TiposEnvio.Email
      Fax = TiposEnvio.Fax
      SMS = TiposEnvio.SMS
      Gestor = TiposEnvio.Tareas
      PopUp = TiposEnvio.Alertas
      PopUpConTemporizador = TiposEnvio.Alertas
      BandejaDeSalida = 9
      HistoricoDeEnvios = 10
    End Enum


    Public Enum TipoEjecucion
      ''' <summary>
      ''' Manual maps to Periodica (1) and Automática maps to PorEvento (2).
      ''' </summary>
      Manual = TiposEjecucion.Periodica
      Automática = TiposEjecucion.PorEvento
    End Enum


    Public Enum RequierePatametros
      NO = 0
      SI = 1
    End Enum

#End Region

  End Class
End Namespace
