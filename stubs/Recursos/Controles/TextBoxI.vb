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
    End Enum

    Public Property TipoDatosValidacion As TipoDatos
End Class
