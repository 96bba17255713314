''' <summary>Finder bound to an id: shows the record's text (MiembroMostrar) and keeps its id
''' (MiembroValor); the button picks it in the list screen ControlEnlazado.</summary>
Partial Public Class LabelBuscar
    Inherits LabelBase

    Public Event ClickBoton As EventHandler
    Public Event AsignacionCompletada As EventHandler
    Private ReadOnly myBuscador As New Buscador

    Public Sub New()
        AñadeControl(myBuscador)
        AddHandler myBuscador.ClickBoton, Sub(s, e) RaiseEvent ClickBoton(Me, e)
        AddHandler myBuscador.AsignacionCompletada, Sub(s, e) RaiseEvent AsignacionCompletada(Me, e)
    End Sub

    Public ReadOnly Property TextBox As TextBoxI
        Get
            Return myBuscador.TextBox
        End Get
    End Property

    ''' <summary>The record's id; setting it looks up its text through ProcSelect.</summary>
    Public Property Valor As Object
        Get
            Return myBuscador.Valor
        End Get
        Set(ByVal value As Object)
            myBuscador.Valor = value
            If value Is Nothing OrElse IsDBNull(value) Then
                TextBox.Text = String.Empty
            ElseIf Not String.IsNullOrEmpty(ProcSelect) AndAlso Not String.IsNullOrEmpty(MiembroValor) Then
                Dim fila As DataRow = Comun.Datos.SelectRegistro(ProcSelect, "@" & MiembroValor, value)
                If fila IsNot Nothing AndAlso fila.Table.Columns.Contains(MiembroMostrar) Then TextBox.Text = Convert.ToString(fila(MiembroMostrar))
            End If
        End Set
    End Property

    Public Property ControlEnlazado As Object
        Get
            Return myBuscador.ControlEnlazado
        End Get
        Set(ByVal value As Object)
            myBuscador.ControlEnlazado = value
        End Set
    End Property

    Public Property CharacterCasing As CharacterCasing
        Get
            Return TextBox.CharacterCasing
        End Get
        Set(ByVal value As CharacterCasing)
            TextBox.CharacterCasing = value
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return TextBox.TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            TextBox.TextAlign = value
        End Set
    End Property

    Public Property TipoDatosValidacion As TextBoxI.TipoDatos
        Get
            Return TextBox.TipoDatosValidacion
        End Get
        Set(ByVal value As TextBoxI.TipoDatos)
            TextBox.TipoDatosValidacion = value
        End Set
    End Property

    Public Property ProcSelect As String
    Public Property MiembroMostrar As String
    Public Property MiembroValor As String
    Public Property MiembroFiltrar As String
    Public Property NombreParametroFiltrado As String
    Public Property DataTable As DataTable
    Public Property AnchoListBox As Integer
    Public Property Buscador As Boolean
    Public Property CargadoDatos As TipoCargadoDatos
    Public Property EscrituraLibre As Boolean
    Public Property IgnorarAcentos As Boolean
    Public Property LanzarClickBotonF4 As Boolean
End Class

Partial Public Class LabelBuscar
    Public Property DevolverNulos As Boolean
    Public Property Habilitado As Boolean
    Public Property MiembroValorSecundario As String
    ''' <summary>The column of the screen's record that holds the text to show.</summary>
    Public Property NombreCampoMostrar As String
End Class
