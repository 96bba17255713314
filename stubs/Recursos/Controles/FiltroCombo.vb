''' <summary>Combo box filter of a list screen: its items come from ProcSelect with
''' ParametrosSelect, from CustomTable, or Sí / No with CargarConSiNo (see ComboBoxI). Loading
''' leaves the check box as it is; a value chosen by the user or set through Valor switches it.</summary>
Public Class FiltroCombo
    Inherits FiltroBase

    Public Event SelectedValueChanged As EventHandler
    Public Event SelectedIndexChanged As EventHandler
    ''' <summary>Raised before the items load, so that the screen can set ParametrosSelect.</summary>
    Public Event DatosNecesitados As EventHandler

    Private ReadOnly myComboBox As New ComboBoxI

    Public Sub New()
        AñadeControl(myComboBox, False)
        AddHandler myComboBox.SelectedValueChanged, Sub(s, e) RaiseEvent SelectedValueChanged(Me, e)
        AddHandler myComboBox.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, e)
        AddHandler myComboBox.DatosNecesitados, Sub(s, e) RaiseEvent DatosNecesitados(Me, e)
        AddHandler myComboBox.SelectionChangeCommitted, Sub() MarcaSegunValor()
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
            If myComboBox.DataSource Is Nothing Then CargaDatos()
            myComboBox.Valor = value
            MarcaSegunValor()
        End Set
    End Property

    ''' <summary>The value as a whole number; 0 when none is chosen.</summary>
    Public ReadOnly Property ValorNullableOfInteger As Integer
        Get
            Return If(Comun.Datos.IsNullOrNothingOrEmpty(Valor), 0, CInt(Valor))
        End Get
    End Property

    Public Sub Cargar()
        CargaDatos()
    End Sub

    Public Sub CargaDatosAhora()
        CargaDatos()
    End Sub

    ''' <summary>Loads the items (see ComboBoxI.SeleccionarSiempre), keeping the value chosen when it is still there.</summary>
    Public Sub CargaDatos()
        Dim anterior As Object = If(myComboBox.DataSource Is Nothing, Nothing, myComboBox.SelectedValue)
        SinMarcar(Sub()
                      myComboBox.Cargar()
                      If TypeOf myComboBox.DataSource Is DataTable AndAlso anterior IsNot Nothing AndAlso Not IsDBNull(anterior) Then myComboBox.Valor = anterior
                  End Sub)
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

    Public Property UsarCustomTable As Boolean
        Get
            Return myComboBox.UsarCustomTable
        End Get
        Set(ByVal value As Boolean)
            myComboBox.UsarCustomTable = value
        End Set
    End Property

    Public ReadOnly Property CustomTable As ComboBoxI.CustomTableI
        Get
            Return myComboBox.CustomTable
        End Get
    End Property

    Public ReadOnly Property ParametrosSelect As ColeccionParametros
        Get
            Return myComboBox.ParametrosSelect
        End Get
    End Property

    Public Property DropDownStyle As ComboBoxStyle
        Get
            Return myComboBox.DropDownStyle
        End Get
        Set(ByVal value As ComboBoxStyle)
            myComboBox.DropDownStyle = value
        End Set
    End Property

    Public Property ModoSeleccionLista As Comun.ControlUX.ModoSeleccionLista
    Public Property AutoCargarDatos As Boolean
    Public Property UsarComboEscribe As Boolean

    Public Property SeleccionarSiempre As Boolean
        Get
            Return myComboBox.SeleccionarSiempre
        End Get
        Set(ByVal value As Boolean)
            myComboBox.SeleccionarSiempre = value
        End Set
    End Property

    Public Property AnadirElementoSinAsignar As Boolean
        Get
            Return myComboBox.AnadirElementoSinAsignar
        End Get
        Set(ByVal value As Boolean)
            myComboBox.AnadirElementoSinAsignar = value
        End Set
    End Property
End Class
