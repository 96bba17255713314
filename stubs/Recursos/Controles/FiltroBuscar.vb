''' <summary>Finder bound to an id: shows the record's text (MiembroMostrar) and keeps its id
''' (MiembroValor); the button picks it in the list screen ControlEnlazado.</summary>
Partial Public Class FiltroBuscar
    Inherits FiltroBase

    Public Event ClickBoton As EventHandler
    Public Event AsignacionCompletada(ByVal sender As Object, ByVal e As AsignacionCompletadaEventArgs)
    ''' <summary>Raised when the finder needs its records, so that the screen loads them (CargaDatos).</summary>
    Public Event DatosNecesitados As EventHandler
    ''' <summary>Raised when a record is picked whose id differs from the one before.</summary>
    Public Event IdSeleccionadoCambiado As EventHandler
    Private myIdAnterior As Object
    Private ReadOnly myBuscador As New Buscador

    Public Sub New()
        AñadeControl(myBuscador)
        AddHandler myBuscador.ClickBoton, AddressOf myBuscador_ClickBoton
        AddHandler myBuscador.AsignacionCompletada, Sub(s, e) Completada()
    End Sub

    ''' <summary>The button: the screen may link a list screen (ControlEnlazado) to pick from; with
    ''' none, the records of ProcSelect whose text holds what was typed are offered.</summary>
    Private Sub myBuscador_ClickBoton(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent ClickBoton(Me, e)
        If ControlEnlazado IsNot Nothing OrElse String.IsNullOrEmpty(ProcSelect) Then Return
        Dim texto As String = TextBox.Text.Trim()
        If texto.Length < Caracteres Then Return
        Dim cargados As DataTable = DataTable
        RaiseEvent DatosNecesitados(Me, EventArgs.Empty)
        If DataTable Is cargados Then CargaDatos()
        Dim filas As List(Of DataRow) = DataTable.Rows.Cast(Of DataRow)().Where(Function(r) Not DataTable.Columns.Contains(MiembroMostrar) OrElse Convert.ToString(r(MiembroMostrar)).IndexOf(texto, StringComparison.CurrentCultureIgnoreCase) >= 0).ToList()
        If filas.Count = 1 Then
            Asigna(filas(0))
        ElseIf filas.Count > 1 Then
            Dim menu As New ContextMenuStrip
            For Each fila As DataRow In filas.Take(50)
                Dim registro As DataRow = fila
                menu.Items.Add(Convert.ToString(fila(MiembroMostrar)), Nothing, Sub() Asigna(registro))
            Next
            menu.Show(TextBox, New Point(0, TextBox.Height))
        End If
    End Sub

    Private Sub Asigna(ByVal fila As DataRow)
        myBuscador.Valor = If(DataTable.Columns.Contains(MiembroValor), fila(MiembroValor), Nothing)
        TextBox.Text = If(DataTable.Columns.Contains(MiembroMostrar), Convert.ToString(fila(MiembroMostrar)), String.Empty)
        Completada()
    End Sub

    Private Sub Completada()
        RaiseEvent AsignacionCompletada(Me, New AsignacionCompletadaEventArgs)
        If Not Object.Equals(myIdAnterior, Valor) Then
            myIdAnterior = Valor
            RaiseEvent IdSeleccionadoCambiado(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>Loads DataTable from ProcSelect with ParametrosSelect and, in NombreParametroFiltrado,
    ''' the text typed.</summary>
    Public Sub CargaDatos()
        If String.IsNullOrEmpty(ProcSelect) Then Return
        Dim parametros As Comun.Datos.GestorParametros = ParametrosSelect.Parametros.Clonar()
        If Not String.IsNullOrEmpty(NombreParametroFiltrado) AndAlso TextBox.Text.Trim() <> String.Empty Then parametros.Add(NombreParametroFiltrado, TextBox.Text.Trim())
        DataTable = Comun.Datos.Select(ProcSelect, parametros)
    End Sub

    Public Property TextoTextBox As String
        Get
            Return TextBox.Text
        End Get
        Set(ByVal value As String)
            TextBox.Text = value
        End Set
    End Property

    ''' <summary>The id as a whole number; 0 when none is chosen.</summary>
    Public ReadOnly Property ValorNullableOfInteger As Integer
        Get
            Return If(Comun.Datos.IsNullOrNothingOrEmpty(Valor), 0, CInt(Valor))
        End Get
    End Property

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
    Public Property AutoCargarDatos As Boolean
    Public Property Buscador As Boolean
    Public Property CargadoDatos As TipoCargadoDatos
    Public Property EscrituraLibre As Boolean
    Public Property IgnorarAcentos As Boolean
    Public Property LanzarClickBotonF4 As Boolean
    Public Property Caracteres As Integer
    Public ReadOnly Property ParametrosSelect As New ColeccionParametros

    ''' <summary>A record was picked.</summary>
    Public Class AsignacionCompletadaEventArgs
        Inherits EventArgs
    End Class
End Class
