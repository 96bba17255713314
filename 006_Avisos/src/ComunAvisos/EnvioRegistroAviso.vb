' Sends a single notice record in event mode, identified by IdRegistroAviso and optionally
' addressed to a given recipient. ProcesarInterno adds the event execution type, then the record
' id and recipient parameters, each only when set, and ValidarDatos rejects a zero id.
Imports Recursos.Comun
Namespace ComunAvisos
Public Class EnvioRegistroAviso
    Inherits EnvioAvisos

    Private _IdRegistroAviso As Integer
    Private _DestinatarioRegistroAviso As String


    Public Property IdRegistroAviso() As Integer
        Get
            Return _IdRegistroAviso
        End Get
        Set(ByVal value As Integer)
            _IdRegistroAviso = value
        End Set
    End Property

    Public Property DestinatarioRegistroAviso() As String
        Get
            Return _DestinatarioRegistroAviso
        End Get
        Set(ByVal value As String)
            _DestinatarioRegistroAviso = value
        End Set
    End Property

    Private Sub EstablecerIdRegistroAviso()
        Try
            If IdRegistroAviso <> 0 Then
                GestorParametros.Add("@IdRegistroAviso", IdRegistroAviso)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Private Sub EstablecerDestinatarioRegistroAviso()
        Try
            ' Nothing or an empty string adds no recipient parameter.
            If Not String.IsNullOrEmpty(DestinatarioRegistroAviso) Then
                GestorParametros.Add("@DestinatarioRegistroAviso", DestinatarioRegistroAviso)
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    Protected Overrides Sub ProcesarInterno()
        Try
            EstablecerTipoEjecucion(DatosAvisos.TiposEjecucion.PorEvento)
            EstablecerIdRegistroAviso()
            EstablecerDestinatarioRegistroAviso()
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Zero is the unset id and is invalid; if an exception is logged the function falls through
    ''' and returns False, the Boolean default.
    ''' </summary>
    Protected Overrides Function ValidarDatos() As Boolean
        Try
            If IdRegistroAviso = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Function
End Class
End Namespace
