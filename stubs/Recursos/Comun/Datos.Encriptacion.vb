' Passes text and key to a new TripleDESGenerator per call.
Namespace Comun
    Partial Public Module Datos
        ''' <summary>Encrypts and decrypts texts with a key text (Triple DES, Base64).</summary>
        Public Class Encriptacion
            Public Shared Function EncryptData(ByVal texto As String, ByVal clave As String) As String
                Return New TripleDESGenerator(clave).Encrypt(texto)
            End Function

            Public Shared Function DecryptData(ByVal texto As String, ByVal clave As String) As String
                Return New TripleDESGenerator(clave).Decrypt(texto)
            End Function
        End Class
    End Module
End Namespace
