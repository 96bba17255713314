''' <summary>The framework's list box: it loads its items from a procedure (ProcSelect), or from its
''' own rows (CustomTable) when UsarCustomTable is set; its value is the selected items' values.</summary>
Public Class ListBoxI
    Inherits ListBox

    ''' <summary>An item of the list's own rows.</summary>
    Public Class CustomTableRow
        Public Property Nombre As String
        Public Property Valor As Object
    End Class

    Public Property ProcSelect As String
    Public Property MiembroMostrar As String
    Public Property MiembroValor As String
    Public Property UsarCustomTable As Boolean
    Public ReadOnly Property CustomTable As New List(Of CustomTableRow)
    Public ReadOnly Property ParametrosSelect As New ColeccionParametros

    ''' <summary>Raised before the items are read from ProcSelect, so that the screen can set ParametrosSelect.</summary>
    Public Event DatosNecesitados As EventHandler

    ''' <summary>A list shown without selection takes its items too: Mono would select the first one.</summary>
    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        Try
            MyBase.OnDataSourceChanged(e)
        Catch ex As ArgumentException When SelectionMode = SelectionMode.None
        End Try
    End Sub

    Public Sub Cargar()
        Dim tabla As DataTable
        If UsarCustomTable Then
            tabla = New DataTable
            tabla.Columns.Add("Valor", GetType(Object))
            tabla.Columns.Add("Nombre", GetType(String))
            For Each fila As CustomTableRow In CustomTable
                tabla.Rows.Add(fila.Valor, fila.Nombre)
            Next
            If String.IsNullOrEmpty(MiembroValor) Then MiembroValor = "Valor"
            If String.IsNullOrEmpty(MiembroMostrar) Then MiembroMostrar = "Nombre"
        ElseIf Not String.IsNullOrEmpty(ProcSelect) Then
            RaiseEvent DatosNecesitados(Me, EventArgs.Empty)
            tabla = Comun.Datos.Select(ProcSelect, ParametrosSelect.Parametros.Clonar())
            For Each columna As String In {MiembroValor, MiembroMostrar}
                If Not String.IsNullOrEmpty(columna) AndAlso Not tabla.Columns.Contains(columna) Then tabla.Columns.Add(columna)
            Next
        Else
            Return
        End If
        DataSource = Nothing
        ValueMember = MiembroValor
        DisplayMember = MiembroMostrar
        DataSource = tabla
        ClearSelected()
    End Sub

    ''' <summary>A list of its own rows fills itself when it is shown.</summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If DataSource Is Nothing AndAlso UsarCustomTable Then Cargar()
    End Sub

    ''' <summary>The values of the selected items, separated by commas; setting it selects them.</summary>
    Public Property Valor As String
        Get
            Return String.Join(",", SelectedItems.Cast(Of Object)().Select(Function(i) Convert.ToString(FilterItemOnProperty(i, ValueMember))))
        End Get
        Set(ByVal value As String)
            If DataSource Is Nothing Then Cargar()
            ClearSelected()
            If String.IsNullOrEmpty(value) Then Return
            Dim valores As String() = value.Split(","c).Select(Function(v) v.Trim()).ToArray()
            For i As Integer = 0 To Items.Count - 1
                If valores.Contains(Convert.ToString(FilterItemOnProperty(Items(i), ValueMember))) Then SetSelected(i, True)
            Next
        End Set
    End Property
End Class
