''' <summary>The framework's text box: a TextBox that knows what kind of data it takes.</summary>
Public Class TextBoxI
    Inherits TextBox

    Public Enum TipoDatos
        Abierto
        AlfaNumerico
        Cadena
        CadenaDeCaracteres
        CadenaTexto
        Caracter
        Caracteres
        Comun
        ConPuntos
        CualquierCaracter
        Cualquiera
        [Decimal]
        Decimal2
        DecimalPositivo
        Decimales
        Decimales2
        Descripcion50
        Divisa
        Entero
        EnteroPositivo
        Entero_No_Nullable
        Euros
        FECHA_DIAS
        Float
        Galvara_Texto
        General
        M
        Moneda
        N
        NORMAL
        Nada
        Ninguna
        Ninguno
        Nombre
        NombreMayusculas
        None
        Normal_sin_caracteres_envio_espacios
        Numeric
        Numerico
        NumericoDecimalConMil
        Numerico_SinSigno_Entero
        Numero
        Numero_Decimal
        NumerosEnteros
        Objeto
        Otro
        Otros
        SinDatosNumericos
        SinFormato
        SinRestricciones
        Sin_Validacion
        Sin_acentos
        Sin_validar
        [String]
        TEXTO
        Telefono
        [Text]
        TextIlimitado
        TextoLibre
        TextoTodos
        Texto_libre
        Textos
        Todo
        TodoTexto
        Todos
        Varchar
        Varios
        tdAlfanumerico
        [Nothing]
    End Enum

    Public Property TipoDatosValidacion As TipoDatos
    Public Property ColorFoco As Color
    Public Property ValorMinimo As Decimal
    Public Property ValorMaximo As Decimal
    Public Property Decimales As Integer
    ''' <summary>A number box left empty takes 0.</summary>
    Public Property ForzarCero As Boolean

    ''' <summary>True when the box takes numbers only.</summary>
    Private ReadOnly Property EsNumerico As Boolean
        Get
            Select Case TipoDatosValidacion
                Case TipoDatos.Decimal, TipoDatos.Decimal2, TipoDatos.DecimalPositivo, TipoDatos.Decimales, TipoDatos.Decimales2,
                     TipoDatos.Divisa, TipoDatos.Euros, TipoDatos.Float, TipoDatos.Moneda, TipoDatos.Numeric, TipoDatos.Numerico,
                     TipoDatos.NumericoDecimalConMil, TipoDatos.Numero, TipoDatos.Numero_Decimal
                    Return True
                Case Else
                    Return EsEntero
            End Select
        End Get
    End Property

    Private ReadOnly Property EsEntero As Boolean
        Get
            Select Case TipoDatosValidacion
                Case TipoDatos.Entero, TipoDatos.EnteroPositivo, TipoDatos.Entero_No_Nullable, TipoDatos.Numerico_SinSigno_Entero, TipoDatos.NumerosEnteros
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property

    ''' <summary>A number box takes digits, and sign and decimal separator unless it takes whole numbers.</summary>
    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If EsNumerico AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso
           (EsEntero OrElse Not ",.-".Contains(e.KeyChar)) Then e.Handled = True
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        MyBase.OnEnter(e)
        If Not ColorFoco.IsEmpty Then BackColor = ColorFoco
    End Sub

    ''' <summary>On leaving, a number box keeps its number within ValorMinimo and ValorMaximo (when a
    ''' maximum is set) and, with ForzarCero, takes 0 when left empty.</summary>
    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If Not ColorFoco.IsEmpty Then BackColor = SystemColors.Window
        Dim numero As Decimal
        If EsNumerico Then
            If Text.Trim() = String.Empty Then
                If ForzarCero Then Text = "0"
            ElseIf ValorMaximo > ValorMinimo AndAlso Decimal.TryParse(Text, numero) AndAlso (numero < ValorMinimo OrElse numero > ValorMaximo) Then
                Text = Math.Min(Math.Max(numero, ValorMinimo), ValorMaximo).ToString()
            End If
        End If
        MyBase.OnLeave(e)
    End Sub
End Class
