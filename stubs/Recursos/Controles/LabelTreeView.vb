''' <summary>Caption and tree of values bound to a column: the rows of ProcSelect hang from the row
''' whose MiembroValor equals their MiembroValorPadre.</summary>
Public Class LabelTreeView
    Inherits LabelBase

    Private ReadOnly myTreeView As New TreeView With {.HideSelection = False}

    Public Sub New()
        AñadeControl(myTreeView)
        myTreeView.Height = Math.Max(Height - 18, myTreeView.Height)
        myTreeView.Anchor = myTreeView.Anchor Or AnchorStyles.Bottom
        AddHandler myTreeView.BeforeSelect, Sub(s, e) e.Cancel = Not PermiteSeleccionarRama AndAlso e.Node IsNot Nothing AndAlso e.Node.Nodes.Count > 0
    End Sub

    Public ReadOnly Property TreeView As TreeView
        Get
            Return myTreeView
        End Get
    End Property

    Public ReadOnly Property ParametrosSelect As New ColeccionParametros
    Public Property ProcSelect As String
    Public Property MiembroMostrar As String
    Public Property MiembroValor As String
    Public Property MiembroValorPadre As String
    Public Property AnadirElementoSinAsignar As Boolean
    Public Property PermiteSeleccionarRama As Boolean
    Public Property ModoSeleccionLista As Comun.ControlUX.ModoSeleccionLista

    ''' <summary>Prepares the control made in code: it loads its values when AutoCargarDatos is set.</summary>
    Public Sub Inicializacion()
        If AutoCargarDatos Then CargaDatosAhora()
    End Sub

    ''' <summary>Reads the rows of ProcSelect into the tree.</summary>
    Public Sub CargaDatosAhora()
        myTreeView.Nodes.Clear()
        If AnadirElementoSinAsignar Then myTreeView.Nodes.Add(New TreeNode(String.Empty) With {.Tag = DBNull.Value})
        If String.IsNullOrEmpty(ProcSelect) Then Return
        Dim tabla As DataTable = Comun.Datos.Select(ProcSelect, ParametrosSelect.Parametros.Clonar())
        If Not tabla.Columns.Contains(MiembroValor) Then Return
        Dim nodos As New Dictionary(Of String, TreeNode)
        For Each fila As DataRow In tabla.Rows
            nodos(Convert.ToString(fila(MiembroValor))) = New TreeNode(If(tabla.Columns.Contains(MiembroMostrar), Convert.ToString(fila(MiembroMostrar)), String.Empty)) With {.Tag = fila(MiembroValor)}
        Next
        For Each fila As DataRow In tabla.Rows
            Dim padre As TreeNode = Nothing
            If Not String.IsNullOrEmpty(MiembroValorPadre) AndAlso tabla.Columns.Contains(MiembroValorPadre) Then nodos.TryGetValue(Convert.ToString(fila(MiembroValorPadre)), padre)
            Dim nodo As TreeNode = nodos(Convert.ToString(fila(MiembroValor)))
            If padre Is Nothing OrElse padre Is nodo Then myTreeView.Nodes.Add(nodo) Else padre.Nodes.Add(nodo)
        Next
    End Sub

    ''' <summary>The value of the selected node, or DBNull; setting it selects the node of that value.</summary>
    Public Property Valor As Object
        Get
            If myTreeView.SelectedNode Is Nothing OrElse myTreeView.SelectedNode.Tag Is Nothing Then Return DBNull.Value
            Return myTreeView.SelectedNode.Tag
        End Get
        Set(ByVal value As Object)
            If myTreeView.Nodes.Count = 0 Then CargaDatosAhora()
            myTreeView.SelectedNode = Nodos(myTreeView.Nodes).FirstOrDefault(Function(n) Not IsDBNull(n.Tag) AndAlso Convert.ToString(n.Tag) = Convert.ToString(value))
        End Set
    End Property

    Private Iterator Function Nodos(ByVal coleccion As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each nodo As TreeNode In coleccion
            Yield nodo
            For Each hijo As TreeNode In Nodos(nodo.Nodes)
                Yield hijo
            Next
        Next
    End Function
End Class
