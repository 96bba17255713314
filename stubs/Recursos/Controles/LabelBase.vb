''' <summary>Base of the edit controls: a caption over an input control, bound to a column
''' (NombreCampo) and to a procedure parameter (NombreParametro).</summary>
Public Class LabelBase
    Inherits UserControl

    Public Enum EstiloControl
        ALaIzquierdaPuro
        Alto
        BaseDeDatos
        Borde
        Busqueda
        BusquedaFiltrado
        CajaTexto
        CargadoAutomaticamente
        Combo
        ComboBox
        ComboListaRO
        Completo
        Consulta
        ControlAutomaticoVertical
        ControlFormulario
        ControlGrid
        ControlSinEstilo
        CuadroTexto
        Dato
        Decimales
        [Default]
        Defecto
        Dependiente
        Desplegable
        Detalle
        Edicion
        Estandar
        EstandarSinAyuda
        EstiloBusqueda
        EstiloCondensado
        EstiloExtendido
        EstiloVertical
        Estándar
        Etiqueta
        Etiqueta_Arriba
        Etiqueta_Izquierda
        Filtrado
        FondoBlanco
        Formulario
        FormularioBusqueda
        General
        Generico
        GrupoDatos
        Habitual
        Horizontal
        Independiente
        Interno
        Izquierda
        LabelCombo
        LabelDefecto
        LabelObligatorio
        LabelPequeño
        LabelText
        LabelTextBox
        LabelVertical
        Leer
        Llave
        Mantenimiento
        MasterDetail
        Memo
        Minimo
        Modificación
        Monolinea_Width
        MultiLinea
        Multi_linea
        NORMAL
        Ninguno
        Norma
        Numero
        Obligatorio
        Original
        OriginalConEtiqueta
        Picker
        PorDefecto
        QuitarPuntosSuspensivos
        Resizable
        Sencillo
        Si
        SinFondo
        SoloControlEditable
        SoloLectura
        SoloTexto
        Tabla
        TextBox
        Texto
        TextoCadena
        TextoLista
        TextoMultilinea
        Uno
        UsarEstinoHeredado
        V20
        V48
        Valor
        Vertical
        def
        labelnumeric
        pequeño
        [text]
        tipoControlLabel
        xTextBoxI
    End Enum

    Public Enum EstiloControlEtiqueta
        AltoAutomatico
        Arriba
        ArribaIzquierda
        [Auto]
        Automatica
        Automático
        Centrada
        Clasica
        ControlEtiqueta
        Defecto
        [Default]
        Dentro
        DosPuntos
        EnLayOut
        Estandar
        EstiloTradicional
        Estándar
        Etiqueta
        EtiquetaDelante
        Filtrado
        General
        Generico
        Habitual
        Horizontal
        IZQUIERDA
        Interno
        Label
        LabelTextbox
        LabelUsandoTamanio
        Largo
        Lateral
        Left
        Mayuscula
        Mediano
        NO
        NORMAL
        Ninguno
        Nota
        OcultarSegunCheck
        Original
        OriginalConEtiqueta
        PegadoSuperiorIzquierda
        PorDefecto
        PorEvento
        Separado
        SeparadoPorLaDerecha
        Si
        SinEtiqueta
        SobreControl
        Std
        Superior
        Top
        Transparente
        UsarEstinoHeredado
        V20
        VariasLineas
        def
        noUsado
        normalEx
        ropaToolStripMenuItem
        tipoEtiquetaFrase
    End Enum

    Private ReadOnly myLabel As New Label With {.AutoSize = True, .Location = New Point(0, 3), .Name = "uxlblEtiqueta"}

    Public Sub New()
        Controls.Add(myLabel)
    End Sub

    ''' <summary>Places the input control under the caption, across the whole width; it takes the
    ''' colour ColorFoco while it has the focus.</summary>
    Protected Sub AñadeControl(ByVal control As Control)
        control.Location = New Point(0, 18)
        control.Width = Width
        control.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Controls.Add(control)
        AddHandler control.Enter, Sub() If Not ColorFoco.IsEmpty Then control.BackColor = ColorFoco
        AddHandler control.Leave, Sub() If Not ColorFoco.IsEmpty Then control.BackColor = SystemColors.Window
    End Sub

    Public ReadOnly Property Label As Label
        Get
            Return myLabel
        End Get
    End Property

    ''' <summary>The caption, as the controls derived in the screens' projects name it.</summary>
    Protected ReadOnly Property uxlblEtiqueta As Label
        Get
            Return myLabel
        End Get
    End Property

    Public Property Texto As String
        Get
            Return myLabel.Text
        End Get
        Set(ByVal value As String)
            myLabel.Text = value
        End Set
    End Property

    ''' <summary>Puts into the control the value of its column (NombreCampo) of a record.</summary>
    Public Overridable Sub PonerValor(ByVal fila As DataRow)
        If fila IsNot Nothing AndAlso Not String.IsNullOrEmpty(NombreCampo) AndAlso fila.Table.Columns.Contains(NombreCampo) Then Comun.ControlUX.PonerValor(fila(NombreCampo), Me)
    End Sub

    Public Sub BorrarValor()
        Comun.ControlUX.PonerValor(Nothing, Me)
    End Sub

    Public Property Estilo As EstiloControl
    Public Property EstiloEtiqueta As EstiloControlEtiqueta
    Public Property ColorFoco As Color
    Public Property MargenPanelControles As Integer
    Public Property NombreCampo As String
    Public Property NombreParametro As String
    Public Property AutoCargarDatos As Boolean
    ''' <summary>Whether the screen fills the control from its record (designers only ever turn it off).</summary>
    Public Property AutoCubrir As Boolean = True
    ''' <summary>Whether the screen saves the control's value (designers only ever turn it off).</summary>
    Public Property AutoGuardar As Boolean = True
    Public Property RealizarSeguimientoDeCambios As Boolean
    Public Property MantenerDatosParaSiguienteRegistro As Boolean
    Public Property IgnorarBorrarValor As Boolean
    Public Property IgnorarMantenerDatos As Boolean

    ''' <summary>A value as a nullable integer: Nothing for no value.</summary>
    Protected Shared Function EnteroNullable(ByVal valor As Object) As Integer?
        If valor Is Nothing OrElse IsDBNull(valor) OrElse Convert.ToString(valor) = String.Empty Then Return Nothing
        Return CInt(valor)
    End Function
End Class
