''' <summary>Combo box filter of a list screen: its items come from ProcSelect with
''' ParametrosSelect, or Sí / No with CargarConSiNo.</summary>
Public Class FiltroCombo
    Inherits FiltroBase

    Public Event SelectedValueChanged As EventHandler
    Public Event SelectedIndexChanged As EventHandler
    ''' <summary>Raised before the items load, so that the screen can set ParametrosSelect.</summary>
    Public Event DatosNecesitados As EventHandler

    Private ReadOnly myComboBox As New ComboBoxI

    Public Sub New()
        AñadeControl(myComboBox)
        AddHandler myComboBox.SelectedValueChanged, Sub(s, e) RaiseEvent SelectedValueChanged(Me, e)
        AddHandler myComboBox.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, e)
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

    ''' <summary>Loads the items (the value chosen stays when it is still there); a first empty item
    ''' leaves the filter unset, unless SeleccionarSiempre picks the first one.</summary>
    Public Sub CargaDatos()
        RaiseEvent DatosNecesitados(Me, EventArgs.Empty)
        Dim tabla As DataTable
        If CargarConSiNo Then
            tabla = New DataTable
            tabla.Columns.Add("Valor", GetType(Integer))
            tabla.Columns.Add("Texto", GetType(String))
            tabla.Rows.Add(1, "Sí")
            tabla.Rows.Add(0, "No")
            MiembroValor = "Valor" : MiembroMostrar = "Texto"
        ElseIf Not String.IsNullOrEmpty(ProcSelect) Then
            tabla = Comun.Datos.Select(ProcSelect, ParametrosSelect.Parametros.Clonar())
            For Each columna As String In {MiembroValor, MiembroMostrar}
                If Not String.IsNullOrEmpty(columna) AndAlso Not tabla.Columns.Contains(columna) Then tabla.Columns.Add(columna)
            Next
        Else
            Return
        End If
        If Not SeleccionarSiempre OrElse AnadirElementoSinAsignar Then tabla.Rows.InsertAt(tabla.NewRow(), 0)
        Dim anterior As Object = If(myComboBox.DataSource Is Nothing, Nothing, myComboBox.SelectedValue)
        SinMarcar(Sub()
                      myComboBox.DataSource = Nothing
                      myComboBox.ValueMember = MiembroValor
                      myComboBox.DisplayMember = MiembroMostrar
                      myComboBox.DataSource = tabla
                      myComboBox.SelectedIndex = If(SeleccionarSiempre AndAlso tabla.Rows.Count > 0, 0, -1)
                      If anterior IsNot Nothing AndAlso Not IsDBNull(anterior) Then myComboBox.Valor = anterior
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

    Public Property DropDownStyle As ComboBoxStyle
        Get
            Return myComboBox.DropDownStyle
        End Get
        Set(ByVal value As ComboBoxStyle)
            myComboBox.DropDownStyle = value
        End Set
    End Property

    Public ReadOnly Property ParametrosSelect As New ColeccionParametros
    Public Property ModoSeleccionLista As Comun.ControlUX.ModoSeleccionLista
    Public Property AutoCargarDatos As Boolean
    Public Property UsarComboEscribe As Boolean
    Public Property SeleccionarSiempre As Boolean
    Public Property AnadirElementoSinAsignar As Boolean
End Class
