''' <summary>Multiple-choice filter of a list screen: its items come from ProcSelect with
''' ParametrosSelect or from CustomTable (see ListBoxI); it sends the values chosen, separated by
''' commas. Items the user picks switch it on.</summary>
Public Class FiltroList
    Inherits FiltroBase

    Private ReadOnly myListBox As New ListBoxI With {.SelectionMode = SelectionMode.MultiSimple, .IntegralHeight = False}

    Public Sub New()
        AñadeControl(myListBox, False)
        AddHandler myListBox.SelectedIndexChanged, Sub() If myListBox.ContainsFocus Then Checked = myListBox.SelectedItems.Count > 0
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        myListBox.Height = Math.Max(Height - myListBox.Top, myListBox.ItemHeight * 2)
        If Not DesignMode AndAlso myListBox.DataSource Is Nothing AndAlso (AutoCargarDatos OrElse UsarCustomTable) Then CargaDatosAhora()
    End Sub

    Public Sub CargaDatosAhora()
        SinMarcar(AddressOf myListBox.Cargar)
    End Sub

    Public ReadOnly Property ListBox As ListBoxI
        Get
            Return myListBox
        End Get
    End Property

    ''' <summary>The values chosen, separated by commas.</summary>
    Public Property Valor As String
        Get
            Return myListBox.Valor
        End Get
        Set(ByVal value As String)
            myListBox.Valor = value
            Checked = myListBox.SelectedItems.Count > 0
        End Set
    End Property

    ''' <summary>The values chosen, one by one.</summary>
    Public ReadOnly Property ValorColeccion As List(Of String)
        Get
            Return If(Valor = String.Empty, New List(Of String), Valor.Split(","c).ToList())
        End Get
    End Property

    Protected Overrides ReadOnly Property TextoValor As String
        Get
            Return String.Join(", ", myListBox.SelectedItems.Cast(Of Object)().Select(Function(i) myListBox.GetItemText(i)))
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

    Public Property UsarCustomTable As Boolean
        Get
            Return myListBox.UsarCustomTable
        End Get
        Set(ByVal value As Boolean)
            myListBox.UsarCustomTable = value
        End Set
    End Property

    Public ReadOnly Property CustomTable As List(Of ListBoxI.CustomTableRow)
        Get
            Return myListBox.CustomTable
        End Get
    End Property

    Public ReadOnly Property ParametrosSelect As ColeccionParametros
        Get
            Return myListBox.ParametrosSelect
        End Get
    End Property

    Public Property AutoCargarDatos As Boolean
End Class
