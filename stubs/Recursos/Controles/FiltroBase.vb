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

    Public Event CheckedChanged As EventHandler

    ''' <summary>The check box; a subclass's designer reaches it by this name.</summary>
    Protected Friend WithEvents uxchkFiltro As New CheckBox With {.AutoSize = True, .Location = New Point(0, 3), .Name = "uxchkFiltro"}
    Private myControl As Control
    Private myCargando As Boolean

    Public Sub New()
        Controls.Add(uxchkFiltro)
    End Sub

    ''' <summary>Places the value control beside the check box; a change of its text switches the
    ''' filter on (off when emptied), unless the control says itself when its value is set.</summary>
    Protected Sub AñadeControl(ByVal control As Control, Optional ByVal marcarAlCambiarTexto As Boolean = True)
        myControl = control
        control.Location = New Point(100, 0)
        control.Width = Math.Max(Width - 100, 60)
        control.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Controls.Add(control)
        If marcarAlCambiarTexto Then AddHandler control.TextChanged, Sub() MarcaSegunValor()
    End Sub

    ''' <summary>The value control fills the filter's width beside the check box, whatever the size the filter had when it was added.</summary>
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        If myControl IsNot Nothing Then myControl.Width = Math.Max(Width - myControl.Left, 60)
    End Sub

    ''' <summary>Switches the filter on when the value control shows a value, off when it shows none.</summary>
    Protected Sub MarcaSegunValor()
        If Not myCargando Then uxchkFiltro.Checked = myControl.Text <> String.Empty
    End Sub

    ''' <summary>Runs a load of the value control's items without touching the check box.</summary>
    Protected Sub SinMarcar(ByVal accion As Action)
        myCargando = True
        Try
            accion()
        Finally
            myCargando = False
        End Try
    End Sub

    Private Sub uxchkFiltro_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxchkFiltro.CheckedChanged
        RaiseEvent CheckedChanged(Me, e)
    End Sub

    Public ReadOnly Property CheckBox As CheckBox
        Get
            Return uxchkFiltro
        End Get
    End Property

    Public Property Checked As Boolean
        Get
            Return uxchkFiltro.Checked
        End Get
        Set(ByVal value As Boolean)
            uxchkFiltro.Checked = value
        End Set
    End Property

    ''' <summary>The filter's caption.</summary>
    Public Property Texto As String
        Get
            Return uxchkFiltro.Text
        End Get
        Set(ByVal value As String)
            uxchkFiltro.Text = value
        End Set
    End Property

    ''' <summary>The value as the user reads it.</summary>
    Protected Overridable ReadOnly Property TextoValor As String
        Get
            Return If(myControl Is Nothing, String.Empty, myControl.Text)
        End Get
    End Property

    ''' <summary>The filter as the status bar shows it.</summary>
    Public ReadOnly Property CadenaFiltrado As String
        Get
            Return If(GenerarCadenaFiltrado, Texto & ": " & TextoValor, String.Empty)
        End Get
    End Property

    ''' <summary>Adds the filter's parameters when it is on, unless the screen builds them itself
    ''' (GenerarParametros False).</summary>
    Public Overridable Sub CogeParametros(ByVal parametros As Comun.Datos.GestorParametros)
        If Checked AndAlso GenerarParametros AndAlso Not String.IsNullOrEmpty(NombreParametro) Then parametros.Add(NombreParametro, CObj(Me).Valor)
    End Sub

    Public Property Estilo As EstiloControl
    Public Property ColorFoco As Color
    Public Property MargenPanelControles As Integer
    Public Property NombreParametro As String
    Public Property GenerarParametros As Boolean = True
    Public Property GenerarCadenaFiltrado As Boolean = True
End Class
