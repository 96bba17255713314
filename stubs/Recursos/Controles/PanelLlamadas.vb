''' <summary>The switchboard's calls (DataTable, or the rows of Procedimiento): picking one gives
''' its id (ColumnaValor) and puts its number (ColumnaTelefono) in TextBoxTelefono.</summary>
Public Class PanelLlamadas
    Inherits UserControl

    Private ReadOnly myComboBox As New ComboBoxI With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Top, .Name = "uxcmbLlamadas"}
    Private ReadOnly myTextBoxTelefono As New TextBoxI With {.Dock = DockStyle.Top, .Name = "uxtxtTelefono"}

    Public Sub New()
        Controls.Add(myTextBoxTelefono)
        Controls.Add(myComboBox)
        AddHandler myComboBox.SelectionChangeCommitted, Sub()
                                                            Dim fila As DataRowView = TryCast(myComboBox.SelectedItem, DataRowView)
                                                            If fila IsNot Nothing AndAlso Not String.IsNullOrEmpty(ColumnaTelefono) AndAlso fila.Row.Table.Columns.Contains(ColumnaTelefono) Then myTextBoxTelefono.Text = Convert.ToString(fila(ColumnaTelefono))
                                                        End Sub
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If DesignMode Then Return
        If DataTable Is Nothing AndAlso Not String.IsNullOrEmpty(Procedimiento) Then DataTable = Comun.Datos.Select(Procedimiento)
        If DataTable Is Nothing Then Return
        myComboBox.ValueMember = ColumnaValor
        myComboBox.DisplayMember = ColumnaMostrar
        myComboBox.DataSource = DataTable
        myComboBox.SelectedIndex = -1
    End Sub

    ''' <summary>The id of the call picked; 0 when none.</summary>
    Public ReadOnly Property IdLlamadaCentralita As Integer
        Get
            Return If(Comun.Datos.IsNullOrNothingOrEmpty(myComboBox.SelectedValue) OrElse Not IsNumeric(myComboBox.SelectedValue), 0, CInt(myComboBox.SelectedValue))
        End Get
    End Property

    Public ReadOnly Property TextBoxTelefono As TextBoxI
        Get
            Return myTextBoxTelefono
        End Get
    End Property

    Public Property DataTable As DataTable
    Public Property Procedimiento As String
    Public Property ColumnaMostrar As String
    Public Property ColumnaValor As String
    Public Property ColumnaTelefono As String
End Class
