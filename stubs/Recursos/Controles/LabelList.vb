''' <summary>Caption and list box bound to a column; its value is the selected items' values,
''' separated by commas.</summary>
Public Class LabelList
    Inherits LabelBase

    Public Event SelectedValueChanged As EventHandler
    Private ReadOnly myListBox As New ListBoxI With {.IntegralHeight = False}

    Public Sub New()
        AñadeControl(myListBox)
        myListBox.Height = Math.Max(Height - 18, myListBox.Height)
        myListBox.Anchor = myListBox.Anchor Or AnchorStyles.Bottom
        AddHandler myListBox.SelectedValueChanged, Sub(s, e) RaiseEvent SelectedValueChanged(Me, e)
    End Sub

    Public ReadOnly Property ListBox As ListBoxI
        Get
            Return myListBox
        End Get
    End Property

    Public Property Valor As String
        Get
            Return myListBox.Valor
        End Get
        Set(ByVal value As String)
            myListBox.Valor = value
        End Set
    End Property

    Public Sub Cargar()
        myListBox.Cargar()
    End Sub

    ''' <summary>With AutoCargarDatos the items are loaded when the control is first shown.</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If AutoCargarDatos AndAlso myListBox.DataSource Is Nothing Then Cargar()
    End Sub

    Public ReadOnly Property ParametrosSelect As ColeccionParametros
        Get
            Return myListBox.ParametrosSelect
        End Get
    End Property

    Public Property ProcSelect As String
        Get
            Return myListBox.ProcSelect
        End Get
        Set(ByVal value As String)
            myListBox.ProcSelect = value
        End Set
    End Property

    Public Property MiembroMostrar As String
        Get
            Return myListBox.MiembroMostrar
        End Get
        Set(ByVal value As String)
            myListBox.MiembroMostrar = value
        End Set
    End Property

    Public Property MiembroValor As String
        Get
            Return myListBox.MiembroValor
        End Get
        Set(ByVal value As String)
            myListBox.MiembroValor = value
        End Set
    End Property

    Public Property SelectionMode As SelectionMode
        Get
            Return myListBox.SelectionMode
        End Get
        Set(ByVal value As SelectionMode)
            myListBox.SelectionMode = value
        End Set
    End Property
End Class
