''' <summary>Combo box filter of a list screen.</summary>
Public Class FiltroCombo
    Inherits FiltroBase

    Private ReadOnly myComboBox As New ComboBoxI

    Public Sub New()
        AñadeControl(myComboBox)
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

    Public Property ModoSeleccionLista As Comun.ControlUX.ModoSeleccionLista
End Class
