''' <summary>Base of the list screens' filters: a check box that switches the filter on, beside
''' the control that holds its value, sent as the parameter NombreParametro.</summary>
Public Class FiltroBase
    Inherits UserControl

    Public Enum EstiloControl
        Arriba
        BlancoNegro
        BotonOculto
        Cadena
        Check
        CheckBox
        CheckBoxArriba
        CheckControl
        CheckManual
        ComboBox
        Completo
        Control
        ControlBasico
        ControlConCheck
        ControlEstandar
        ControlPeriodo
        ControlSimple
        ControlSinEstilo
        [Default]
        Fecunda
        Fila
        Filtrado
        Filtro
        FiltroSimple
        FiltroText_Horizontal_UnControl
        FiltroYDato
        Formulario
        General
        GroupBox
        Horizontal1Linea
        I
        Interno
        LabelCheckBoxYPanelSinMargen
        Light
        MaterialDesign
        MaximizarAlReducir
        Minimalista
        Ninguno
        Normal
        NormalDesactivable
        Numero
        OrigenDatosManual
        PorDefecto
        Predeterminado
        Simple
        SinEstilo
        SinInterfaz
        SoloCadenaTituloFijo
        Standard
        [Text]
        TextBox
        TextBoxNulo
        TextBoxSimple
        Texto
        Todos
        TodosControles
        TodosFiltros
        Tradicional
        TresDimenciones
        UnaFilaConEtiqueta
        Vertical
        caja_texto
        estiloLargo
        lowerUpper
    End Enum

    Private ReadOnly myCheckBox As New CheckBox With {.AutoSize = True, .Location = New Point(0, 3), .Name = "uxchkFiltro"}

    Public Sub New()
        Controls.Add(myCheckBox)
    End Sub

    ''' <summary>Places the value control beside the check box; a change of value switches the filter on.</summary>
    Protected Sub AñadeControl(ByVal control As Control)
        control.Location = New Point(100, 0)
        control.Width = Math.Max(Width - 100, 60)
        control.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Controls.Add(control)
        AddHandler control.TextChanged, Sub() myCheckBox.Checked = control.Text <> String.Empty
    End Sub

    Public ReadOnly Property CheckBox As CheckBox
        Get
            Return myCheckBox
        End Get
    End Property

    Public Property Checked As Boolean
        Get
            Return myCheckBox.Checked
        End Get
        Set(ByVal value As Boolean)
            myCheckBox.Checked = value
        End Set
    End Property

    Public Property Estilo As EstiloControl
    Public Property ColorFoco As Color
    Public Property MargenPanelControles As Integer
    Public Property NombreParametro As String
End Class
