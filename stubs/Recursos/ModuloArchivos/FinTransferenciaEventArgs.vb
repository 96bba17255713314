Namespace ModuloArchivos
    ''' <summary>The end of a transfer: the local file, and the document it belongs to.</summary>
    Public Class FinTransferenciaEventArgs
        Inherits EventArgs

        Public Property Ruta As String
        Public Property IdArchivo As Integer
        Public Property NombreDocumento As String
        Public Property ModoGuardado As TipoModoGuardado

        Public Sub New(ByVal ruta As String, ByVal idArchivo As Integer, ByVal nombreDocumento As String, ByVal modoGuardado As TipoModoGuardado)
            Me.Ruta = ruta
            Me.IdArchivo = idArchivo
            Me.NombreDocumento = nombreDocumento
            Me.ModoGuardado = modoGuardado
        End Sub
    End Class
End Namespace
