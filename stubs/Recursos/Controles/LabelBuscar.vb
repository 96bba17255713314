''' <summary>Finder bound to an id: shows the record's text (MiembroMostrar) and keeps its id
''' (MiembroValor); the button picks it in the list screen ControlEnlazado, and a text typed in
''' the box picks the one record of DataTable whose text begins with it.</summary>
Partial Public Class LabelBuscar
    Inherits LabelBase

    Public Event ClickBoton As EventHandler
    Public Event AsignacionCompletada(ByVal sender As Object, ByVal e As AsignacionCompletadaEventArgs)
    ''' <summary>Raised when the finder needs its records (DataTable), so that the screen can load them.</summary>
    Public Event DatosNecesitados As EventHandler
    Public Event IdSeleccionadoCambiado As EventHandler
    Public Event TextChangedTextBox As EventHandler
    Private ReadOnly myBuscador As New Buscador
    Private myTextoEscrito As Boolean
    Private myAsignando As Boolean

    Public Class AsignacionCompletadaEventArgs
        Inherits EventArgs
    End Class

    Public Sub New()
        AñadeControl(myBuscador)
        AddHandler myBuscador.ClickBoton, Sub(s, e) RaiseEvent ClickBoton(Me, e)
        AddHandler myBuscador.AsignacionCompletada, Sub(s, e)
                                                         ' The record picked in the list shows its own text (MiembroMostrar) where it is found.
                                                         Valor = myBuscador.Valor
                                                         RaiseEvent AsignacionCompletada(Me, New AsignacionCompletadaEventArgs)
                                                         RaiseEvent IdSeleccionadoCambiado(Me, EventArgs.Empty)
                                                     End Sub
        AddHandler TextBox.TextChanged, Sub(s, e)
                                            If Not myAsignando Then myTextoEscrito = True
                                            RaiseEvent TextChangedTextBox(Me, e)
                                        End Sub
        AddHandler TextBox.Validated, Sub() BuscaTextoEscrito()
    End Sub

    Public ReadOnly Property TextBox As TextBoxI
        Get
            Return myBuscador.TextBox
        End Get
    End Property

    ''' <summary>The record's id; setting it looks up its text in DataTable or through ProcSelect.</summary>
    Public Property Valor As Object
        Get
            Return myBuscador.Valor
        End Get
        Set(ByVal value As Object)
            Dim anterior As String = Convert.ToString(myBuscador.Valor)
            myBuscador.Valor = value
            myAsignando = True
            If value Is Nothing OrElse IsDBNull(value) Then
                TextBox.Text = String.Empty
            ElseIf Not String.IsNullOrEmpty(MiembroValor) Then
                Dim fila As DataRow = Nothing
                If DataTable IsNot Nothing AndAlso DataTable.Columns.Contains(MiembroValor) Then
                    fila = DataTable.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Convert.ToString(r(MiembroValor)) = Convert.ToString(value))
                End If
                If fila Is Nothing AndAlso Not String.IsNullOrEmpty(ProcSelect) Then fila = Comun.Datos.SelectRegistro(ProcSelect, "@" & MiembroValor, value)
                If fila IsNot Nothing AndAlso fila.Table.Columns.Contains(MiembroMostrar) Then TextBox.Text = Convert.ToString(fila(MiembroMostrar))
            End If
            myAsignando = False
            myTextoEscrito = False
            If Convert.ToString(value) <> anterior Then RaiseEvent IdSeleccionadoCambiado(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>Loads the finder's records through ProcSelect with ParametrosSelect.</summary>
    Public Sub CargaDatos()
        If Not String.IsNullOrEmpty(ProcSelect) Then DataTable = Comun.Datos.Select(ProcSelect, ParametrosSelect.Parametros.Clonar())
    End Sub

    ''' <summary>After the user typed in the box: empty is no record; otherwise the record whose text
    ''' (MiembroFiltrar, else MiembroMostrar) is the text or the one that begins with it.</summary>
    Private Sub BuscaTextoEscrito()
        If Not myTextoEscrito Then Return
        myTextoEscrito = False
        Dim texto As String = TextBox.Text.Trim()
        If texto = String.Empty Then
            Valor = Nothing
            Return
        End If
        If DataTable Is Nothing Then RaiseEvent DatosNecesitados(Me, EventArgs.Empty)
        If DataTable Is Nothing Then CargaDatos()
        Dim columna As String = If(String.IsNullOrEmpty(MiembroFiltrar), MiembroMostrar, MiembroFiltrar)
        If DataTable Is Nothing OrElse Not DataTable.Columns.Contains(columna) OrElse Not DataTable.Columns.Contains(MiembroValor) Then Return
        Dim filas As List(Of DataRow) = DataTable.Rows.Cast(Of DataRow)().Where(Function(r) Convert.ToString(r(columna)).StartsWith(texto, StringComparison.CurrentCultureIgnoreCase)).ToList()
        Dim exacta As DataRow = filas.FirstOrDefault(Function(r) String.Equals(Convert.ToString(r(columna)), texto, StringComparison.CurrentCultureIgnoreCase))
        If exacta IsNot Nothing Then
            Valor = exacta(MiembroValor)
        ElseIf filas.Count = 1 Then
            Valor = filas(0)(MiembroValor)
        ElseIf Not IsDBNull(If(myBuscador.Valor, DBNull.Value)) Then
            myBuscador.Valor = Nothing
            RaiseEvent IdSeleccionadoCambiado(Me, EventArgs.Empty)
        End If
    End Sub

    Public Overrides Sub PonerValor(ByVal fila As DataRow)
        If fila IsNot Nothing AndAlso Not String.IsNullOrEmpty(NombreCampo) AndAlso Not String.IsNullOrEmpty(NombreCampoMostrar) AndAlso
           fila.Table.Columns.Contains(NombreCampo) AndAlso fila.Table.Columns.Contains(NombreCampoMostrar) Then
            Comun.ControlUX.PonerValor(fila(NombreCampo), fila(NombreCampoMostrar), Me)
        Else
            MyBase.PonerValor(fila)
        End If
    End Sub

    Public ReadOnly Property ValorNullableOfInteger As Integer?
        Get
            Return EnteroNullable(Valor)
        End Get
    End Property

    Public Property TextoTextBox As String
        Get
            Return TextBox.Text
        End Get
        Set(ByVal value As String)
            TextBox.Text = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return TextBox.MaxLength
        End Get
        Set(ByVal value As Integer)
            TextBox.MaxLength = value
        End Set
    End Property

    Public Property BotonBuscarVisible As Boolean
        Get
            Return myBuscador.BotonVisible
        End Get
        Set(ByVal value As Boolean)
            myBuscador.BotonVisible = value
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

    Public ReadOnly Property ParametrosSelect As New ColeccionParametros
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
    Public Property Caracteres As Integer
    Public Property EstiloLink As Boolean
End Class

Partial Public Class LabelBuscar
    Public Property DevolverNulos As Boolean
    Public Property Habilitado As Boolean
    Public Property MiembroValorSecundario As String
    ''' <summary>The column of the screen's record that holds the text to show.</summary>
    Public Property NombreCampoMostrar As String
End Class
