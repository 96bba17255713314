''' <summary>Month or quarter filter: one list with the twelve months and the four quarters; it
''' sends the months chosen (NombreParametroMes) and the quarter (NombreParametroTrimestre).</summary>
Public Class FiltroMesTrimestre
    Inherits FiltroBase

    Private ReadOnly myComboBox As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}

    Public Sub New()
        Dim tabla As New DataTable
        tabla.Columns.Add("Mes", GetType(Integer))
        tabla.Columns.Add("Trimestre", GetType(Integer))
        tabla.Columns.Add("Nombre", GetType(String))
        tabla.Rows.Add(0, 0, String.Empty)
        For mes As Integer = 1 To 12
            tabla.Rows.Add(mes, 0, StrConv(Globalization.CultureInfo.GetCultureInfo("es-ES").DateTimeFormat.GetMonthName(mes), VbStrConv.ProperCase))
        Next
        For trimestre As Integer = 1 To 4
            tabla.Rows.Add(0, trimestre, trimestre & "º Trimestre")
        Next
        myComboBox.DisplayMember = "Nombre"
        ' Its own binding context gives the list its items at once, for a designer that sets Mes.
        myComboBox.BindingContext = New BindingContext()
        myComboBox.DataSource = tabla
        AñadeControl(myComboBox)
    End Sub

    Private ReadOnly Property Fila As DataRowView
        Get
            Return TryCast(myComboBox.SelectedItem, DataRowView)
        End Get
    End Property

    Private Sub Selecciona(ByVal columna As String, ByVal valor As Integer)
        Dim tabla As DataTable = CType(myComboBox.DataSource, DataTable)
        Dim i As Integer = tabla.Rows.IndexOf(tabla.Select(columna & " = " & valor & If(valor = 0, " AND Mes = 0 AND Trimestre = 0", "")).FirstOrDefault())
        myComboBox.SelectedIndex = Math.Max(i, 0)
    End Sub

    ''' <summary>The month chosen (1 to 12), 0 when none.</summary>
    Public Property Mes As Integer
        Get
            Return If(Fila Is Nothing, 0, CInt(Fila("Mes")))
        End Get
        Set(ByVal value As Integer)
            Selecciona("Mes", value)
        End Set
    End Property

    ''' <summary>The quarter chosen (1 to 4), 0 when none.</summary>
    Public Property Trimestre As Integer
        Get
            Return If(Fila Is Nothing, 0, CInt(Fila("Trimestre")))
        End Get
        Set(ByVal value As Integer)
            Selecciona("Trimestre", value)
        End Set
    End Property

    ''' <summary>The months chosen, as a list: the month, or the quarter's three.</summary>
    Public ReadOnly Property Valor As String
        Get
            If Mes > 0 Then Return CStr(Mes)
            If Trimestre > 0 Then Return String.Join(",", Enumerable.Range(Trimestre * 3 - 2, 3))
            Return String.Empty
        End Get
    End Property

    Public Overrides Sub CogeParametros(ByVal parametros As Comun.Datos.GestorParametros)
        If Not Checked OrElse Not GenerarParametros Then Return
        If Not String.IsNullOrEmpty(NombreParametroMes) Then parametros.Add(NombreParametroMes, Valor)
        If Trimestre > 0 AndAlso Not String.IsNullOrEmpty(NombreParametroTrimestre) Then parametros.Add(NombreParametroTrimestre, CStr(Trimestre))
    End Sub

    Public Property DropDownStyle As ComboBoxStyle
        Get
            Return myComboBox.DropDownStyle
        End Get
        Set(ByVal value As ComboBoxStyle)
            myComboBox.DropDownStyle = value
        End Set
    End Property

    Public Property NombreParametroMes As String
    Public Property NombreParametroTrimestre As String
    Public Property AltoListBoxMes As Integer
    Public Property ListBox As ListBox
    Public Property ProcSelect As String
    Public Property MiembroMostrar As String
    Public Property MiembroValor As String
End Class
