' Builds an editable tree of the possible values of one specific field and writes the user's
' changes back through stored procedures. CargarDatos fills myDataTable for IdCampoEspecifico, and
' PostInicializacion turns those rows into MyNodo nodes by following each row's parent id. The
' context menu, label editing and drag and drop then change only the tree, except that deleting a
' saved node also marks its row deleted in myDataTable. GuardarOtrosDatos first runs a
' table-driven pass over myDataTable and then walks the tree to insert new nodes and update
' changed ones, sending each node's position as Orden and its parent's id.
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class CamposEspecificosValoresPosiblesArbolModiForm

    ''' <summary>
    ''' Tree node that carries a row's ids; Nombre is stored in the node's Text and Obsoleto in its
    ''' colour, so the tree's display is the only copy of those two values until saved.
    ''' </summary>
    Private Class MyNodo
        Inherits TreeNode

        Public Property IdCampoEspecificoValorPosible As Integer
        Public Property IdCampoEspecifico As Integer
        Public Property Nombre As String
            Get
                Return Me.Text
            End Get
            Set(ByVal value As String)
                Me.Text = value
            End Set
        End Property
        Public Property Obsoleto As Boolean
            Get
                ' Obsoleto is read back from the colour, so any other code that changes ForeColor
                ' also changes this value.
                Return Me.ForeColor = Color.LightGray
            End Get
            Set(ByVal value As Boolean)
                ' True paints the node LightGray and False paints it Black; toggling twice returns
                ' the node to Black.
                Me.ForeColor = IIf(value, Color.LightGray, Color.Black)
            End Set
        End Property

        Public Sub New()

        End Sub

        Public Sub New(ByVal datos As DataRow)
            ' With no row (or from the parameterless constructor) IdCampoEspecificoValorPosible
            ' stays 0, which the save walk and label editing treat as a node not yet in the
            ' database.
            If datos IsNot Nothing Then
                Me.IdCampoEspecificoValorPosible = datos("IdCampoEspecificoValorPosible")
                Me.IdCampoEspecifico = datos("IdCampoEspecifico")
                Me.Nombre = datos("Nombre").ToString
                Me.Obsoleto = datos("Obsoleto")
            End If
        End Sub
    End Class

#Region "Campos específicos"

#Region "Propiedades"

    ''' <summary>
    ''' Selects which field's values are loaded and is sent on every insert, so it has to be set
    ''' before the data is loaded.
    ''' </summary>
    Property IdCampoEspecifico As Integer
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return Recursos.Comun.Datos.Select("up_CamposEspecificosValoresPosibles_Select", "@IdCampoEspecifico", IdCampoEspecifico)
    End Function

    Public Overrides Sub PostInicializacion()
        ' The tree is built only after the data has been loaded into myDataTable, because
        ' CargarArbol reads nothing else.
        CargarArbol()
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Dim Enlace As New Recursos.Comun.Datos.GestorEnlaces
        Try
            With Enlace
                ' Deletions marked in myDataTable by Eliminar are never sent by the tree walk, so
                ' this table-driven pass is where those row changes get their procedures.
                .DataSource = myDataTable
                'Insert Update Delete
                .ProcedimientoInsert = "up_CamposEspecificosValoresPosibles_Insert"
                .ProcedimientoUpdate = "up_CamposEspecificosValoresPosibles_Update"
                .ProcedimientoDelete = "up_CamposEspecificosValoresPosibles_Delete"

                .Add("IdCampoEspecificoValorPosible", "@IdCampoEspecificoValorPosible", True)
                .Add("IdCampoEspecifico", "@IdCampoEspecifico")
                .Add("Orden", "@Orden")
                .Add("Nombre", "@Nombre")
                .Add("Obsoleto", "@Obsoleto")
                .Add("IdCampoEspecificoValorPosiblePadre", "@IdCampoEspecificoValorPosiblePadre")

                ' IdIdentidad is not a column of the table, so it is passed as an extra parameter
                ' alongside the mapped columns.
                .ParametrosExtra.Add("IdIdentidad", GLOBAL_IdIdentidad)

                .Actualiza()

            End With

            ' Runs after the table pass, starting at the root nodes.
            Me.ActualizarInsertarRegistros()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, False)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first walk: each node is inserted or updated before its children, so a newly inserted
    ''' parent already has its database id when its children are sent.
    ''' </summary>
    Private Sub ActualizarInsertarRegistros(Optional ByRef nodoPadre As MyNodo = Nothing)
        Try
            ' Left untyped so that it can carry Nothing for root nodes as the parent parameter.
            Dim nIdCampoEspecificoValorPosiblePadre
            Dim Peticion As Recursos.Comun.Datos.GestorParametros
            ' Each call has its own counter, so Orden restarts at 1 for every sibling list; roots
            ' A, B, C get 1, 2, 3 and B's two children get 1 and 2.
            Dim nOrden As Integer = 1
            Dim Fila As DataRow

            Peticion = New Recursos.Comun.Datos.GestorParametros
            Dim myNodos As TreeNodeCollection
            If nodoPadre Is Nothing Then
                myNodos = uxTree.Nodes
            Else
                myNodos = nodoPadre.Nodes
            End If

            For Each nodo As MyNodo In myNodos

                If nodoPadre Is Nothing Then
                    nIdCampoEspecificoValorPosiblePadre = Nothing
                Else
                    nIdCampoEspecificoValorPosiblePadre = nodoPadre.IdCampoEspecificoValorPosible
                End If

                ' Id 0 marks a node created in this session, so it is inserted rather than
                ' compared.
                If nodo.IdCampoEspecificoValorPosible = 0 Then
                    Peticion.Clear()
                    ' The procedure returns the new id through this output parameter.
                    Peticion.Add("@IdCampoEspecificoValorPosible", 0, ParameterDirection.Output)
                    Peticion.Add("@IdCampoEspecifico", Me.IdCampoEspecifico)
                    Peticion.Add("@Orden", nOrden)
                    Peticion.Add("@Nombre", nodo.Nombre)
                    Peticion.Add("@Obsoleto", nodo.Obsoleto)
                    Peticion.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    Peticion.Add("@IdCampoEspecificoValorPosiblePadre", nIdCampoEspecificoValorPosiblePadre)
                    Execute("up_CamposEspecificosValoresPosibles_Insert", Peticion)

                    ' Storing the new id on the node lets the recursive call below pass it as the
                    ' parent id, and a later save would treat the node as existing.
                    nodo.IdCampoEspecificoValorPosible = Peticion("@IdCampoEspecificoValorPosible").Value

                Else

                    ' A saved node must still have its row in myDataTable; Select returning no row
                    ' would raise an error that is rethrown to GuardarOtrosDatos.
                    Fila = Me.myDataTable.Select("IdCampoEspecificoValorPosible=" & nodo.IdCampoEspecificoValorPosible)(0)
                    ' Only rows whose position, name, obsolete flag or parent differ from the
                    ' loaded values are updated; both parent ids are compared through
                    ' IsNullOrNothing with 0 as the fallback, so a root node whose row also has no
                    ' parent counts as unchanged.
                    If CInt(Fila("Orden")) <> nOrden OrElse _
                        Fila("Nombre").ToString <> nodo.Nombre OrElse _
                        CBool(Fila("Obsoleto")) <> nodo.Obsoleto OrElse _
                        CInt(Recursos.Comun.Datos.IsNullOrNothing(Fila("IdCampoEspecificoValorPosiblePadre"), 0)) <> CInt(Recursos.Comun.Datos.IsNullOrNothing(nIdCampoEspecificoValorPosiblePadre, 0)) Then

                        ' Actualizar
                        Peticion.Clear()
                        Peticion.Add("@IdCampoEspecificoValorPosible", nodo.IdCampoEspecificoValorPosible)
                        Peticion.Add("@IdCampoEspecifico", nodo.IdCampoEspecifico)
                        Peticion.Add("@Orden", nOrden)
                        Peticion.Add("@Nombre", nodo.Nombre)
                        Peticion.Add("@Obsoleto", nodo.Obsoleto)
                        Peticion.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                        Peticion.Add("@IdCampoEspecificoValorPosiblePadre", nIdCampoEspecificoValorPosiblePadre)

                        Execute("up_CamposEspecificosValoresPosibles_Update", Peticion)
                    End If
                End If

                Me.ActualizarInsertarRegistros(nodo)
                ' Incremented after the children are handled, so it counts only the siblings at
                ' this level.
                nOrden += 1
            Next
        Catch ex As Exception
            ' Logged once by GuardarOtrosDatos, not at every level of the recursion.
            Throw
        End Try
    End Sub

    Private Function ValidarBorrado(ByVal nodo As MyNodo) As Boolean
        Try

        Catch ex As Exception

        End Try
        ' Returns True for every node, so deletion depends only on the leaf check in the menu and
        ' the user's confirmation.
        Return True
    End Function

#End Region

#End Region

    Private Sub CargarArbol(Optional ByVal padre As MyNodo = Nothing)
        Try
            Dim Nodo As MyNodo

            ' Builds "IdCampoEspecificoValorPosiblePadre IS NULL" for roots, or for example
            ' "IdCampoEspecificoValorPosiblePadre=5" for the children of value 5.
            Dim Filtro As String = "IdCampoEspecificoValorPosiblePadre"
            If padre Is Nothing Then
                Filtro &= " IS NULL"
            Else
                Filtro &= "=" & padre.IdCampoEspecificoValorPosible
            End If
            Dim Filas() As DataRow

            Filas = Me.myDataTable.Select(Filtro)

            For Each Fila As DataRow In Filas
                Nodo = New MyNodo(Fila)
                If padre Is Nothing Then
                    Me.uxTree.Nodes.Add(Nodo)
                Else
                    padre.Nodes.Add(Nodo)
                End If
                ' Recursing on each new node loads its children beneath it, so the whole tree is
                ' built from one table without further queries.
                Me.CargarArbol(Nodo)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxTree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uxTree.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Si se presiona el botón derecho
                Dim nodo As MyNodo
                nodo = uxTree.GetNodeAt(e.X, e.Y)

                ' Right-clicking selects the node under the pointer so the menu commands act on
                ' it; clicking empty space clears the selection.
                uxTree.SelectedNode = nodo

                If nodo IsNot Nothing Then
                    Me.uxToolStripMenuItemNuevoHijo.Enabled = True
                    ' Only leaves can be deleted, so removing a node never drops a subtree that
                    ' still has children.
                    Me.uxToolStripMenuItemEliminar.Enabled = nodo.Nodes.Count = 0
                    Me.uxToolStripMenuItemObsoleto.Enabled = True
                    Me.uxToolStripMenuItemObsoleto.Checked = nodo.Obsoleto
                Else
                    Me.uxToolStripMenuItemNuevoHijo.Enabled = False
                    Me.uxToolStripMenuItemEliminar.Enabled = False
                    Me.uxToolStripMenuItemObsoleto.Enabled = False
                    Me.uxToolStripMenuItemObsoleto.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxTree_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles uxTree.AfterLabelEdit
        Try
            ' A cancelled or empty edit keeps the old text; WinForms also reports a null label
            ' when nothing was typed.
            If String.IsNullOrEmpty(e.Label) Then
                e.CancelEdit = True
                ' A node created by the menu starts with no text and id 0, so giving up on naming
                ' it discards the node instead of leaving a blank entry.
                If String.IsNullOrEmpty(e.Node.Text) AndAlso CType(e.Node, MyNodo).IdCampoEspecificoValorPosible = 0 Then
                    e.Node.Remove()
                End If
            Else
                CType(e.Node, MyNodo).Nombre = e.Label
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Eliminar(ByVal nodoBorrar As MyNodo)
        Try
            ' Nodes never saved have no row, so removing them from the tree is enough.
            If nodoBorrar.IdCampoEspecificoValorPosible > 0 Then
                Me.myDataTable.Select("IdCampoEspecificoValorPosible=" & nodoBorrar.IdCampoEspecificoValorPosible)(0).Delete()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxToolStripMenuItemNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemNuevo.Click
        Dim nodo As New MyNodo
        Try
            ' Nuevo nodo sin hijos
            If uxTree.SelectedNode IsNot Nothing AndAlso uxTree.SelectedNode.Parent IsNot Nothing Then
                uxTree.SelectedNode.Parent.Nodes.Add(nodo)
            Else
                uxTree.Nodes.Add(nodo)
            End If

            ' Opening the label editor at once lets AfterLabelEdit remove the node if it is left
            ' unnamed.
            nodo.BeginEdit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxToolStripMenuItemNuevoHijo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemNuevoHijo.Click
        Try
            Dim nodo As New MyNodo

            ' Nuevo hijo al nodo actual
            If uxTree.SelectedNode IsNot Nothing Then
                uxTree.SelectedNode.Nodes.Add(nodo)
                ' Expanding the parent makes the new child visible so its label can be edited.
                uxTree.SelectedNode.Expand()

                nodo.BeginEdit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxToolStripMenuItemEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemEliminar.Click
        Try
            ' Marcar a borrar
            If uxTree.SelectedNode IsNot Nothing AndAlso Me.ValidarBorrado(uxTree.SelectedNode) AndAlso MsgBox("¿Confirma a eliminación do rexistro?", CType(CInt(MsgBoxStyle.YesNo) + CInt(MsgBoxStyle.Question), MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                ' The row is marked deleted while the node still holds its id, and the node is
                ' removed from the tree afterwards.
                Me.Eliminar(uxTree.SelectedNode)
                uxTree.SelectedNode.Remove()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub uxToolStripMenuItemObsoleto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripMenuItemObsoleto.Click
        Try
            If uxTree.SelectedNode IsNot Nothing Then
                ' Toggling goes through the property, so the change shows at once as the node's
                ' colour and is saved by the update comparison.
                CType(uxTree.SelectedNode, MyNodo).Obsoleto = Not CType(uxTree.SelectedNode, MyNodo).Obsoleto
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Datos"
#Region "Drag and Drop"
    ''' <summary>
    ''' Drag state shared by the three handlers below: ItemDrag sets the dragged node, DragOver
    ''' updates the target on each move, and DragDrop uses both.
    ''' </summary>
    Dim mDragg As TreeNode
    Dim mDropp As TreeNode

    Private Sub uxTree_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxTree.DragDrop
        Try
            ' Dropping onto nothing or onto the dragged node itself leaves the tree unchanged.
            If mDropp IsNot Nothing AndAlso mDropp IsNot mDragg Then
                uxTree.Nodes.Remove(mDragg)
                If mDropp.Parent Is Nothing Then
                    ' The dragged node is inserted before the target within the target's sibling
                    ' list, using the index after removal; dragging C onto A among A, B, C gives
                    ' C, A, B.
                    uxTree.Nodes.Insert(uxTree.Nodes.IndexOf(mDropp), mDragg)
                Else
                    mDropp.Parent.Nodes.Insert(mDropp.Parent.Nodes.IndexOf(mDropp), mDragg)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxTree_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxTree.DragOver
        Try
            ' Target es el elemento al que se quiere mover el que se arrastra
            Dim mTargg As Point
            ' Drag coordinates arrive in screen space and must be converted to the tree's client
            ' space before hit-testing.
            mTargg = CType(sender, TreeView).PointToClient(New Point(e.X, e.Y))
            mDropp = CType(sender, TreeView).GetNodeAt(mTargg)
            If mDropp IsNot Nothing Then
                Dim mParent As TreeNode
                mParent = mDropp.Parent
                ' Climbs from the target towards the root to find out whether the dragged node is
                ' one of its ancestors.
                While mParent IsNot Nothing AndAlso mParent IsNot mDragg
                    mParent = mParent.Parent
                End While
                uxTree.SelectedNode = mDropp
                ' A target inside the dragged node's own subtree shows no-drop feedback, since
                ' moving a node under itself would detach that subtree.
                e.Effect = IIf(mParent Is mDragg, DragDropEffects.None, DragDropEffects.Move)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxTree_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles uxTree.ItemDrag
        Try
            mDragg = e.Item
            ' DoDragDrop runs the drag loop until the drop ends, and DragOver and DragDrop are
            ' raised during it.
            uxTree.DoDragDrop(e.Item, DragDropEffects.All)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#End Region
    End Class
