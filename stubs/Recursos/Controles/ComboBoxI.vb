''' <summary>The framework's combo box: it loads its items from a procedure (ProcSelect), or
''' with Sí / No when CargarConSiNo is set.</summary>
Public Class ComboBoxI
    Inherits ComboBox

    Public Property ProcSelect As String
    Public Property MiembroMostrar As String
    Public Property MiembroValor As String
    Public Property CargarConSiNo As Boolean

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
        ElseIf Not String.IsNullOrEmpty(ProcSelect) Then
            tabla = Comun.Datos.Select(ProcSelect)
            For Each columna As String In {MiembroValor, MiembroMostrar}
                If Not String.IsNullOrEmpty(columna) AndAlso Not tabla.Columns.Contains(columna) Then tabla.Columns.Add(columna)
            Next
        Else
            Return
        End If
        Dim vacia As DataRow = tabla.NewRow()
        tabla.Rows.InsertAt(vacia, 0)
        DataSource = Nothing
        ValueMember = MiembroValor
        DisplayMember = MiembroMostrar
        DataSource = tabla
        SelectedIndex = -1
    End Sub

    Public Property Valor As Object
        Get
            Return If(SelectedValue, DBNull.Value)
        End Get
        Set(ByVal value As Object)
            If DataSource Is Nothing Then Cargar()
            If value Is Nothing OrElse IsDBNull(value) Then
                SelectedIndex = -1
            Else
                Dim tabla As DataTable = TryCast(DataSource, DataTable)
                Dim i As Integer = If(tabla Is Nothing, -1, tabla.Rows.IndexOf(tabla.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Convert.ToString(r(ValueMember)) = Convert.ToString(If(TypeOf value Is Boolean, If(CBool(value), 1, 0), value)))))
                SelectedIndex = i
            End If
        End Set
    End Property
End Class
