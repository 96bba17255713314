' Edits a hierarchy of incident typifications shown as a tree. CargarDatos fetches the rows,
' PostInicializacion builds the tree from them, and the user then adds, renames, deletes and drags
' nodes. Deletions are applied at once to rows of the shared myDataTable, while new, renamed and
' moved nodes exist only in the tree until saving. On save, GuardarOtrosDatos first pushes the
' table's pending row changes through the stored procedures, then walks the tree to insert new
' nodes and update rows whose name, position or parent changed.
Imports Recursos
Imports Recursos.Declaraciones

Public Class IncidenciasTipificacionModiForm
    ''' <summary>
    ''' mDragg is set when a drag starts and mDropp is refreshed on every DragOver; DragDrop reads
    ''' both to move the node.
    ''' </summary>
    Private mDragg As TreeNode
    Private mDropp As TreeNode

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

#Region "Eventos y métodos de acceso a datos"
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return Comun.Datos.Select("up_nc_IncidenciasTipificacion_Select")
    End Function
    Public Overrides Sub PostInicializacion()
        CargarArbol()
    End Sub
    Public Overrides Sub GuardarOtrosDatos()
        Try

            ' In this form's code, table rows are only ever changed by Eliminar marking them
            ' deleted, so the pending changes sent here are the deletions; inserts and updates
            ' come from the tree pass afterwards.
            Dim GestorEnlaces As New Comun.Datos.GestorEnlaces(myDataTable)

            GestorEnlaces.DataSource = myDataTable
            GestorEnlaces.ProcedimientoInsert = "up_nc_IncidenciasTipificacion_Insert"
            GestorEnlaces.ProcedimientoUpdate = "up_nc_IncidenciasTipificacion_Update"
            GestorEnlaces.ProcedimientoDelete = "up_nc_IncidenciasTipificacion_Delete"

            GestorEnlaces.Add("IdIncidenciaTipificacion", "@IdIncidenciaTipificacion", True)
            GestorEnlaces.Add("Nombre", "@Nombre")
            GestorEnlaces.Add("Orden", "@Orden")
            GestorEnlaces.Add("IdIncidenciaTipificacionPadre", "@IdIncidenciaTipificacionPadre")
            ' IdIdentidad is not a table column, so it is passed as a fixed extra parameter on
            ' every procedure call.
            GestorEnlaces.ParametrosExtra.Add("IdIdentidad", GLOBAL_IdIdentidad)
            GestorEnlaces.Actualiza()

            GestorEnlaces = Nothing
            ' Runs after the table pass, comparing each tree node against its row in myDataTable.
            ActualizarInsertarRegistros()

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub
    ''' <summary>
    ''' Called with no argument for the root level, then recursively for each node's children. Orden
    ''' restarts at 1 in every call, so each sibling level is numbered by position. For example,
    ''' root nodes A, B, C get 1, 2, 3, and B's two children get 1, 2.
    ''' </summary>
    Private Sub ActualizarInsertarRegistros(Optional ByRef myNodo As MyNodo = Nothing)
        Dim Orden As Integer = 1
        Dim GestorParametros As New Comun.Datos.GestorParametros
        Try
            Dim Parent As Object
            Dim Fila As System.Data.DataRow
            Dim Nodes As System.Windows.Forms.TreeNodeCollection
            If myNodo Is Nothing Then
                Nodes = uxTree.Nodes
            Else
                Nodes = myNodo.Nodes
            End If

            For Each Nodo As MyNodo In Nodes
                ' A root node gets a Nothing parent, which matches the IS NULL filter CargarArbol
                ' uses to find roots.
                If myNodo Is Nothing Then Parent = Nothing Else Parent = myNodo.Id
                If Nodo.Id = 0 Then
                    'Insertamos
                    GestorParametros.Clear()
                    GestorParametros.Add("@IdIncidenciaTipificacion", 0, ParameterDirection.Output)
                    GestorParametros.Add("@Nombre", Nodo.Nombre)
                    GestorParametros.Add("@Orden", Orden)
                    GestorParametros.Add("@IdIncidenciaTipificacionPadre", Parent)
                    GestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                    Comun.Datos.Execute("up_nc_IncidenciasTipificacion_Insert", GestorParametros)
                    ' The new key comes back through the output parameter and is stored on the
                    ' node. This lets the recursive call below send it as its children's parent,
                    ' and makes a later save update the row instead of inserting it again.
                    Nodo.Id = CInt(GestorParametros("@IdIncidenciaTipificacion").Value)
                Else
                    'Verificamos si hay cambios en el nombre.
                    Fila = myDataTable.Select("IdIncidenciaTipificacion=" & Nodo.Id)(0)
                    ' A null parent counts as 0 on both sides, so a root row still matches a root
                    ' node. The update runs only if the position, name or parent differs. For
                    ' example, dragging a node from third to first place changes Orden from 3 to
                    ' 1.
                    If CInt(Fila("Orden")) <> Orden OrElse Fila("Nombre").ToString <> Nodo.Nombre OrElse CInt(Comun.Datos.IsNullOrNothing(Fila("IdIncidenciaTipificacionPadre"), 0)) <> CInt(Comun.Datos.IsNullOrNothing(Parent, 0)) Then
                        GestorParametros.Clear()
                        GestorParametros.Add("@IdIncidenciaTipificacion", Nodo.Id)
                        GestorParametros.Add("@Nombre", Nodo.Nombre)
                        GestorParametros.Add("@Orden", Orden)
                        GestorParametros.Add("@IdIncidenciaTipificacionPadre", Parent)
                        GestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                        Comun.Datos.Execute("up_nc_IncidenciasTipificacion_Update", GestorParametros)
                    End If
                End If
                ' Recurses after any insert, so children always see their parent's real Id.
                ActualizarInsertarRegistros(Nodo)
                Orden += 1
            Next
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[ActualizarInsertarRegistros]")
        End Try
    End Sub

    ''' <summary>
    ''' As written, this returns True for every node, so deletion depends only on a selected node
    ''' and the user's confirmation.
    ''' </summary>
    Private Function ValidarBorrado(ByVal nodo As MyNodo) As Boolean
        Try

        Catch ex As Exception
        End Try
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Builds the tree depth-first by filtering myDataTable on the parent column. Roots use IS
    ''' NULL, and other nodes use the parent's Id. Siblings appear in the order Select returns them,
    ''' and the Orden column is not used to sort. Errors are swallowed silently.
    ''' </summary>
    Private Sub CargarArbol(Optional ByVal padre As MyNodo = Nothing)
        Try
            Dim Condicion As String = "IdIncidenciaTipificacionPadre"
            If padre Is Nothing Then
                Condicion &= " IS NULL"
            Else
                Condicion &= "=" & padre.Id
            End If

            For Each Fila As DataRow In myDataTable.Select(Condicion)
                Dim NuevoNodo As New MyNodo(Fila)
                If padre Is Nothing Then
                    uxTree.Nodes.Add(NuevoNodo)
                Else
                    padre.Nodes.Add(NuevoNodo)
                End If
                CargarArbol(NuevoNodo)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click selects the node under the cursor before the context menu shows. Delete and
    ''' associate assignment are offered only for leaf nodes. Clicking empty space disables all
    ''' three node actions.
    ''' </summary>
    Private Sub uxTree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uxTree.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim Nodo As MyNodo = DirectCast(uxTree.GetNodeAt(e.X, e.Y), MyNodo)
                uxTree.SelectedNode = Nodo
                If Not Nodo Is Nothing Then
                    uxToolStripMenuItemNuevoHijo.Enabled = True
                    uxToolStripMenuItemEliminar.Enabled = Nodo.Nodes.Count = 0
                    If Nodo.Nodes.Count <= 0 Then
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
    ''' <summary>
    ''' An empty label cancels the edit. If the node is also new (Id 0) and still untitled, it is
    ''' removed, so abandoning a creation leaves no blank node. A valid label only renames the node;
    ''' its row is updated at save.
    ''' </summary>
    Private Sub uxTree_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles uxTree.AfterLabelEdit
        Try
            If String.IsNullOrEmpty(e.Label) Then
                e.CancelEdit = True
                'Validamos si es un registro nuevo
                If String.IsNullOrEmpty(e.Node.Text) AndAlso DirectCast(e.Node, MyNodo).Id = 0 Then
                    'Borramos el nodo creado 
                    e.Node.Remove()
                End If
            Else
                DirectCast(e.Node, MyNodo).Nombre = e.Label
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Nodes with Id 0 have no row yet, so there is nothing to mark. Existing rows are only flagged
    ''' Deleted here and are removed from the database on save.
    ''' </summary>
    Private Sub Eliminar(ByVal myNodo As MyNodo)
        Try
            If myNodo.Id > 0 Then
                myDataTable.Select("IdIncidenciaTipificacion=" & myNodo.Id)(0).Delete()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds a sibling at the selected node's level. With no selection, or with a root selected, it
    ''' goes at the root level. Label editing then starts at once to name it.
    ''' </summary>
    Private Sub uxToolStripMenuItemNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemNuevo.Click
        Dim Nodo As New MyNodo
        Try
            If Not uxTree.SelectedNode Is Nothing AndAlso Not uxTree.SelectedNode.Parent Is Nothing Then
                uxTree.SelectedNode.Parent.Nodes.Add(Nodo)
            Else
                uxTree.Nodes.Add(Nodo)
            End If
            Nodo.BeginEdit()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends a child under the selected node and expands it, so the new node is visible for
    ''' editing.
    ''' </summary>
    Private Sub uxToolStripMenuItemNuevoHijo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemNuevoHijo.Click
        Try
            Dim Nodo As New MyNodo
            If Not uxTree.SelectedNode Is Nothing Then
                uxTree.SelectedNode.Nodes.Add(Nodo)
                uxTree.SelectedNode.Expand()
                Nodo.BeginEdit()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub uxToolStripMenuItemEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemEliminar.Click
        Try
            If Not uxTree.SelectedNode Is Nothing AndAlso ValidarBorrado(DirectCast(uxTree.SelectedNode, MyNodo)) AndAlso _
                MsgBox("¿Confirma a eliminación do rexistro?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                ' Must come before Remove, because removing the node changes uxTree.SelectedNode.
                Eliminar(DirectCast(uxTree.SelectedNode, MyNodo))
                uxTree.SelectedNode.Remove()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AsignarAsociadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemAsignarAsociados.Click
        Try
            If uxTree.SelectedNode Is Nothing Then Exit Sub
            ' Unsaved nodes have Id 0 and no database row, so associates can only be assigned
            ' after saving.
            If CInt(Comun.Datos.IsNullOrNothing(DirectCast(uxTree.SelectedNode, MyNodo).Id, 0)) = 0 Then
                MsgBox("Debe guardar para asignar asociados a este de tipo de incidencia.", MsgBoxStyle.Information, "Asignar asociado")
                Exit Sub
            End If
            Dim F As New IncidenciasTipificacionTiposPropietariosModiForm

            F.MdiParent = GLOBAL_FormularioPrincipalInstancia
            ' Opens the associates form as an MDI child for this typification's Id. Clearing F
            ' only drops the local reference; the form stays open.
            F.Id = CInt(Comun.Datos.IsNullOrNothing(DirectCast(uxTree.SelectedNode, MyNodo).Id, 0))

            F.Show()
            F = Nothing

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[AsignarAsociadosToolStripMenuItem_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the drop target is missing or is the dragged node itself.
    ''' </summary>
    Private Sub uxTree_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxTree.DragDrop
        Try
            ' Check that there is a TreeNode being dragged.
            If mDropp Is Nothing = False AndAlso Not mDropp Is mDragg Then
                ' Remove the node from its current location and
                ' insert it at the drop location.
                uxTree.Nodes.Remove(mDragg)
                If mDropp.Parent Is Nothing Then
                    ' Inserting at the target's index places the dragged node just before the
                    ' target, under the target's parent.
                    uxTree.Nodes.Insert(uxTree.Nodes.IndexOf(mDropp), mDragg)
                Else
                    mDropp.Parent.Nodes.Insert(mDropp.Parent.Nodes.IndexOf(mDropp), mDragg)
                End If
            End If
        Catch ex As System.Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' e.X and e.Y are screen coordinates, so they are converted to client coordinates before
    ''' hit-testing. The loop climbs the target's ancestors. If the dragged node is among them, the
    ''' drop is refused, which keeps a node from being moved into its own subtree. The target is
    ''' also selected as visual feedback.
    ''' </summary>
    Private Sub uxTree_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxTree.DragOver
        Try
            ' Check that the cursor is actually over a TreeNode
            Dim WithCursor As Point = New Point(e.X, e.Y)
            Dim WithinControl As Point = CType(sender, TreeView).PointToClient(WithCursor)
            mDropp = CType(sender, TreeView).GetNodeAt(WithinControl)
            If mDropp Is Nothing = False Then
                ' Check that the node being dragged is not being dragged
                ' over one of its children.
                Dim dropParent As TreeNode = mDropp.Parent
                While dropParent Is Nothing = False
                    If dropParent Is mDragg Then Exit While
                    dropParent = dropParent.Parent
                End While
                uxTree.SelectedNode = mDropp
                e.Effect = IIf(dropParent Is mDragg, DragDropEffects.None, DragDropEffects.Move)
            End If
        Catch ex As System.Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxTree_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles uxTree.ItemDrag
        Try
            ' Get the node underneath the mouse.
            mDragg = CType(e.Item, TreeNode)
            ' DoDragDrop does not return until the drag ends; DragOver and DragDrop fire while it
            ' runs.
            uxTree.DoDragDrop(e.Item, DragDropEffects.All)
        Catch ex As System.Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A tree node that carries its row's key. An Id of 0 marks a node not yet saved. Nombre is
    ''' just the node's Text. Orden is loaded from the row, but saving recomputes it from the node's
    ''' position.
    ''' </summary>
    Private Class MyNodo
        Inherits TreeNode
        Public Property Id As Integer
        Public Property Nombre As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
        Public Property Orden As Integer

        Public Sub New()

        End Sub
        ''' <summary>
        ''' A Nothing row leaves the defaults, including Id 0.
        ''' </summary>
        Public Sub New(ByVal datos As System.Data.DataRow)
            If Not datos Is Nothing Then
                Id = CType(datos("IdIncidenciaTipificacion"), Integer)
                Nombre = datos("Nombre").ToString
                Orden = CInt(datos("Orden"))
            End If
        End Sub
    End Class
End Class
