''' <summary>
''' Edits a tree of call classifications in which each node can have child nodes. The tree is built
''' from the rows that CargarDatos returns, linked through the IdContactoTipificacionLlamadaPadre
''' column. Users add, rename, delete and drag nodes through the context menu and the tree events.
''' Deleted rows are marked in myDataTable, and new and renamed nodes live only in the tree.
''' GuardarOtrosDatos first passes the table to a GestorEnlaces and then walks the tree. That walk
''' inserts new nodes and updates changed ones, including each node's position among its siblings
''' and its parent.
''' </summary>
Public Class ContactosTipificacionLlamadasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20
    ''' <summary>
    ''' A tree node that carries its database key and order. An Id of 0 marks a node that has not
    ''' been saved yet, and several handlers test for that.
    ''' </summary>
    Private Class MyNodo : Inherits TreeNode
        Public Property Id As Integer
        ''' <summary>
        ''' Backed by the node's Text, so a label edited in the tree is the same value that gets
        ''' saved.
        ''' </summary>
        Public Property Nombre As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Public Property Orden As Integer
        Public Sub New()
        End Sub
        ''' <summary>
        ''' A Nothing row leaves Id at 0, which is how new, unsaved nodes are made.
        ''' </summary>
        Public Sub New(ByVal datos As DataRow)
            If datos IsNot Nothing Then
                Id = datos.Item("IdContactoTipificacionLlamada")
                Nombre = datos.Item("Nombre").ToString
                Orden = datos.Item("Orden")
            End If
        End Sub
    End Class
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return Recursos.Comun.Datos.Select("up_ContactosTipificacionLlamadas_Select")
    End Function

    ''' <summary>
    ''' Builds the tree once, starting from the root rows.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        CargarArbol()
    End Sub

    ''' <summary>
    ''' Depth-first walk that saves the tree. A call with no node covers the roots, and each
    ''' recursive call covers one node's children. A node's Orden is its 1-based position among its
    ''' siblings, so the third child of a parent is saved with Orden 3.
    ''' </summary>
    Private Sub ActualizarInsertarRegistros(Optional ByRef myNodo As MyNodo = Nothing)
        Dim IdPadre As Object
        Dim Orden As Integer = 1
        Dim gp As New Recursos.Comun.Datos.GestorParametros
        Dim myRow As DataRow
        Dim myTreeNodeCollection As TreeNodeCollection
        Try
            ' Root nodes get a Nothing parent, which is passed to the procedures as the parent id.
            ' Children get their parent's Id.
            If myNodo Is Nothing Then
                'Nodos padres
                myTreeNodeCollection = uxTree.Nodes
            Else
                myTreeNodeCollection = myNodo.Nodes
            End If
            For Each itemNodo As MyNodo In myTreeNodeCollection
                If myNodo Is Nothing Then
                    IdPadre = Nothing
                Else
                    IdPadre = myNodo.Id
                End If

                'INSERTAR
                If itemNodo.Id = 0 Then
                    gp.Clear()
                    ' The new key comes back through this output parameter.
                    gp.Add("@IdContactoTipificacionLlamada", 0, ParameterDirection.Output)
                    gp.Add("@Nombre", itemNodo.Nombre)
                    gp.Add("@Orden", Orden)
                    gp.Add("@IdContactoTipificacionLlamadaPadre", IdPadre)
                    gp.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                    Recursos.Comun.Datos.Execute("up_ContactosTipificacionLlamadas_Insert", gp)
                    ' Writing the new Id back before the recursion lets the children of a
                    ' just-inserted node use it as their parent id.
                    itemNodo.Id = gp("@IdContactoTipificacionLlamada").Value
                    'UPDATE
                Else
                    ' An existing node must still have its row in myDataTable, because rows(0) is
                    ' read directly.
                    Dim rows() As DataRow = Me.myDataTable.Select("IdContactoTipificacionLlamada=" & itemNodo.Id)
                    myRow = rows(0)
                    ' Sends an update only when order, name or parent differ from the loaded row.
                    ' A null parent and a Nothing IdPadre are both turned into 0 so that two root
                    ' nodes compare as equal.
                    If CInt(myRow.Item("Orden")) <> Orden OrElse _
                    myRow.Item("Nombre").ToString <> itemNodo.Nombre OrElse _
                    CInt(Recursos.Comun.Datos.IsNullOrNothing(myRow.Item("IdContactoTipificacionLlamadaPadre"), 0)) <> CInt(Recursos.Comun.Datos.IsNullOrNothing(IdPadre, 0)) Then
                        gp.Clear()
                        gp.Add("@IdContactoTipificacionLlamada", itemNodo.Id)
                        gp.Add("@Nombre", itemNodo.Nombre)
                        gp.Add("@Orden", Orden)
                        gp.Add("@IdContactoTipificacionLlamadaPadre", IdPadre)
                        gp.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                        Recursos.Comun.Datos.Execute("up_ContactosTipificacionLlamadas_Update", gp)
                    End If
                End If
                ActualizarInsertarRegistros(itemNodo)
                ' Counts up only after the subtree is saved, so the next sibling gets the next
                ' number.
                Orden += 1
            Next
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Function ValidarBorrado(ByVal nodo As MyNodo) As Boolean
        Try

        Catch ex As Exception

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Recursively adds the rows whose parent column matches the given node. With no node, it adds
    ''' the rows whose parent is null as roots.
    ''' </summary>
    Private Sub CargarArbol(Optional ByVal padre As MyNodo = Nothing)
        Dim filtro As String
        Dim myNodo As MyNodo
        Try
            filtro = "IdContactoTipificacionLlamadaPadre"
            If padre Is Nothing Then
                filtro += " IS NULL"
            Else
                filtro += "=" & padre.Id
            End If
            ' For example, if padre.Id is 5, the filter is "IdContactoTipificacionLlamadaPadre=5".
            For Each myrow As DataRow In Me.myDataTable.Select(filtro)
                myNodo = New MyNodo(myrow)
                If padre Is Nothing Then
                    uxTree.Nodes.Add(myNodo)
                Else
                    padre.Nodes.Add(myNodo)
                End If
                CargarArbol(myNodo)
            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A right-click selects the node under the cursor so the menu items act on it. Delete and
    ''' assign-associates are enabled only for leaf nodes, and every item is disabled when no node
    ''' is under the cursor.
    ''' </summary>
    Private Sub uxTree_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uxTree.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim myNodo As MyNodo = uxTree.GetNodeAt(e.X, e.Y)
                uxTree.SelectedNode = myNodo
                If myNodo IsNot Nothing Then
                    uxToolStripMenuItemNuevoHijo.Enabled = True
                    uxToolStripMenuItemEliminar.Enabled = (myNodo.Nodes.Count = 0)
                    If myNodo.Nodes.Count <= 0 Then
                        uxToolStripMenuItemAsignarAsociados.Enabled = True
                    Else
                        uxToolStripMenuItemAsignarAsociados.Enabled = False
                    End If

                Else
                    uxToolStripMenuItemNuevoHijo.Enabled = False
                    uxToolStripMenuItemEliminar.Enabled = False
                    uxToolStripMenuItemAsignarAsociados.Enabled = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxTree_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles uxTree.AfterLabelEdit
        Try
            ' An empty or unchanged label cancels the edit. If the node still has no text and was
            ' never saved, it is a new node the user never named, so it is removed.
            If String.IsNullOrEmpty(e.Label) Then
                e.CancelEdit = True
                If String.IsNullOrEmpty(e.Node.Text) Then
                    If CType(e.Node, MyNodo).Id = 0 Then
                        e.Node.Remove()
                    End If
                End If
            Else
                ' Stores the accepted text through Nombre, which is the node's Text.
                CType(e.Node, MyNodo).Nombre = e.Label
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only a saved node has a row to mark deleted. An unsaved node just disappears when the caller
    ''' removes it from the tree.
    ''' </summary>
    Private Sub Eliminar(ByVal myNodo As MyNodo)
        Dim rows() As DataRow
        Dim myrow As DataRow
        Try
            If myNodo.Id > 0 Then
                rows = Me.myDataTable.Select("IdContactoTipificacionLlamada=" & myNodo.Id)
                myrow = rows(0)
                myrow.Delete()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds a new sibling of the selected node, or a root node when nothing is selected or the
    ''' selection is a root. It then opens the label for editing.
    ''' </summary>
    Private Sub uxToolStripMenuItemNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemNuevo.Click
        Dim myNodo As New MyNodo()
        Try
            If Me.uxTree.SelectedNode IsNot Nothing AndAlso Me.uxTree.SelectedNode.Parent IsNot Nothing Then
                Me.uxTree.SelectedNode.Parent.Nodes.Add(myNodo)
            Else
                uxTree.Nodes.Add(myNodo)
            End If
            myNodo.BeginEdit()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds a child under the selected node, expands that node so the child can be seen, and opens
    ''' the child's label for editing.
    ''' </summary>
    Private Sub uxToolStripMenuItemNuevoHijo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemNuevoHijo.Click
        Try
            Dim myNodo As New MyNodo()
            If Me.uxTree.SelectedNode IsNot Nothing Then
                Me.uxTree.SelectedNode.Nodes.Add(myNodo)
                Me.uxTree.SelectedNode.Expand()
                myNodo.BeginEdit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxToolStripMenuItemEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemEliminar.Click
        Try
            If Me.uxTree.SelectedNode IsNot Nothing AndAlso _
            ValidarBorrado(Me.uxTree.SelectedNode) AndAlso _
            MsgBox("¿Confirma a eliminación do rexistro?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                ' The row is marked deleted before the node is removed from the tree, while
                ' SelectedNode still refers to it.
                Eliminar(Me.uxTree.SelectedNode)
                Me.uxTree.SelectedNode.Remove()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes myDataTable to a GestorEnlaces configured with the three procedures and the
    ''' column-to-parameter map, and calls Actualiza. Only after that does it walk the tree to
    ''' insert new nodes and apply changes in name, order or parent.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Dim ge As New Recursos.Comun.Datos.GestorEnlaces

        Try
            With ge
                .DataSource = Me.myDataTable
                .ProcedimientoInsert = "up_ContactosTipificacionLlamadas_Insert"
                .ProcedimientoUpdate = "up_ContactosTipificacionLlamadas_Update"
                .ProcedimientoDelete = "up_ContactosTipificacionLlamadas_Delete"
                .Add("IdContactoTipificacionLlamada", "@IdContactoTipificacionLlamada", True)
                .Add("Nombre", "@Nombre")
                .Add("Orden", "@Orden")
                .Add("IdContactoTipificacionLlamadaPadre", "@IdContactoTipificacionLlamadaPadre")
                ge.ParametrosExtra.Add("IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                .Actualiza()
            End With

            ActualizarInsertarRegistros()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the associates form as an MDI child for the selected classification. It refuses when
    ''' the node has no Id yet, because that form needs a saved key.
    ''' </summary>
    Private Sub AsignarAsociadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemAsignarAsociados.Click
        Dim formulario As New ContactosTipificacionLlamadasTiposPropietariosModiForm

        Try
            If Me.uxTree.SelectedNode Is Nothing Then Exit Sub

            If CType(Recursos.Comun.Datos.IsNullOrNothing(CType(Me.uxTree.SelectedNode, MyNodo).Id, 0), Integer) = 0 Then
                MsgBox("Debe guardar para asignar asociados a este de tipo de llamada.", MsgBoxStyle.Information, "Asignar asociado")
                Exit Sub
            End If

            With formulario
                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .Id = CType(Recursos.Comun.Datos.IsNullOrNothing(CType(Me.uxTree.SelectedNode, MyNodo).Id, 0), Integer)
                .Show()
            End With

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' The node being dragged (mDragg) and the node currently under the cursor (mDropp), shared by
    ''' the three drag handlers.
    ''' </summary>
    Dim mDragg As TreeNode
    Dim mDropp As TreeNode
    ''' <summary>
    ''' Moves the dragged node so it sits just before the drop target, under the same parent as the
    ''' target. Dropping on a root therefore makes the dragged node a root.
    ''' </summary>
    Private Sub uxTree_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxTree.DragDrop
        Try
            If mDropp Is Nothing Then Exit Sub
            ' The dragged node is detached first, so IndexOf below reads the target's position
            ' after the removal.
            uxTree.Nodes.Remove(mDragg)
            'Si destino es cero mete el nodo el root del arbol
            If mDropp.Parent Is Nothing Then
                uxTree.Nodes.Insert(uxTree.Nodes.IndexOf(mDropp), mDragg)
            Else
                mDropp.Parent.Nodes.Insert(mDropp.Parent.Nodes.IndexOf(mDropp), mDragg)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Runs repeatedly while dragging. It records the node under the cursor as the drop target and
    ''' selects it to show the user where the drop will land.
    ''' </summary>
    Private Sub uxTree_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxTree.DragOver
        Try
            'convertir las coordenadas de la ventana en las del treeview
            Dim p As New Point(e.X, e.Y)
            ' Drag coordinates are in screen space, so they must be converted to the tree's client
            ' space before GetNodeAt.
            Dim q As Point = DirectCast(sender, TreeView).PointToClient(p)
            'Mira a ver si hay un nodo debajo del raton
            mDropp = DirectCast(sender, TreeView).GetNodeAt(q)
            If mDropp IsNot Nothing Then 'hay nodo?
                'Se cicla desde el extremo
                Dim node = mDropp
                ' Walks up from the drop target through its ancestors. If the dragged node is one of them,
                ' the move is refused, so a node cannot be dropped inside its own subtree.
                While node IsNot Nothing AndAlso node IsNot mDragg
                    node = node.Parent
                End While
                uxTree.SelectedNode = mDropp
                ' Move is allowed unless the walk above reached the dragged node. A None effect
                ' means Windows Forms does not raise DragDrop for that position.
                e.Effect = CType(IIf((node Is mDragg), DragDropEffects.None, DragDropEffects.Move), DragDropEffects)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub
    Private Sub uxTree_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles uxTree.ItemDrag
        'el user empieza a arrastrar el nodo ...
        Try
            mDragg = CType(e.Item, TreeNode)
            ' Starts the drag after mDragg is set, because DragOver and DragDrop both read it.
            uxTree.DoDragDrop(e.Item, DragDropEffects.All)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
