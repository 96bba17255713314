' Validates texts with regular expressions and check-digit arithmetic in shared functions.
' Identity documents are trimmed, upper-cased and stripped of hyphens and spaces, then matched by
' pattern: the letter is picked by the eight-digit number mod 23, a leading X, Y or Z counts as 0,
' 1 or 2, and Cif numbers take a weighted digit sum whose control may be a digit or a letter. Bank
' digits use weighted sums mod 11, IBAN digits a running remainder mod 97, and social security
' numbers a remainder mod 97. Postcodes are compared with a province code read through
' SelectRegistro.
Imports System.Text.RegularExpressions

Namespace Comun
    Partial Public Module Datos
        ''' <summary>Checks of texts: regular expressions, Spanish identity documents, postcodes,
        ''' bank accounts, IBAN and social security numbers.</summary>
        Public Class RegExp

            ' The names of one document share its value.
            Public Enum TipoDocumentoIdentificacion
                Nif
                DNI = Nif
                Nie
                TargetaResidente = Nie
                Cif
                NifCif
                ParteActuante = NifCif
            End Enum

            Public Enum PropietarioNUSS
                Trabajador
                TrabajadorAutonomo = Trabajador
                SeguridadSocial
            End Enum

            Public Enum TipoComparacion
                Igual
            End Enum

            Public Enum TipoResultadoEsperado
                Correcto
                Erroneo
            End Enum

            Private Const LetrasNif As String = "TRWAGMYFPDXBNJZSQVHLCKE"

            Public Shared Function ValidarExpresion(ByVal texto As String, ByVal expresion As String) As Boolean
                Return Regex.IsMatch(If(texto, String.Empty), expresion)
            End Function

            Public Shared Function ValidarDocumentoIdentificacion(ByVal documento As String, ByVal tipo As TipoDocumentoIdentificacion) As Boolean
                documento = If(documento, String.Empty).Trim().ToUpperInvariant().Replace("-", String.Empty).Replace(" ", String.Empty)
                Select Case tipo
                    Case TipoDocumentoIdentificacion.Nif : Return EsNif(documento)
                    Case TipoDocumentoIdentificacion.Nie : Return EsNie(documento)
                    Case TipoDocumentoIdentificacion.Cif : Return EsCif(documento)
                    Case Else : Return EsNif(documento) OrElse EsNie(documento) OrElse EsCif(documento)
                End Select
            End Function

            Private Shared Function EsNif(ByVal d As String) As Boolean
                If Not Regex.IsMatch(d, "^\d{8}[A-Z]$") Then Return False
                Return LetrasNif(CInt(d.Substring(0, 8)) Mod 23) = d(8)
            End Function

            Private Shared Function EsNie(ByVal d As String) As Boolean
                If Not Regex.IsMatch(d, "^[XYZ]\d{7}[A-Z]$") Then Return False
                Return EsNif("XYZ".IndexOf(d(0)).ToString() & d.Substring(1))
            End Function

            Private Shared Function EsCif(ByVal d As String) As Boolean
                If Not Regex.IsMatch(d, "^[ABCDEFGHJKLMNPQRSUVW]\d{7}[0-9A-J]$") Then Return False
                Dim suma As Integer = 0
                For i As Integer = 1 To 7
                    Dim cifra As Integer = CInt(d(i).ToString())
                    If i Mod 2 = 1 Then
                        cifra *= 2
                        suma += cifra \ 10 + cifra Mod 10
                    Else
                        suma += cifra
                    End If
                Next
                Dim control As Integer = (10 - suma Mod 10) Mod 10
                Return d(8) = control.ToString()(0) OrElse d(8) = "JABCDEFGHI"(control)
            End Function

            ''' <summary>True when the postcode has five digits and begins with the code of its province.</summary>
            Public Shared Function ValidarCodigoPostalPorProvincia(ByVal codigoPostal As String, ByVal idProvincia As Integer, ByVal procedimiento As String, ByVal parametro As String, ByVal campoCodigo As String) As Boolean
                codigoPostal = If(codigoPostal, String.Empty).Trim()
                If Not Regex.IsMatch(codigoPostal, "^\d{5}$") Then Return False
                Dim provincia As DataRow = SelectRegistro(procedimiento, parametro, idProvincia)
                If provincia Is Nothing OrElse Not provincia.Table.Columns.Contains(campoCodigo) OrElse IsNullOrNothing(provincia(campoCodigo)) Then Return False
                Return CInt(codigoPostal.Substring(0, 2)) = CInt(provincia(campoCodigo))
            End Function

            ''' <summary>Checks the two control digits of a Spanish bank account.</summary>
            Public Shared Function ValidarDCCuentaBancaria(ByVal entidad As String, ByVal oficina As String, ByVal digitosControl As String, ByVal cuenta As String) As Boolean
                If Not Regex.IsMatch(entidad & oficina & digitosControl & cuenta, "^\d{20}$") Then Return False
                Return DigitoControl("00" & entidad & oficina) & DigitoControl(cuenta) = digitosControl
            End Function

            Private Shared Function DigitoControl(ByVal cifras As String) As String
                Dim pesos() As Integer = {1, 2, 4, 8, 5, 10, 9, 7, 3, 6}
                Dim suma As Integer = 0
                For i As Integer = 0 To 9
                    suma += CInt(cifras(i).ToString()) * pesos(i)
                Next
                Dim resultado As Integer = 11 - suma Mod 11
                If resultado = 11 Then resultado = 0
                If resultado = 10 Then resultado = 1
                Return resultado.ToString()
            End Function

            ''' <summary>"ES" and the two IBAN check digits of a Spanish account given in blocks.</summary>
            Public Shared Function GenerarDCIban(ByVal ParamArray bloques() As String) As String
                Dim numero As String = String.Concat(bloques).Replace(" ", String.Empty) & "142800"
                Dim resto As Integer = 0
                For Each c As Char In numero
                    If Not Char.IsDigit(c) Then Return String.Empty
                    resto = (resto * 10 + AscW(c) - AscW("0"c)) Mod 97
                Next
                Return "ES" & (98 - resto).ToString("00")
            End Function

            ''' <summary>Checks the control digits of a social security number (12 digits for a worker,
            ''' 11 for an employer's account).</summary>
            Public Shared Function ValidarNUSSConDC(ByVal numero As String, ByVal propietario As PropietarioNUSS) As Boolean
                numero = If(numero, String.Empty).Trim().Replace("/", String.Empty).Replace("-", String.Empty).Replace(" ", String.Empty)
                Dim longitud As Integer = If(propietario = PropietarioNUSS.SeguridadSocial, 11, 12)
                If Not Regex.IsMatch(numero, "^\d{" & longitud & "}$") Then Return False
                Dim provincia As Long = CLng(numero.Substring(0, 2))
                Dim cuerpo As Long = CLng(numero.Substring(2, longitud - 4))
                Dim valor As Long = If(cuerpo < 10000000, cuerpo + provincia * 10000000, CLng(numero.Substring(0, longitud - 2)))
                Return valor Mod 97 = CLng(numero.Substring(longitud - 2))
            End Function
        End Class
    End Module
End Namespace
