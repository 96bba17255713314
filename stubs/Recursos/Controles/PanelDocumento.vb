''' <summary>Identity document: its type (DNI, NIE, passport, CIF…, with the ids of the designer)
''' and number, which Validar checks for the Spanish types.</summary>
Partial Public Class PanelDocumento
    Inherits UserControl

    Private ReadOnly myComboBoxTipoDocumento As New ComboBoxI With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(0, 0), .Width = 90, .Name = "uxcmbTipoDocumento"}
    Private ReadOnly myLabelDocumento As New Label With {.Text = "Nº", .AutoSize = True, .Location = New Point(95, 3)}
    Private ReadOnly myTextBoxDocumento As New TextBoxI With {.CharacterCasing = CharacterCasing.Upper, .Location = New Point(120, 0), .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right, .Name = "uxtxtDocumento"}

    Public Sub New()
        Controls.AddRange({myComboBoxTipoDocumento, myLabelDocumento, myTextBoxDocumento})
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        myTextBoxDocumento.Width = Math.Max(Width - myTextBoxDocumento.Left, 60)
        CargaTipos()
    End Sub

    ''' <summary>Fills the types that fit TipoPersona, once.</summary>
    Private Sub CargaTipos()
        If myComboBoxTipoDocumento.DataSource IsNot Nothing Then Return
        Dim tabla As New DataTable
        tabla.Columns.Add("IdTipo", GetType(Integer))
        tabla.Columns.Add("Nombre", GetType(String))
        Dim fisica As Boolean = TipoPersona <> TipoPersonaDocumento.Juridica
        Dim juridica As Boolean = TipoPersona <> TipoPersonaDocumento.Fisica
        For Each tipo As Tuple(Of Integer, String, Boolean) In {
                Tuple.Create(IdTipoDni, "DNI", fisica), Tuple.Create(IdTipoNie, "NIE", fisica), Tuple.Create(IdTipoPasaporte, "Pasaporte", fisica),
                Tuple.Create(IdTipoCif, "CIF", juridica), Tuple.Create(IdTipoOtros, "Otros", MostrarOtros), Tuple.Create(IdTipoSinAsignar, "Sin asignar", MostrarSinAsignar)}
            If tipo.Item1 <> 0 AndAlso tipo.Item3 Then tabla.Rows.Add(tipo.Item1, tipo.Item2)
        Next
        myComboBoxTipoDocumento.ValueMember = "IdTipo"
        myComboBoxTipoDocumento.DisplayMember = "Nombre"
        myComboBoxTipoDocumento.DataSource = tabla
    End Sub

    Public ReadOnly Property ComboBoxTipoDocumento As ComboBoxI
        Get
            CargaTipos()
            Return myComboBoxTipoDocumento
        End Get
    End Property

    Public ReadOnly Property TextBoxDocumento As TextBoxI
        Get
            Return myTextBoxDocumento
        End Get
    End Property

    Public ReadOnly Property LabelDocumento As Label
        Get
            Return myLabelDocumento
        End Get
    End Property

    ''' <summary>True when the number is right for its type: the letter of a DNI or NIE, the
    ''' control character of a CIF. Other types, and documents of another country, pass.</summary>
    Public ReadOnly Property Validar As Boolean
        Get
            If IdPaisActual > 0 AndAlso IdPaisActual <> IdPaisEspana Then Return True
            Dim documento As String = myTextBoxDocumento.Text.Trim().ToUpperInvariant()
            Dim tipo As Integer = CInt(If(Comun.Datos.IsNullOrNothing(ComboBoxTipoDocumento.SelectedValue), 0, ComboBoxTipoDocumento.SelectedValue))
            Dim clase As Comun.Datos.RegExp.TipoDocumentoIdentificacion
            If tipo = 0 Then
                Return True
            ElseIf tipo = IdTipoDni Then
                clase = Comun.Datos.RegExp.TipoDocumentoIdentificacion.Nif
            ElseIf tipo = IdTipoNie Then
                clase = Comun.Datos.RegExp.TipoDocumentoIdentificacion.Nie
            ElseIf tipo = IdTipoCif Then
                clase = Comun.Datos.RegExp.TipoDocumentoIdentificacion.Cif
            Else
                Return True
            End If
            ' The number is taken as written: a space or hyphen inside it, which RegExp would drop, makes it wrong.
            Return Not documento.Contains(" ") AndAlso Not documento.Contains("-") AndAlso Comun.Datos.RegExp.ValidarDocumentoIdentificacion(documento, clase)
        End Get
    End Property

    Public Property TipoPersona As TipoPersonaDocumento
    Public Property IdTipoDni As Integer
    Public Property IdTipoNie As Integer
    Public Property IdTipoPasaporte As Integer
    Public Property IdTipoCif As Integer
    Public Property IdTipoOtros As Integer
    Public Property IdTipoSinAsignar As Integer
    Public Property IdPaisActual As Integer
    Public Property IdPaisEspana As Integer
    Public Property MostrarOtros As Boolean
    Public Property MostrarSinAsignar As Boolean
End Class
