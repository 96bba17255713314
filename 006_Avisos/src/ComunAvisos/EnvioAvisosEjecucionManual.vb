Imports Recursos.Comun
Namespace ComunAvisos
''' <summary>
''' Manual run of saved queries for the notices in CadenaIdsAvisos. No event notice types are
''' passed, only an empty string.
''' </summary>
Public Class EnvioAvisosEjecucionManual
    Inherits EnvioAvisos

    Private _CadenaIdsAvisos As String
    Private _FechaEjecucionConsultas As Nullable(Of Date)

    Public Property CadenaIdsAvisos() As String
        Get
            Return _CadenaIdsAvisos
        End Get
        Set(ByVal value As String)
            _CadenaIdsAvisos = value
        End Set
    End Property

    Public Property FechaEjecucionConsultas() As Nullable(Of Date)
        Get
            Return _FechaEjecucionConsultas
        End Get
        Set(ByVal value As Nullable(Of Date))
            _FechaEjecucionConsultas = value
        End Set
    End Property

    ''' <summary>
    ''' Adds the date only when it has a value; any exception is logged through
    ''' ControlErrores.LogModulo and not rethrown, so the caller continues.
    ''' </summary>
    Private Sub EstablecerFechaEjecucionConsultas()
        Try
            If FechaEjecucionConsultas IsNot Nothing Then
                GestorParametros.Add("@FechaEjecucionConsultas", FechaEjecucionConsultas)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sets execution type PorEvento, then the notice ids, then the optional date; an exception in
    ''' any step is logged and skips the steps after it.
    ''' </summary>
    Protected Overrides Sub ProcesarInterno()
        Try
            EstablecerTipoEjecucion(DatosAvisos.TiposEjecucion.PorEvento)
            EstablecerIdsAvisos(CadenaIdsAvisos, String.Empty)
            EstablecerFechaEjecucionConsultas()
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Protected Overrides Function ValidarDatos() As Boolean
        Try
            ' Validates the same id string and empty second argument that ProcesarInterno passes
            ' to EstablecerIdsAvisos; any exception yields False.
            Return ValidarDatosBase(CadenaIdsAvisos, String.Empty)
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
            Return False
        End Try
    End Function
End Class
End Namespace
