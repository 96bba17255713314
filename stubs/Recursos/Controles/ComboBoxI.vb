''' <summary>The framework's combo box: it loads its items from a procedure (ProcSelect), or
''' from its own rows (CustomTable) when UsarCustomTable is set, or with Sí / No when CargarConSiNo is set.</summary>
Public Class ComboBoxI
    Inherits ComboBox

    Public Property ProcSelect As String
    Public Property MiembroMostrar As String
    Public Property MiembroValor As String
    Public Property CargarConSiNo As Boolean
    Public Property UsarCustomTable As Boolean
    Public Property ColorFoco As Color
    Public Property IgnorarBorrarValor As Boolean
    ''' <summary>No empty item: the first item is chosen when the list is loaded.</summary>
    Public Property SeleccionarSiempre As Boolean
    ''' <summary>With SeleccionarSiempre, the empty first item stays, and it is the one chosen.</summary>
    Public Property AnadirElementoSinAsignar As Boolean
    Public ReadOnly Property CustomTable As New CustomTableI
    Public ReadOnly Property ParametrosSelect As New ColeccionParametros

    ''' <summary>Raised before the items are read from ProcSelect, so that the screen can set ParametrosSelect.</summary>
    Public Event DatosNecesitados As EventHandler
    Private myPidiendoDatos As Boolean
    Private myCargando As Boolean

    ''' <summary>An item of the combo's own list.</summary>
    Public Class CustomTableRow
        Public Property Nombre As String
        Public Property Valor As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal nombre As String, ByVal valor As Object)
            Me.Nombre = nombre
            Me.Valor = valor
        End Sub
    End Class

    Public Class CustomTableI
        Inherits List(Of CustomTableRow)
    End Class

    ''' <summary>Fills the items; an empty first item lets the value be left unset.</summary>
    Public Sub Cargar()
        Dim tabla As DataTable
        If CargarConSiNo Then
            tabla = New DataTable
            tabla.Columns.Add("Valor", GetType(Integer))
            tabla.Columns.Add("Texto", GetType(String))
            tabla.Rows.Add(1, "Sí")
            tabla.Rows.Add(0, "No")
            MiembroValor = "Valor" : MiembroMostrar = "Texto"
        ElseIf UsarCustomTable Then
            tabla = New DataTable
            tabla.Columns.Add("Valor", GetType(Object))
            tabla.Columns.Add("Nombre", GetType(String))
            For Each fila As CustomTableRow In CustomTable
                tabla.Rows.Add(fila.Valor, fila.Nombre)
            Next
            If String.IsNullOrEmpty(MiembroValor) Then MiembroValor = If(String.IsNullOrEmpty(ValueMember), "Valor", ValueMember)
            If String.IsNullOrEmpty(MiembroMostrar) Then MiembroMostrar = If(String.IsNullOrEmpty(DisplayMember), "Nombre", DisplayMember)
        ElseIf Not String.IsNullOrEmpty(ProcSelect) Then
            ' A screen that loads the combo from its DatosNecesitados is not asked again.
            If Not myPidiendoDatos Then
                myPidiendoDatos = True
                Try
                    RaiseEvent DatosNecesitados(Me, EventArgs.Empty)
                Finally
                    myPidiendoDatos = False
                End Try
            End If
            tabla = Comun.Datos.Select(ProcSelect, ParametrosSelect.Parametros.Clonar())
            For Each columna As String In {MiembroValor, MiembroMostrar}
                If Not String.IsNullOrEmpty(columna) AndAlso Not tabla.Columns.Contains(columna) Then tabla.Columns.Add(columna)
            Next
        Else
            Return
        End If
        If Not SeleccionarSiempre OrElse AnadirElementoSinAsignar Then tabla.Rows.InsertAt(tabla.NewRow(), 0)
        Dim anterior As Object = Valor
        ' A list of its own loaded again as it was keeps the item chosen: the edit screens load every
        ' combo after those of their own list filled themselves when shown, and their handlers chose.
        Dim elegido As Integer = If(anterior IsNot Nothing AndAlso (CargarConSiNo OrElse UsarCustomTable) AndAlso MuestraCustomTable(), SelectedIndex, -1)
        myCargando = True
        Try
            DataSource = Nothing
            ValueMember = MiembroValor
            DisplayMember = MiembroMostrar
            DataSource = tabla
            SelectedIndex = If(elegido >= 0, elegido, If(SeleccionarSiempre AndAlso tabla.Rows.Count > 0, 0, -1))
        Finally
            myCargando = False
        End Try
        If Not Object.Equals(anterior, Valor) Then OnSelectedValueChanged(EventArgs.Empty)
    End Sub

    ''' <summary>While its items load the combo tells no change of its value: the screens' handlers
    ''' read it loaded, told once when the load changed its value.</summary>
    Protected Overrides Sub OnSelectedValueChanged(ByVal e As EventArgs)
        If Not myCargando Then MyBase.OnSelectedValueChanged(e)
    End Sub

    ''' <summary>A combo of its own list fills itself when it is shown.</summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If DataSource Is Nothing AndAlso (UsarCustomTable OrElse CargarConSiNo) Then Cargar()
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        MyBase.OnEnter(e)
        If Not ColorFoco.IsEmpty Then BackColor = ColorFoco
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        MyBase.OnLeave(e)
        If Not ColorFoco.IsEmpty Then BackColor = SystemColors.Window
    End Sub

    ''' <summary>Selects the item whose value is the one given, also when it comes as text ("1" for 1)
    ''' as a typed list finds it; a combo of its own list fills itself first.</summary>
    Public Shadows Property SelectedValue As Object
        Get
            Return MyBase.SelectedValue
        End Get
        Set(ByVal value As Object)
            If DataSource Is Nothing OrElse TypeOf DataSource Is DataTable Then
                Valor = value
            Else
                MyBase.SelectedValue = value
            End If
        End Set
    End Property

    ''' <summary>Whether a combo of its own list shows its CustomTable as the screen left it (a screen may fill it again).</summary>
    Private Function MuestraCustomTable() As Boolean
        Dim tabla As DataTable = TryCast(DataSource, DataTable)
        If Not UsarCustomTable OrElse CargarConSiNo OrElse tabla Is Nothing Then Return True
        Return tabla.Rows.Cast(Of DataRow)().Skip(If(Not SeleccionarSiempre OrElse AnadirElementoSinAsignar, 1, 0)).Select(Function(r) Convert.ToString(r("Nombre")) & "|" & Convert.ToString(r("Valor"))).
            SequenceEqual(CustomTable.Select(Function(f) f.Nombre & "|" & Convert.ToString(f.Valor)))
    End Function

    ''' <summary>The chosen value; Nothing when none is chosen (the screens read it with CInt, so none is 0).</summary>
    Public Property Valor As Object
        Get
            Return If(SelectedValue Is Nothing OrElse IsDBNull(SelectedValue), Nothing, SelectedValue)
        End Get
        Set(ByVal value As Object)
            If DataSource Is Nothing OrElse Not MuestraCustomTable() Then Cargar()
            If value Is Nothing OrElse IsDBNull(value) Then
                SelectedIndex = -1
            Else
                If TypeOf value Is [Enum] Then value = Convert.ToInt64(value)
                Dim tabla As DataTable = TryCast(DataSource, DataTable)
                Dim i As Integer = If(tabla Is Nothing, -1, tabla.Rows.IndexOf(tabla.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Convert.ToString(r(ValueMember)) = Convert.ToString(If(TypeOf value Is Boolean, If(CBool(value), 1, 0), value)))))
                SelectedIndex = i
            End If
        End Set
    End Property
End Class
