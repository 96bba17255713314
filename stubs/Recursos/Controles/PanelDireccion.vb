''' <summary>Address fields: street, postal code, town, province and country; the province and
''' country lists come from ProcedimientoProvincias and ProcedimientoPaises.</summary>
Public Class PanelDireccion
    Inherits UserControl

    ''' <summary>Raised when the postal code loses the focus, so that the screen can fill the rest.</summary>
    Public Event LostFocusTextBoxCodigoPostal As EventHandler

    Private ReadOnly myTextBoxDireccion As New TextBoxI With {.Dock = DockStyle.Fill, .Name = "uxtxtDireccion"}
    Private ReadOnly myTextBoxCodigoPostal As New TextBoxI With {.Dock = DockStyle.Fill, .Name = "uxtxtCodigoPostal"}
    Private ReadOnly myTextBoxPoblacion As New TextBoxI With {.Dock = DockStyle.Fill, .Name = "uxtxtPoblacion"}
    Private ReadOnly myComboBoxProvincia As New ComboBoxI With {.Dock = DockStyle.Fill, .Name = "uxcmbProvincia"}
    Private ReadOnly myComboBoxPais As New ComboBoxI With {.Dock = DockStyle.Fill, .Name = "uxcmbPais"}
    Private ReadOnly myLabelProvincia As New Label With {.Text = "Provincia", .AutoSize = True}

    Public Sub New()
        Dim tabla As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2}
        tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        tabla.Controls.Add(New Label With {.Text = "Dirección", .AutoSize = True}, 0, 0)
        tabla.Controls.Add(myTextBoxDireccion, 1, 0)
        tabla.Controls.Add(New Label With {.Text = "C.P.", .AutoSize = True}, 0, 1)
        tabla.Controls.Add(myTextBoxCodigoPostal, 1, 1)
        tabla.Controls.Add(New Label With {.Text = "Población", .AutoSize = True}, 0, 2)
        tabla.Controls.Add(myTextBoxPoblacion, 1, 2)
        tabla.Controls.Add(myLabelProvincia, 0, 3)
        tabla.Controls.Add(myComboBoxProvincia, 1, 3)
        tabla.Controls.Add(New Label With {.Text = "País", .AutoSize = True}, 0, 4)
        tabla.Controls.Add(myComboBoxPais, 1, 4)
        Controls.Add(tabla)
        AddHandler myTextBoxCodigoPostal.LostFocus, Sub(s, e) RaiseEvent LostFocusTextBoxCodigoPostal(Me, e)
        AddHandler myComboBoxPais.SelectedValueChanged, Sub() MuestraProvincias()
    End Sub

    ''' <summary>With MostrarProvinciasCuandoPaisEspana, the province shows only for Spain.</summary>
    Private Sub MuestraProvincias()
        Dim visible As Boolean = Not MostrarProvinciasCuandoPaisEspana OrElse Convert.ToString(myComboBoxPais.SelectedValue) = CStr(IdPaisEspana)
        myComboBoxProvincia.Visible = visible
        myLabelProvincia.Visible = visible
    End Sub

    ''' <summary>Loads a list the first time it is used.</summary>
    Private Shared Function Cargado(ByVal combo As ComboBoxI) As ComboBoxI
        If combo.DataSource Is Nothing Then combo.Cargar()
        Return combo
    End Function

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If DesignMode Then Return
        Cargado(myComboBoxPais)
        Cargado(myComboBoxProvincia)
        MuestraProvincias()
    End Sub

    Public ReadOnly Property TextBoxDireccion As TextBoxI
        Get
            Return myTextBoxDireccion
        End Get
    End Property

    Public ReadOnly Property TextBoxCodigoPostal As TextBoxI
        Get
            Return myTextBoxCodigoPostal
        End Get
    End Property

    Public ReadOnly Property TextBoxPoblacion As TextBoxI
        Get
            Return myTextBoxPoblacion
        End Get
    End Property

    Public ReadOnly Property ComboBoxPais As ComboBoxI
        Get
            Return Cargado(myComboBoxPais)
        End Get
    End Property

    Public ReadOnly Property ComboBoxProvincia As ComboBoxI
        Get
            Return Cargado(myComboBoxProvincia)
        End Get
    End Property

    Public Property ProcedimientoPaises As String
        Get
            Return myComboBoxPais.ProcSelect
        End Get
        Set(ByVal value As String)
            myComboBoxPais.ProcSelect = value
        End Set
    End Property

    Public Property MiembroMostrarPaises As String
        Get
            Return myComboBoxPais.MiembroMostrar
        End Get
        Set(ByVal value As String)
            myComboBoxPais.MiembroMostrar = value
        End Set
    End Property

    Public Property MiembroValorPaises As String
        Get
            Return myComboBoxPais.MiembroValor
        End Get
        Set(ByVal value As String)
            myComboBoxPais.MiembroValor = value
        End Set
    End Property

    Public Property ProcedimientoProvincias As String
        Get
            Return myComboBoxProvincia.ProcSelect
        End Get
        Set(ByVal value As String)
            myComboBoxProvincia.ProcSelect = value
        End Set
    End Property

    Public Property MiembroMostrarProvincias As String
        Get
            Return myComboBoxProvincia.MiembroMostrar
        End Get
        Set(ByVal value As String)
            myComboBoxProvincia.MiembroMostrar = value
        End Set
    End Property

    Public Property MiembroValorProvincias As String
        Get
            Return myComboBoxProvincia.MiembroValor
        End Get
        Set(ByVal value As String)
            myComboBoxProvincia.MiembroValor = value
        End Set
    End Property

    Public Property IdPaisEspana As Integer
    Public Property MostrarProvinciasCuandoPaisEspana As Boolean
    Public Property MostrarLongitudLatitud As Boolean
    Public Property CambiarColorEnFoco As Boolean
    Public Property ColorFoco As Color
    Public Property MargenPanelControles As Integer
End Class
