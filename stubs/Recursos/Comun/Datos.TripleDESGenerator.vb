' Encrypts and decrypts UTF-8 text as Base64 with Triple DES; text keys become the first 24 bytes,
' and vectors the first 8, of a SHA-256 hash, the vector's text defaulting to the key's.
Imports System.Security.Cryptography

Namespace Comun
    Partial Public Module Datos
        ''' <summary>Triple DES encryption of texts, as Base64, with a key and vector given as bytes or
        ''' derived from texts.</summary>
        Public Class TripleDESGenerator
            Private ReadOnly myClave As Byte()
            Private ReadOnly myVector As Byte()

            Public Sub New(ByVal clave As Byte(), ByVal vector As Byte())
                ' The provider refuses weak or badly sized keys here, as it would when encrypting.
                Using proveedor As New TripleDESCryptoServiceProvider
                    proveedor.Key = clave
                    proveedor.IV = vector
                End Using
                myClave = clave
                myVector = vector
            End Sub

            Public Sub New(ByVal clave As String, Optional ByVal vector As String = Nothing)
                Me.New(Deriva(clave, 24), Deriva(If(vector, clave), 8))
            End Sub

            Private Shared Function Deriva(ByVal texto As String, ByVal longitud As Integer) As Byte()
                Using sha As SHA256 = SHA256.Create()
                    Return sha.ComputeHash(Text.Encoding.UTF8.GetBytes(If(texto, String.Empty))).Take(longitud).ToArray()
                End Using
            End Function

            Private Function Transforma(ByVal datos As Byte(), ByVal cifrar As Boolean) As Byte()
                Using proveedor As New TripleDESCryptoServiceProvider, transformacion As ICryptoTransform = If(cifrar, proveedor.CreateEncryptor(myClave, myVector), proveedor.CreateDecryptor(myClave, myVector))
                    Return transformacion.TransformFinalBlock(datos, 0, datos.Length)
                End Using
            End Function

            Public Function Encrypt(ByVal texto As String) As String
                Return Convert.ToBase64String(Transforma(Text.Encoding.UTF8.GetBytes(If(texto, String.Empty)), True))
            End Function

            Public Function Decrypt(ByVal texto As String) As String
                If String.IsNullOrEmpty(texto) Then Return String.Empty
                Return Text.Encoding.UTF8.GetString(Transforma(Convert.FromBase64String(texto), False))
            End Function
        End Class
    End Module
End Namespace
