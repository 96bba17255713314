''' <summary>An IBAN: Valor holds it without spaces, ValorFormateado in groups of four, and
''' Validar checks its control digits.</summary>
Public Class PanelIban
    Inherits UserControl

    Private ReadOnly myTextBox As New TextBoxI With {.Dock = DockStyle.Fill, .CharacterCasing = CharacterCasing.Upper, .MaxLength = 42, .Name = "uxtxtIban"}

    Public Sub New()
        Controls.Add(myTextBox)
    End Sub

    Public Property Valor As String
        Get
            Return myTextBox.Text.Replace(" ", String.Empty).ToUpperInvariant()
        End Get
        Set(ByVal value As String)
            myTextBox.Text = If(value, String.Empty)
        End Set
    End Property

    Public ReadOnly Property ValorFormateado As String
        Get
            Dim iban As String = Valor
            Return String.Join(" ", Enumerable.Range(0, (iban.Length + 3) \ 4).Select(Function(i) iban.Substring(i * 4, Math.Min(4, iban.Length - i * 4))))
        End Get
    End Property

    ''' <summary>True when the IBAN's check digits are right (ISO 13616, modulo 97), or when it is
    ''' empty and permitirVacio; with mostrarMensaje a wrong IBAN is told to the user.</summary>
    Public Function Validar(ByVal mostrarMensaje As Boolean, ByVal permitirVacio As Boolean) As Boolean
        Dim iban As String = Valor
        Dim correcto As Boolean
        If iban = String.Empty Then
            correcto = permitirVacio
        ElseIf Not System.Text.RegularExpressions.Regex.IsMatch(iban, "^[A-Z]{2}\d{2}[A-Z0-9]{1,30}$") Then
            correcto = False
        Else
            Dim resto As Integer = 0
            For Each c As Char In iban.Substring(4) & iban.Substring(0, 4)
                For Each cifra As Char In If(Char.IsDigit(c), CStr(c), CStr(AscW(c) - AscW("A"c) + 10))
                    resto = (resto * 10 + AscW(cifra) - AscW("0"c)) Mod 97
                Next
            Next
            correcto = resto = 1
        End If
        If Not correcto AndAlso mostrarMensaje AndAlso Not GLOBAL_SinMensajes Then MessageBox.Show("El IBAN introducido no es correcto.", "IBAN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return correcto
    End Function
End Class
