''' <summary>Caption and combo box bound to a column.</summary>
Public Class LabelCombo
    Inherits LabelBase

    Private ReadOnly myComboBox As New ComboBoxI

    Public Sub New()
        AñadeControl(myComboBox)
        AddHandler myComboBox.SelectedValueChanged, Sub(s, e) RaiseEvent SelectedValueChanged(Me, e)
        AddHandler myComboBox.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, e)
        AddHandler myComboBox.LostFocus, Sub(s, e) RaiseEvent LostFocusComboBox(Me, e)
        AddHandler myComboBox.DatosNecesitados, Sub(s, e) RaiseEvent DatosNecesitados(Me, e)
    End Sub

    Public ReadOnly Property ComboBox As ComboBoxI
        Get
            Return myComboBox
        End Get
    End Property

    Public Property Valor As Object
        Get
            Return myComboBox.Valor
        End Get
        Set(ByVal value As Object)
            myComboBox.Valor = value
        End Set
    End Property

    Public Sub Cargar()
        myComboBox.Cargar()
    End Sub

    Public Property ProcSelect As String
        Get
            Return myComboBox.ProcSelect
        End Get
        Set(ByVal value As String)
            myComboBox.ProcSelect = value
        End Set
    End Property

    Public Property MiembroMostrar As String
        Get
            Return myComboBox.MiembroMostrar
        End Get
        Set(ByVal value As String)
            myComboBox.MiembroMostrar = value
        End Set
    End Property

    Public Property MiembroValor As String
        Get
            Return myComboBox.MiembroValor
        End Get
        Set(ByVal value As String)
            myComboBox.MiembroValor = value
        End Set
    End Property

    Public Property CargarConSiNo As Boolean
        Get
            Return myComboBox.CargarConSiNo
        End Get
        Set(ByVal value As Boolean)
            myComboBox.CargarConSiNo = value
        End Set
    End Property

    Public Property DropDownStyle As ComboBoxStyle
        Get
            Return myComboBox.DropDownStyle
        End Get
        Set(ByVal value As ComboBoxStyle)
            myComboBox.DropDownStyle = value
        End Set
    End Property

    Public Property FormularioLink As Object
    Public Property ModoSeleccionLista As Comun.ControlUX.ModoSeleccionLista

    Public Event SelectedValueChanged As EventHandler
    Public Event SelectedIndexChanged As EventHandler
    Public Event LostFocusComboBox As EventHandler
    ''' <summary>Raised before the items are read from ProcSelect, so that the screen can set ParametrosSelect.</summary>
    Public Event DatosNecesitados As EventHandler

    Public ReadOnly Property ParametrosSelect As ColeccionParametros
        Get
            Return myComboBox.ParametrosSelect
        End Get
    End Property

    Public ReadOnly Property CustomTable As ComboBoxI.CustomTableI
        Get
            Return myComboBox.CustomTable
        End Get
    End Property

    Public Property UsarCustomTable As Boolean
        Get
            Return myComboBox.UsarCustomTable
        End Get
        Set(ByVal value As Boolean)
            myComboBox.UsarCustomTable = value
        End Set
    End Property

    Public ReadOnly Property ValorNullableOfInteger As Integer?
        Get
            Return EnteroNullable(Valor)
        End Get
    End Property

    ''' <summary>With AutoCargarDatos the items are loaded when the control is first shown, if nothing loaded them.</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If AutoCargarDatos AndAlso myComboBox.DataSource Is Nothing Then Cargar()
    End Sub

    Public Sub CargaDatos()
        Cargar()
    End Sub

    Public Sub CargaDatosAhora()
        Cargar()
    End Sub

    ''' <summary>Prepares the control made in code: it loads its items when AutoCargarDatos is set.</summary>
    Public Sub Inicializacion()
        If AutoCargarDatos Then Cargar()
    End Sub

    Public Property AnadirElementoSinAsignar As Boolean
    Public Property SeleccionarSiempre As Boolean
        Get
            Return myComboBox.SeleccionarSiempre
        End Get
        Set(ByVal value As Boolean)
            myComboBox.SeleccionarSiempre = value
        End Set
    End Property
    Public Property UsarComboEscribe As Boolean
End Class
