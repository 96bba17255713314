''' <summary>A person's details: name, surnames, birth date, sex (from ProcedimientoSexo with
''' ParametrosSelect) and social security number.</summary>
Public Class PanelDatosPersonales
    Inherits UserControl

    Private ReadOnly myTextBoxNombre As New TextBoxI With {.Name = "uxtxtNombre"}
    Private ReadOnly myTextBoxPrimerApellido As New TextBoxI With {.Name = "uxtxtPrimerApellido"}
    Private ReadOnly myTextBoxSegundoApellido As New TextBoxI With {.Name = "uxtxtSegundoApellido"}
    Private ReadOnly myDateTimePickerFechaNacimiento As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Name = "uxdtpFechaNacimiento"}
    Private ReadOnly myComboBoxSexo As New ComboBoxI With {.DropDownStyle = ComboBoxStyle.DropDownList, .SeleccionarSiempre = True, .Name = "uxcmbSexo"}
    Private ReadOnly myTextBoxNuss As New TextBoxI With {.Name = "uxtxtNuss"}

    Public Sub New()
        Dim tabla As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 6, .RowCount = 2}
        For Each par As Tuple(Of String, Control) In {Tuple.Create("Nombre", CType(myTextBoxNombre, Control)), Tuple.Create("1er apellido", CType(myTextBoxPrimerApellido, Control)), Tuple.Create("2º apellido", CType(myTextBoxSegundoApellido, Control)),
                                                      Tuple.Create("F. nacimiento", CType(myDateTimePickerFechaNacimiento, Control)), Tuple.Create("Sexo", CType(myComboBoxSexo, Control)), Tuple.Create("Nº S.S.", CType(myTextBoxNuss, Control))}
            tabla.Controls.Add(New Label With {.Text = par.Item1, .AutoSize = True})
            par.Item2.Dock = DockStyle.Fill
            tabla.Controls.Add(par.Item2)
        Next
        Controls.Add(tabla)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If Not DesignMode Then CargaSexos()
    End Sub

    ''' <summary>Loads the list of sexes once.</summary>
    Private Sub CargaSexos()
        If myComboBoxSexo.DataSource IsNot Nothing OrElse String.IsNullOrEmpty(ProcedimientoSexo) Then Return
        myComboBoxSexo.ProcSelect = ProcedimientoSexo.Trim()
        myComboBoxSexo.MiembroValor = MiembroValorSexo
        myComboBoxSexo.MiembroMostrar = MiembroMostrarSexo
        myComboBoxSexo.Cargar()
    End Sub

    Public ReadOnly Property TextBoxNombre As TextBoxI
        Get
            Return myTextBoxNombre
        End Get
    End Property

    Public ReadOnly Property TextBoxPrimerApellido As TextBoxI
        Get
            Return myTextBoxPrimerApellido
        End Get
    End Property

    Public ReadOnly Property TextBoxSegundoApellido As TextBoxI
        Get
            Return myTextBoxSegundoApellido
        End Get
    End Property

    Public ReadOnly Property DateTimePickerFechaNacimiento As DateTimePicker
        Get
            Return myDateTimePickerFechaNacimiento
        End Get
    End Property

    Public ReadOnly Property ComboBoxSexo As ComboBoxI
        Get
            CargaSexos()
            Return myComboBoxSexo
        End Get
    End Property

    Public ReadOnly Property TextBoxNuss As TextBoxI
        Get
            Return myTextBoxNuss
        End Get
    End Property

    Public ReadOnly Property ParametrosSelect As ColeccionParametros
        Get
            Return myComboBoxSexo.ParametrosSelect
        End Get
    End Property

    Public Property ProcedimientoSexo As String
    Public Property MiembroMostrarSexo As String
    Public Property MiembroValorSexo As String
End Class
