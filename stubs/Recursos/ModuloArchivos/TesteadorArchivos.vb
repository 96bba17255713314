Namespace ModuloArchivos
    ''' <summary>Watches a fetched file while the user edits it: raises FechaModificacionCambiada when it
    ''' is saved and ArchivoCerrado when its program lets it go.</summary>
    Public Class TesteadorArchivos

        Public Enum EnumModificado
            NO
            SI
        End Enum

        Public Event ArchivoCerrado(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs)
        Public Event FechaModificacionCambiada(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs)

        Private ReadOnly myRuta As String
        Private WithEvents myTemporizador As New Windows.Forms.Timer With {.Interval = 1000}
        Private myUltimaEscritura As Date
        Private myEnUso As Boolean

        Public Property IdArchivo As Integer
        Public Property RutaDestino As String
        Public Property NombreDocumento As String
        Public Property ModoGuardado As TipoModoGuardado
        Public Property ArchivoModificado As EnumModificado = EnumModificado.NO

        Public Sub New(ByVal ruta As String)
            myRuta = Comun.WindowsAPI.RutaLocal(ruta)
            myUltimaEscritura = IO.File.GetLastWriteTime(myRuta)
            myTemporizador.Start()
        End Sub

        Public Sub FinalizarTesteo()
            myTemporizador.Stop()
            myTemporizador.Dispose()
        End Sub

        Private Function Argumentos() As FinTransferenciaEventArgs
            Return New FinTransferenciaEventArgs(myRuta, IdArchivo, NombreDocumento, ModoGuardado)
        End Function

        Private Sub myTemporizador_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles myTemporizador.Tick
            If Not IO.File.Exists(myRuta) Then Return
            Dim escritura As Date = IO.File.GetLastWriteTime(myRuta)
            If escritura <> myUltimaEscritura Then
                myUltimaEscritura = escritura
                ArchivoModificado = EnumModificado.SI
                RaiseEvent FechaModificacionCambiada(Me, Argumentos())
            End If
            Dim enUso As Boolean = Comun.WindowsAPI.ArchivoEnUso(myRuta)
            If myEnUso AndAlso Not enUso Then RaiseEvent ArchivoCerrado(Me, Argumentos())
            myEnUso = enUso
        End Sub
    End Class
End Namespace
