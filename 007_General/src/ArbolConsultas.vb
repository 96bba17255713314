''' <summary>
''' Código simple para el Arbol
''' </summary>
Partial Public Class ArbolConsultas

    ''' <summary>
    ''' HideSelection is turned off so the selected node stays highlighted when the tree loses
    ''' focus, which keeps a node picked by SeleccionaNodo visible to the user.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        HideSelection = False
    End Sub

    ''' <summary>
    ''' The current data table; it is replaced only through TablaConsulta, and every assignment
    ''' triggers a full rebuild.
    ''' </summary>
    Dim myTablaConsulta As DataTable
    ''' <summary>
    ''' Node types loaded from the database; while this is Nothing the next rebuild reloads the
    ''' types and images, so they are fetched once per instance.
    ''' </summary>
    Dim myTablaTipos As DataTable
    ''' <summary>
    ''' Shared by every ArbolConsultas instance and read by the NodoArbol constructor, so a first
    ''' load in any instance clears and refills the types seen by all trees.
    ''' </summary>
    Shared myArrayTipos As Dictionary(Of Integer, TipoNodo) = New Dictionary(Of Integer, TipoNodo)
    ' Cambio en la tabla Consulta
    Public Property TablaConsulta() As DataTable
        Get
            Return myTablaConsulta
        End Get
        Set(ByVal MyValue As DataTable)
            ' Store first, then raise the event, because the handler rebuilds from the new table;
            ' assigning Nothing raises the event but leaves the current nodes untouched.
            myTablaConsulta = MyValue
            RaiseEvent TablaConsultaChanged(myTablaConsulta)
        End Set
    End Property

    ' Máximo Nivel
    Public Property MaximoNivel() As Integer
    ' Raiz
    Public Property Raiz() As NodoArbol
    Public ReadOnly Property NodoSeleccionado() As NodoArbol
        Get
            Return TryCast(Me.SelectedNode, NodoArbol)
        End Get
    End Property

    ''' <summary>
    ''' Hay cambios en la tabla de datos. Recargar árbol.
    ''' </summary>
    Private Sub TablaConsulta_Changed(ByRef tabla As DataTable) Handles Me.TablaConsultaChanged
        ' Rebuilds the whole tree: compute the deepest level, load node types and icons on first
        ' use, then fill the nodes with repainting suspended.
        Dim tipo As TipoNodo = Nothing
        Dim colorMarca As Color = Nothing
        Dim drTipo As DataRow
        If tabla IsNot Nothing Then
            MaximoNivel = BuscarMaximoNivel(tabla)
            Dim idtipo As Integer
            Dim marcarenpadres As Boolean
            Dim contarenpadres As Boolean
            If myTablaTipos Is Nothing Then
                ' Añadimos las imágenes con sus key.
                Me.ImageList = New System.Windows.Forms.ImageList
                myArrayTipos.Clear()
                myTablaTipos = Recursos.Comun.Datos.Select("up_ArbolConsulta_Tipos_Select")
                For Each drTipo In myTablaTipos.Rows
                    colorMarca = Nothing
                    If drTipo("MarcarColor") IsNot DBNull.Value Then
                        ' The stored integer is read as a packed ARGB value; a null column leaves
                        ' Color.Empty, which later means "do not recolour".
                        colorMarca = Drawing.Color.FromArgb(CInt(drTipo("MarcarColor")))
                    End If
                    idtipo = drTipo("IdTipo")
                    marcarenpadres = drTipo("MarcarEnPadres")
                    contarenpadres = drTipo("ContarEnPadres")
                    tipo = New TipoNodo(idtipo, colorMarca, marcarenpadres, contarenpadres)
                    tipo.IdTipoPropietarioArchivo = Recursos.Comun.Datos.IsNullOrNothing(drTipo("IdTipoPropietarioArchivo"), 0)
                    tipo.IdTipoPropietarioContacto = Recursos.Comun.Datos.IsNullOrNothing(drTipo("IdTipoPropietarioContacto"), 0)
                    ' The column is optional in the result set; when it is absent the property
                    ' keeps its default of 0.
                    If myTablaTipos.Columns.Contains("IdTipoPropietarioIncidencia") Then
                        tipo.IdTipoPropietarioIncidencia = Recursos.Comun.Datos.IsNullOrNothing(drTipo("IdTipoPropietarioIncidencia"), 0)
                    End If
                    ' Dictionary.Add throws if the stored procedure returns the same IdTipo twice.
                    myArrayTipos.Add(drTipo("IdTipo"), tipo)
                    If Not Recursos.Comun.Datos.IsNullOrNothingOrEmpty(drTipo("Icono")) Then
                        Me.ImageList.Images.Add(drTipo("IdTipo").ToString, CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(drTipo("Icono").ToString), Image))
                    End If
                Next
            End If
            ' BeginUpdate/EndUpdate keep the control from repainting once per added node during
            ' the rebuild.
            Me.BeginUpdate()
            Me.CargaArbol(Me, tabla)
            Me.EndUpdate()
        End If
    End Sub

    ' Máximo Nivel
    Private Function BuscarMaximoNivel(ByRef myTableDatos As DataTable) As Integer
        ' Scans the Nivel column for its largest value, treating null as 0; an empty table or only
        ' negative levels gives 0. For levels 0, 2, 1 the result is 2.
        Dim max As Integer = 0
        Dim nivel As Integer = 0
        For j As Integer = 0 To myTableDatos.Rows.Count - 1
            nivel = Recursos.Comun.Datos.IsNullOrNothing(myTableDatos.Rows(j).Item("Nivel"), 0)
            max = If(nivel > max, nivel, max)
        Next
        Return max
    End Function
    ' Cargar Arbol de datos
    Private Sub CargaArbol(ByRef tree As TreeView, ByRef myTableDatos As DataTable)

        ' Vista
        Dim myView As DataView = New DataView(myTableDatos)
        Dim nodo As NodoArbol
        Dim nodopadre As NodoArbol
        Dim nodos As TreeNodeCollection

        ' Inicialización
        Me.Nodes.Clear()
        ' With a Raiz set it becomes the single top node and level-0 nodes hang under it; its old
        ' children are cleared first so nothing is duplicated.
        If Not Raiz Is Nothing Then
            Raiz.Nodes.Clear()
            Me.Nodes.Add(Raiz)
            nodos = Raiz.Nodes
        Else
            nodos = Me.Nodes
        End If

        ' Construimos los nodos
        For i As Integer = 0 To CInt(MaximoNivel)
            myView.RowFilter = "Nivel=" & i
            ' Recorremos la tabla
            Dim dr As DataRow
            For Each dr In myView.ToTable.Rows
                ' Rows whose id for their own level is null produce no node.
                If Not dr("IdCampo" & i) Is DBNull.Value Then
                    nodo = New NodoArbol(CInt(dr("IdCampo" & i)), CInt(Recursos.Comun.Datos.IsNullOrNothing(dr("IdTipo" & i), 0)), dr("Campo" & i).ToString)
                    ' Buscamos el padre
                    nodopadre = nodos(dr("IdCampo0").ToString)
                    If i = 0 Then
                        ' A level-0 row is skipped when a node with the same id and the same type
                        ' already exists, which removes repeated top rows; same id with another
                        ' type is still added.
                        If nodopadre Is Nothing OrElse nodopadre.Tipo.IdTipo <> nodo.Tipo.IdTipo Then
                            ' Tenemos los nodos del primer nivel
                            nodos.Add(nodo)
                        End If
                    Else
                        Dim colorNulo As Color = Nothing
                        ' Sumando y color
                        For j As Integer = 1 To i - 1
                            ' If any ancestor on the path is missing, nodopadre stays Nothing and
                            ' the row is dropped without touching the ancestors above the gap.
                            If Not nodopadre Is Nothing Then
                                ' Comparing with Color.Empty means only types that have a colour
                                ' recolour their ancestors.
                                If nodo.Tipo.MarcarEnPadres AndAlso nodo.Tipo.MarcarColor <> colorNulo Then
                                    nodopadre.ForeColor = nodo.Tipo.MarcarColor
                                End If
                                If nodo.Tipo.ContarEnPadres Then
                                    nodopadre.Contador += 1
                                End If
                                nodopadre = nodopadre.Nodes(dr("IdCampo" & j).ToString)
                            End If
                        Next

                        ' Si llegamos al final el nodopadre será el último nodo
                        If Not nodopadre Is Nothing Then
                            If nodo.Tipo.MarcarEnPadres AndAlso nodo.Tipo.MarcarColor <> colorNulo Then
                                nodopadre.ForeColor = nodo.Tipo.MarcarColor
                            End If
                            If nodo.Tipo.ContarEnPadres Then
                                nodopadre.Contador += 1
                            End If
                            ' A node with an empty name is not added, but its ancestors have
                            ' already been coloured and counted for it.
                            If Not String.IsNullOrEmpty(nodo.Nombre) Then
                                nodopadre.Nodes.Add(nodo)
                            End If
                        End If
                    End If
                End If
            Next
        Next

        ' Actualizamos los nombres de los nodos
        ActualizaNombres(Nothing)

    End Sub

    Public Sub SeleccionaNodo(ByVal id As Integer, ByVal idtipo As Integer, Optional ByRef node As NodoArbol = Nothing)
        ' Depth-first search of the whole tree from the given node; it keeps going after a match,
        ' so when several nodes match, the last one visited stays selected. Every node must be a
        ' NodoArbol or the loop cast fails.
        Dim nodosG As TreeNodeCollection = If(node Is Nothing, Me.Nodes, node.Nodes)
        For Each nodo As NodoArbol In nodosG
            If nodo.Id = id AndAlso nodo.Tipo.IdTipo = idtipo Then
                nodo.EnsureVisible()
                Me.SelectedNode = nodo
            End If
            SeleccionaNodo(id, idtipo, nodo)
        Next
    End Sub

    ' Renombra todos los nodos con el nombre y el número
    Private Sub ActualizaNombres(ByRef nodo As NodoArbol)
        If nodo Is Nothing Then
            For Each subnodo As NodoArbol In Me.Nodes
                If subnodo.Contador = 0 Then
                    subnodo.Text = subnodo.Nombre
                Else
                    subnodo.Text = subnodo.Nombre & " [" & subnodo.Contador & "]"
                End If
                ActualizaNombres(subnodo)
            Next
        Else
            For Each subnodo As NodoArbol In nodo.Nodes
                If subnodo.Contador = 0 Then
                    subnodo.Text = subnodo.Nombre
                Else
                    subnodo.Text = subnodo.Nombre & " [" & subnodo.Contador & "]"
                End If
                ActualizaNombres(subnodo)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Tree node that carries an Id, a display name kept apart from Text, a node type, and a
    ''' counter filled by CargaArbol and shown by ActualizaNombres.
    ''' </summary>
    Public Class NodoArbol

        Inherits TreeNode

        Private _Id As Integer
        Private _Nombre As String
        Private _Tipo As TipoNodo
        Private _Contador As Integer

        ' Primera carga vacía
        Public Sub New(ByVal valorId As Integer, ByVal idtipo As Integer, ByVal valorNombre As String)
            Me.Id = valorId
            Me.Nombre = valorNombre
            ' Name is the Id as text, and that is the key CargaArbol uses to find parents.
            Me.Name = valorId
            ' Known types give the node its colour and icon key; an unknown IdTipo gets a bare
            ' TipoNodo with no colour, no marking or counting in parents, and no icon.
            If myArrayTipos.ContainsKey(idtipo) Then
                Me.Tipo = myArrayTipos.Item(idtipo)
                Me.ForeColor = Me.Tipo.MarcarColor
                Me.ImageKey = idtipo
                Me.SelectedImageKey = idtipo
            Else
                Me.Tipo = New TipoNodo(idtipo)
            End If
        End Sub

        Public Property Id() As Integer
            Get
                Return _Id
            End Get
            Set(ByVal MyValue As Integer)
                _Id = MyValue
            End Set
        End Property

        Public Property Nombre() As String
            Get
                Return _Nombre
            End Get
            Set(ByVal MyValue As String)
                _Nombre = MyValue
            End Set
        End Property
        Public Property Tipo() As TipoNodo
            Get
                Return _Tipo
            End Get
            Set(ByVal MyValue As TipoNodo)
                _Tipo = MyValue
            End Set
        End Property
        Public Property Contador() As Integer
            Get
                Return _Contador
            End Get
            Set(ByVal MyValue As Integer)
                _Contador = MyValue
            End Set
        End Property

        ''' <summary>
        ''' Nothing for top-level nodes or when the parent is not a NodoArbol.
        ''' </summary>
        Public ReadOnly Property Padre() As NodoArbol
            Get
                Return TryCast(Me.Parent, NodoArbol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Per-type settings read from the types table: the colour and the two flags drive how
    ''' CargaArbol marks and counts ancestors.
    ''' </summary>
    Public Class TipoNodo
        Private _IdTipo As Integer
        Private _MarcarColor As Color
        Private _MarcarEnPadres As Boolean
        Private _ContarEnPadres As Boolean
        ''' <summary>
        ''' The three owner-type ids hold 0 when the database value is null or the column is
        ''' missing.
        ''' </summary>
        Private _IdTipoPropietarioArchivo As Integer
        Private _IdTipoPropietarioContacto As Integer
        Private _IdTipoPropietarioIncidencia As Integer
        Public Property IdTipo() As Integer
            Get
                Return _IdTipo
            End Get
            Set(ByVal MyValue As Integer)
                _IdTipo = MyValue
            End Set
        End Property
        Public Property MarcarColor() As Color
            Get
                Return _MarcarColor
            End Get
            Set(ByVal MyValue As Color)
                _MarcarColor = MyValue
            End Set
        End Property
        Public Property MarcarEnPadres() As Boolean
            Get
                Return _MarcarEnPadres
            End Get
            Set(ByVal MyValue As Boolean)
                _MarcarEnPadres = MyValue
            End Set
        End Property
        Public Property ContarEnPadres() As Boolean
            Get
                Return _ContarEnPadres
            End Get
            Set(ByVal MyValue As Boolean)
                _ContarEnPadres = MyValue
            End Set
        End Property
        Public Property IdTipoPropietarioArchivo() As Integer
            Get
                Return _IdTipoPropietarioArchivo
            End Get
            Set(ByVal MyValue As Integer)
                _IdTipoPropietarioArchivo = MyValue
            End Set
        End Property

        Public Property IdTipoPropietarioContacto() As Integer
            Get
                Return _IdTipoPropietarioContacto
            End Get
            Set(ByVal MyValue As Integer)
                _IdTipoPropietarioContacto = MyValue
            End Set
        End Property

        Public Property IdTipoPropietarioIncidencia() As Integer
            Get
                Return _IdTipoPropietarioIncidencia
            End Get
            Set(ByVal MyValue As Integer)
                _IdTipoPropietarioIncidencia = MyValue
            End Set
        End Property

        ''' <summary>
        ''' Used for types absent from the loaded table, leaving the colour Empty and both flags
        ''' False.
        ''' </summary>
        Public Sub New(ByRef id As Integer)
            Me.IdTipo = id
        End Sub
        Public Sub New(ByRef id As Integer, ByRef colorMarcar As Color, ByRef enPadresMarcar As Boolean, ByRef enPadresContar As Boolean)
            Me.IdTipo = id
            Me.MarcarColor = colorMarcar
            Me.MarcarEnPadres = enPadresMarcar
            Me.ContarEnPadres = enPadresContar
        End Sub
    End Class

    ''' <summary>
    ''' Values are explicit and non-contiguous, so conversions to or from Integer depend on these
    ''' exact numbers, not on declaration order.
    ''' </summary>
    Public Enum Tipos As Integer
        Presupuestos = 1
        Tareas = 2
        Clientes = 4
        AlbaranesCliente = 9
        FacturasCliente = 10
        VencimientosFacturasCliente = 12
        PlanesFormativos = 13
        AccionesFormativas = 14
        CursosAccion = 15
        CursosAccionSinDocumentacion = 16
        Alumnos = 17
        Docentes = 18
        Empresas = 19
        AlumnosSinDocumentacion = 20
        DocentesSinDocumentacion = 21
        EmpresasSinDocumentacion = 22
    End Enum


#Region "Definición de eventos"

    ''' <summary>
    ''' Private, so only the TablaConsulta setter raises it and only TablaConsulta_Changed in this
    ''' class handles it.
    ''' </summary>
    Private Event TablaConsultaChanged(ByRef Tabla As DataTable)

#End Region


End Class
