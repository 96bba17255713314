''' <summary>
''' A Windows form that shows the types of one definition as a tree and lets the user add, rename,
''' describe, search and delete them. Load turns each definition row into a root node named "-1",
''' then nests the type rows under it through RellenaTreeView, and every node keeps its record as a
''' TipoDatos in Tag. Selecting a node copies that record into the name and description boxes and
''' sets which buttons are enabled, and Agregar, Modificar and Eliminar read those boxes and the
''' selected node before calling the insert, update and delete procedures. IdTipoDefinicion must be
''' set before the form loads, because Load, Agregar and Modificar all read it. Search walks the
''' tree into a grid whose rows hold node names, and clicking a row finds and selects that node.
''' </summary>
<Obsolete("No usar esta clase.")> _
Public Class TiposModiJerarquicoForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region "Declaraciones"
    ''' <summary>
    ''' The definition whose types the form edits; it is empty until a caller sets IdTipoDefinicion
    ''' before showing the form.
    ''' </summary>
    Private iIdTipoDefinicion As Integer

    ''' <summary>
    ''' Record kept in each TreeNode.Tag. EsTipo = 1 marks a real type row; any other value marks a
    ''' definition root node, for which IdTipo, IdTipoPadre, Bloqueado and PermiteSubtipo are never
    ''' filled and stay 0.
    ''' </summary>
    Public Class TipoDatos

        Private iIdTipo As Integer
        Private iIdTipoDefinicion As Integer
        Private iIdTipoPadre As Integer
        Private iIdIdentidad As Integer
        Private sNombre As String
        Private sDescripcion As String
        ''' <summary>
        ''' The Byte flags are only ever compared with 1, so any other value acts as false.
        ''' </summary>
        Private btBloqueado As Byte
        Private btPermiteSubtipo As Byte
        Private btEsTipo As Byte

        Public Property IdTipo() As Integer
            Get
                Return Me.iIdTipo
            End Get
            Set(ByVal value As Integer)
                Me.iIdTipo = value
            End Set
        End Property

        Public Property IdTipoDefinicion() As Integer
            Get
                Return Me.iIdTipoDefinicion
            End Get
            Set(ByVal value As Integer)
                Me.iIdTipoDefinicion = value
            End Set
        End Property

        Public Property Nombre() As String
            Get
                Return Me.sNombre
            End Get
            Set(ByVal value As String)
                Me.sNombre = value
            End Set
        End Property

        Public Property Descripcion() As String
            Get
                Return Me.sDescripcion
            End Get
            Set(ByVal value As String)
                Me.sDescripcion = value
            End Set
        End Property

        Public Property Bloqueado() As Byte
            Get
                Return Me.btBloqueado
            End Get
            Set(ByVal value As Byte)
                Me.btBloqueado = value
            End Set
        End Property

        Public Property IdTipoPadre() As Integer
            Get
                Return Me.iIdTipoPadre
            End Get
            Set(ByVal value As Integer)
                Me.iIdTipoPadre = value
            End Set
        End Property

        Public Property PermiteSubtipo() As Byte
            Get
                Return Me.btPermiteSubtipo
            End Get
            Set(ByVal value As Byte)
                Me.btPermiteSubtipo = value
            End Set
        End Property

        Public Property IdIdentidad() As Integer
            Get
                Return Me.iIdIdentidad
            End Get
            Set(ByVal value As Integer)
                Me.iIdIdentidad = value
            End Set
        End Property

        Public Property EsTipo() As Byte
            Get
                Return Me.btEsTipo
            End Get
            Set(ByVal value As Byte)
                Me.btEsTipo = value
            End Set
        End Property

        ''' <summary>
        ''' Reads the record from a data row, from a parameter set, or from both, and parameter
        ''' values overwrite row values because that block runs second. A missing column or a bad
        ''' cast is logged and leaves the fields that were already read in place.
        ''' </summary>
        Private Overloads Sub Asignar(ByVal dataRow As DataRow, ByVal parametros As Recursos.Comun.Datos.GestorParametros)
            Try
                If Not dataRow Is Nothing Then
                    ' A NULL identity becomes 0 here, and Modificar turns 0 back into DBNull when
                    ' it saves.
                    Me.iIdIdentidad = CInt(Recursos.Comun.Datos.IsNullOrNothing(dataRow.Item("IdIdentidad"), 0))
                    Me.iIdTipoDefinicion = CInt(dataRow.Item("IdTipoDefinicion"))
                    Me.sNombre = CStr(dataRow.Item("Nombre"))
                    ' An entry saved with an empty description holds NULL there.
                    Me.sDescripcion = CStr(Recursos.Comun.Datos.IsNullOrNothing(dataRow.Item("Descripcion"), String.Empty))
                    Me.btEsTipo = CByte(dataRow.Item("EsTipo"))
                    ' Only type rows carry the hierarchy columns, so definition rows are read
                    ' without touching them.
                    If Me.btEsTipo = 1 Then
                        Me.iIdTipo = CInt(dataRow.Item("IdTipo"))
                        Me.iIdTipoPadre = CInt(dataRow.Item("IdTipoPadre"))
                        Me.btBloqueado = CByte(dataRow.Item("Bloqueado"))
                        Me.btPermiteSubtipo = CByte(dataRow.Item("PermiteSubtipo"))
                    End If
                End If
                If Not parametros Is Nothing Then
                    ' Called after the insert procedure has run, so the InputOutput @IdTipo
                    ' parameter is read back and becomes the new record's key.
                    Me.iIdIdentidad = CInt(Recursos.Comun.Datos.IsNullOrNothing(parametros("@IdIdentidad").Value, 0))
                    Me.iIdTipoDefinicion = CInt(parametros("@IdTipoDefinicion").Value)
                    Me.sNombre = CStr(parametros("@Nombre").Value)
                    Me.sDescripcion = CStr(parametros("@Descripcion").Value)
                    Me.btEsTipo = CByte(parametros("@EsTipo").Value)
                    If Me.btEsTipo = 1 Then
                        Me.iIdTipo = CInt(parametros("@IdTipo").Value)
                        Me.iIdTipoPadre = CInt(parametros("@IdTipoPadre").Value)
                        Me.btBloqueado = CByte(parametros("@Bloqueado").Value)
                        Me.btPermiteSubtipo = CByte(parametros("@PermiteSubtipo").Value)
                    End If
                End If
            Catch ex As Exception
                Recursos.Comun.ControlErrores.LogModulo(ex, Me)
            End Try
        End Sub

        ''' <summary>
        ''' Public entry for a row read from the database, as in Load and RellenaTreeView.
        ''' </summary>
        Public Overloads Sub Asignar(ByVal dataRow As DataRow)
            Me.Asignar(dataRow, Nothing)
        End Sub

        ''' <summary>
        ''' Public entry for the parameters just sent to the insert procedure, as in Agregar.
        ''' </summary>
        Public Overloads Sub Asignar(ByVal parametros As Recursos.Comun.Datos.GestorParametros)
            Me.Asignar(Nothing, parametros)
        End Sub

    End Class

    ''' <summary>
    ''' Must be set before Load runs; both the definition query and the type query are filtered by
    ''' it.
    ''' </summary>
    Public Property IdTipoDefinicion As Integer
        Get
            Return Me.iIdTipoDefinicion
        End Get
        Set(ByVal value As Integer)
            Me.iIdTipoDefinicion = value
        End Set
    End Property

#End Region

    Private Sub PlantillaModiForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dtTipoDefiniciones As DataTable
        Dim drTipoDefiniciones As DataRow
        Dim dtTabla As DataTable
        Dim tdTipo As TiposModiJerarquicoForm.TipoDatos
        Dim node As TreeNode
        Try
            Recursos.Comun.ControlUX.CargaIconos(Me)

            ' Returns the definition row or rows that become the root nodes; with no rows the tree
            ' stays empty.
            dtTipoDefiniciones = Recursos.Comun.Datos.Select("up_TiposDefiniciones_Select", "@IdTipoDefinicion", CInt(iIdTipoDefinicion))

            If dtTipoDefiniciones.Rows.Count > 0 Then

                For Each drTipoDefiniciones In dtTipoDefiniciones.Rows

                    node = New TreeNode
                    tdTipo = New TiposModiJerarquicoForm.TipoDatos

                    tdTipo.Asignar(drTipoDefiniciones)
                    node.Text = tdTipo.Nombre
                    node.Tag = tdTipo
                    node.Name = "-1"

                    ' RellenaTreeView starts with its default parent id of -1, so types whose
                    ' IdTipoPadre is -1 become direct children of the root.
                    dtTabla = Recursos.Comun.Datos.Select(ProcSelect, "@IdTipoDefinicion", iIdTipoDefinicion, "@MostrarHijos", 1)

                    RellenaTreeView(node, dtTabla)
                    Me.uxTreeViewTipos.Nodes.Add(node)

                    Me.uxTreeViewTipos.ExpandAll()
                Next

                If Me.uxTreeViewTipos.Nodes.Count > 0 Then
                    ' Gives the tree the focus.
                    Me.uxTreeViewTipos.Select()
                Else
                    Me.uxbtnAgregar.Enabled = False
                    Me.uxbtnModificar.Enabled = False
                    Me.uxbtnEliminar.Enabled = False

                    Me.uxtxtNombre.Enabled = False
                    Me.uxtxtDescripcion.Enabled = False
                End If

            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region "Sub - Evento"

    ''' <summary>
    ''' The new child starts labelled with the name box text, and Agregar only sets its Tag when the
    ''' insert succeeds. The untagged check removes the node when Agregar refused an empty name or
    ''' failed, so the tree never shows an unsaved node. The selected node is still the parent here,
    ''' which Agregar relies on.
    ''' </summary>
    Private Sub uxbtnAgregar_Click(sender As Object, e As EventArgs) Handles uxbtnAgregar.Click
        Try
            'Se añade una subrama al nodo seleccionado
            Me.uxTreeViewTipos.SelectedNode.Nodes.Add(Me.uxtxtNombre.Text)

            Me.uxTreeViewTipos.SelectedNode.Expand()
            Me.Agregar(Me.uxTreeViewTipos.SelectedNode.LastNode)
            If Me.uxTreeViewTipos.SelectedNode.LastNode.Tag Is Nothing Then
                Me.uxTreeViewTipos.SelectedNode.LastNode.Remove()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnModificar_Click(sender As Object, e As EventArgs) Handles uxbtnModificar.Click
        Try
            Me.Modificar()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the delete button and both context menu delete items. CompruebaEliminar returns the
    ''' ids of the whole subtree as a list with a trailing comma, or "bloqueado" if any node in it
    ''' is locked, in which case nothing is deleted.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click, uxToolStripMenuItemEliminarCascada.Click, uxToolStripMenuItemEliminarUnico.Click
        Try
            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                Dim ids As String = String.Empty
                ids = Me.CompruebaEliminar(Me.uxTreeViewTipos.SelectedNode, ids)
                'si no estaba bloqueado...
                If ids <> "bloqueado" Then
                    ' Drops the trailing comma. For a node 5 with children 7 and 8 the list
                    ' "7,8,5," becomes "7,8,5", children first.
                    ids = Mid(ids, 1, ids.Length - 1)
                    ' The whole subtree goes to the delete procedure in one call, and the node is
                    ' removed from the tree only if that call raised no exception.
                    Recursos.Comun.Datos.Execute(Me.ProcDelete, "@sIdsTipos", ids)
                    Me.uxTreeViewTipos.SelectedNode.Remove()
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "No se ha podido borrar el registro.")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh table on each search and fills it starting from the first root node. An empty
    ''' search box leaves the previous grid contents in place.
    ''' </summary>
    Private Sub uxbtnBuscar_Click(sender As Object, e As EventArgs) Handles uxbtnBuscar.Click
        Dim ds As DataSet
        Dim dt As DataTable
        Try
            If uxtxtBusqueda.Text <> String.Empty Then
                ds = New DataSet
                dt = New DataTable

                dt = ds.Tables.Add("Tipo")

                dt.Columns.Add("IdNodo")
                dt.Columns.Add("Nombre")
                dt.Columns.Add("Nivel")

                Me.Busqueda(Me.uxTreeViewTipos.Nodes(0), dt)
                Me.uxgrdBusqueda.DataSource = ds.Tables("Tipo")
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds an empty-labelled child and opens it for editing; saving is left to AfterLabelEdit,
    ''' which treats a node with no Tag as new.
    ''' </summary>
    Private Sub uxToolStripMenuItemAnadir_Click(sender As Object, e As EventArgs) Handles uxToolStripMenuItemAnadir.Click
        Try
            Me.uxTreeViewTipos.SelectedNode.Nodes.Add("")

            Me.uxTreeViewTipos.SelectedNode.Expand()
            Me.uxTreeViewTipos.LabelEdit = True

            Me.uxTreeViewTipos.SelectedNode.LastNode.BeginEdit()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Renames in place; LabelEdit is switched on only for this edit and switched off again in
    ''' AfterLabelEdit.
    ''' </summary>
    Private Sub uxToolStripMenuItemModificar_Click(sender As Object, e As EventArgs) Handles uxToolStripMenuItemModificar.Click
        Try
            Me.uxTreeViewTipos.LabelEdit = True
            Me.uxTreeViewTipos.SelectedNode.BeginEdit()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Recursive: takes the rows whose IdTipoPadre equals idTipoPadre, adds each as a child and
    ''' recurses with its IdTipo. For rows (id 1, parent -1), (2, 1), (3, 1), (4, 2) the root gets
    ''' 1, node 1 gets 2 and 3, and node 2 gets 4.
    ''' </summary>
    Private Sub RellenaTreeView(ByVal treeNodePadre As TreeNode, ByVal dataTable As DataTable, Optional ByVal idTipoPadre As Integer = -1)
        Dim dv As DataView
        Dim drv As DataRowView
        Dim tdTipos As TiposModiJerarquicoForm.TipoDatos
        Dim node As TreeNode
        Try
            dv = New DataView(dataTable)
            dv.RowFilter = "IdTipoPadre=" & idTipoPadre

            For Each drv In dv
                node = New TreeNode
                tdTipos = New TiposModiJerarquicoForm.TipoDatos

                tdTipos.Asignar(drv.Row)
                node.Text = tdTipos.Nombre
                node.Tag = tdTipos
                ' The node name is the type id as text, which Nodes.Find uses when a search result
                ' is clicked.
                node.Name = tdTipos.IdTipo.ToString
                treeNodePadre.Nodes.Add(node)

                Me.RellenaTreeView(node, dataTable, tdTipos.IdTipo)
            Next
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Every selection, including one made from code, refreshes the boxes and buttons through
    ''' DatosNodo.
    ''' </summary>
    Private Sub uxTreeViewTipos_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles uxTreeViewTipos.AfterSelect
        Try
            Dim TreeNode As TreeNode

            TreeNode = e.Node

            Me.DatosNodo(TreeNode)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A right click first selects the clicked node so the menu actions work on it, and the menu
    ''' copies the enabled state of the matching buttons.
    ''' </summary>
    Private Sub uxTreeViewTipos_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles uxTreeViewTipos.NodeMouseClick
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Me.uxTreeViewTipos.SelectedNode = e.Node

                Me.uxTreeViewTipos.ContextMenuStrip = uxContextMenuStrip
                Me.uxContextMenuStrip.Visible = True

                Me.uxToolStripMenuItemAnadir.Enabled = Me.uxbtnAgregar.Enabled
                Me.uxToolStripMenuItemModificar.Enabled = Me.uxbtnModificar.Enabled

                ' GetNodeCount(True) counts all descendants, so a leaf shows only the single
                ' delete item and any node with children shows only the cascade item.
                If Me.uxTreeViewTipos.SelectedNode.GetNodeCount(True) = 0 Then
                    Me.uxToolStripMenuItemEliminarUnico.Visible = True
                    Me.uxToolStripMenuItemEliminarUnico.Enabled = Me.uxbtnEliminar.Enabled

                    Me.uxToolStripMenuItemEliminarCascada.Visible = False
                Else
                    Me.uxToolStripMenuItemEliminarCascada.Visible = True
                    Me.uxToolStripMenuItemEliminarCascada.Enabled = Me.uxbtnEliminar.Enabled

                    Me.uxToolStripMenuItemEliminarUnico.Visible = False
                End If

            Else
                Me.uxTreeViewTipos.ContextMenuStrip = Nothing
                Me.uxContextMenuStrip.Visible = False
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A cancelled or unchanged edit gives a Nothing label, which VB compares as equal to
    ''' String.Empty, so it takes the same path as an empty label.
    ''' </summary>
    Private Sub uxTreeViewTipos_AfterLabelEdit(sender As Object, e As NodeLabelEditEventArgs) Handles uxTreeViewTipos.AfterLabelEdit
        Try
            If e.Label <> String.Empty Then
                e.Node.Text = e.Label

                ' An untagged node is a new one from the add menu item. The boxes are filled first
                ' because Agregar reads them, and the selection, still on the parent while Agregar
                ' runs, moves to the new node afterwards.
                If e.Node.Tag Is Nothing Then
                    Me.uxtxtNombre.Text = e.Label
                    Me.uxtxtDescripcion.Text = String.Empty
                    Me.Agregar(e.Node)
                    Me.uxTreeViewTipos.SelectedNode = e.Node
                Else
                    ' An existing node is reloaded into the boxes with its new label and then
                    ' saved; the right click has already made it the selected node that Modificar
                    ' reads.
                    Me.DatosNodo(e.Node)
                    Me.Modificar()
                End If
            Else
                If e.Node.Tag Is Nothing Then
                    ' A new node left without a name is dropped unsaved, while an existing one
                    ' keeps its old label.
                    e.Node.Remove()
                Else
                    e.CancelEdit = True
                End If

            End If
            ' Turned off again so ordinary clicks do not start editing.
            Me.uxTreeViewTipos.LabelEdit = False
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Depth-first, case-insensitive substring search on name and description. A level of 0 tests
    ''' every node. Otherwise only nodes at that level are tested and the walk goes no deeper. For
    ''' level 2 the root (level 0) and level 1 are skipped but descended into, level 2 is tested,
    ''' and its children are never visited.
    ''' </summary>
    Private Sub Busqueda(ByVal treeNodePadre As TreeNode, ByVal dataTable As DataTable)
        Dim tdTipos As TiposModiJerarquicoForm.TipoDatos
        Dim node As TreeNode
        Dim dr As DataRow
        Try

            If CInt(uxtxtNivel.Text) = 0 OrElse CInt(uxtxtNivel.Text) = treeNodePadre.Level Then
                tdTipos = CType(treeNodePadre.Tag, TiposModiJerarquicoForm.TipoDatos)

                If InStr(UCase(tdTipos.Nombre), UCase(uxtxtBusqueda.Text)) > 0 OrElse _
                    InStr(UCase(tdTipos.Descripcion), UCase(uxtxtBusqueda.Text)) > 0 Then
                    dr = dataTable.NewRow()
                    ' Stores the node name, the type id or "-1" for a root, so the grid click can
                    ' find the node again.
                    dr.Item("IdNodo") = treeNodePadre.Name
                    dr.Item("Nombre") = tdTipos.Nombre
                    dr.Item("Nivel") = treeNodePadre.Level
                    dataTable.Rows.Add(dr)

                End If
            End If

            If CInt(uxtxtNivel.Text) = 0 OrElse CInt(uxtxtNivel.Text) > treeNodePadre.Level Then

                For Each node In treeNodePadre.Nodes
                    Me.Busqueda(node, dataTable)
                Next
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the node into the boxes and sets the buttons. For a type, delete is on unless it is
    ''' locked and add is on only when it allows subtypes, while modify keeps its previous state.
    ''' For a definition root, add and modify are on and delete is off.
    ''' </summary>
    Private Sub DatosNodo(ByVal treeNode As TreeNode)
        Dim tdTipos As TiposModiJerarquicoForm.TipoDatos
        Try
            Me.uxtxtNombre.Text = treeNode.Text

            tdTipos = CType(treeNode.Tag, TiposModiJerarquicoForm.TipoDatos)

            Me.uxtxtDescripcion.Text = tdTipos.Descripcion

            If tdTipos.EsTipo = 1 Then
                If tdTipos.Bloqueado = 1 Then
                    Me.uxbtnEliminar.Enabled = False
                Else
                    Me.uxbtnEliminar.Enabled = True
                End If

                If tdTipos.PermiteSubtipo = 1 Then
                    Me.uxbtnAgregar.Enabled = True
                Else
                    Me.uxbtnAgregar.Enabled = False
                End If
            Else
                Me.uxbtnAgregar.Enabled = True
                Me.uxbtnModificar.Enabled = True

                Me.uxbtnEliminar.Enabled = False
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a new type under the selected node's record. It always allows subtypes and copies
    ''' the parent's locked flag, and the parent id is -1 when the parent is a definition root.
    ''' </summary>
    Private Sub Agregar(ByVal treeNode As TreeNode)
        Dim gpParametros As Recursos.Comun.Datos.GestorParametros
        Dim tdTipo As TipoDatos
        Dim tdTipoPadre As TipoDatos
        Try
            If Me.uxtxtNombre.Text <> String.Empty Then
                tdTipo = New TipoDatos
                gpParametros = New Recursos.Comun.Datos.GestorParametros
                tdTipoPadre = CType(Me.uxTreeViewTipos.SelectedNode.Tag, TiposModiJerarquicoForm.TipoDatos)

                ' InputOutput so that, once Execute returns, Asignar reads its value as the new
                ' IdTipo and node name.
                gpParametros.Add("@IdTipo", 0, ParameterDirection.InputOutput)
                gpParametros.Add("@IdTipoDefinicion", Me.iIdTipoDefinicion)
                gpParametros.Add("@Nombre", Me.uxtxtNombre.Text)
                gpParametros.Add("@Descripcion", Me.uxtxtDescripcion.Text)
                gpParametros.Add("@IdIdentidad", DBNull.Value)
                gpParametros.Add("@PermiteSubtipo", 1)
                gpParametros.Add("@Bloqueado", tdTipoPadre.Bloqueado)

                If tdTipoPadre.EsTipo = 1 Then
                    gpParametros.Add("@IdTipoPadre", tdTipoPadre.IdTipo)
                Else
                    gpParametros.Add("@IdTipoPadre", -1)
                End If

                Recursos.Comun.Datos.Execute(Me.ProcInsert, gpParametros)

                ' Added after Execute, so it is not sent to the insert procedure, but Asignar
                ' still sees EsTipo = 1 and reads the hierarchy fields.
                gpParametros.Add("@EsTipo", 1)

                tdTipo.Asignar(gpParametros)

                treeNode.Tag = tdTipo
                treeNode.Name = tdTipo.IdTipo.ToString

                ' Expands the parent so the new child is visible.
                Me.uxTreeViewTipos.SelectedNode.Expand()
            Else
                MsgBox("No se puede agregar un tipo sin nombre.", MsgBoxStyle.Information, "Información")
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the selected node's name and description. A locked type keeps its stored name, and an
    ''' empty name is refused and reverted. Type rows go to the update procedure with all their
    ''' fields, while definition roots go to up_TiposDefiniciones_Update without the hierarchy
    ''' fields.
    ''' </summary>
    Private Sub Modificar()
        Dim gpParametros As Recursos.Comun.Datos.GestorParametros
        Dim tdTipo As TipoDatos
        Try
            gpParametros = New Recursos.Comun.Datos.GestorParametros
            tdTipo = CType(Me.uxTreeViewTipos.SelectedNode.Tag, TiposModiJerarquicoForm.TipoDatos)

            gpParametros.Add("@IdTipoDefinicion", Me.IdTipoDefinicion)
            gpParametros.Add("@Descripcion", Me.uxtxtDescripcion.Text)

            ' 0 is what Asignar stores for a NULL identity, so NULL is sent back.
            If tdTipo.IdIdentidad = 0 Then
                gpParametros.Add("@IdIdentidad", DBNull.Value)
            Else
                gpParametros.Add("@IdIdentidad", tdTipo.IdIdentidad)
            End If

            ' When the name box already matches the stored name, no @Nombre is added in this
            ' branch.
            If tdTipo.Bloqueado = 1 AndAlso tdTipo.EsTipo = 1 Then
                If tdTipo.Nombre <> Me.uxtxtNombre.Text Then
                    MsgBox("Este registro está bloqueado, solamente se cambiará la descripción.", MsgBoxStyle.Information, "Información")

                    gpParametros.Add("@Nombre", tdTipo.Nombre)
                    Me.uxtxtNombre.Text = tdTipo.Nombre
                End If
            ElseIf Me.uxtxtNombre.Text = String.Empty Then
                MsgBox("No se puede agregar un nombre vacío.", MsgBoxStyle.Information, "Información")

                gpParametros.Add("@Nombre", tdTipo.Nombre)
                Me.uxtxtNombre.Text = tdTipo.Nombre
            Else
                gpParametros.Add("@Nombre", Me.uxtxtNombre.Text)
            End If

            If tdTipo.EsTipo = 1 Then
                gpParametros.Add("@IdTipo", tdTipo.IdTipo)
                gpParametros.Add("@Bloqueado", tdTipo.Bloqueado)

                ' -1 marks a top-level type in the tree and is sent to the update procedure as
                ' NULL.
                If tdTipo.IdTipoPadre <> -1 Then
                    gpParametros.Add("@IdTipoPadre", tdTipo.IdTipoPadre)
                Else
                    gpParametros.Add("@IdTipoPadre", DBNull.Value)
                End If

                gpParametros.Add("@PermiteSubtipo", tdTipo.PermiteSubtipo)

                Recursos.Comun.Datos.Execute(Me.ProcUpdate, gpParametros)
            Else
                Recursos.Comun.Datos.Execute("up_TiposDefiniciones_Update", gpParametros)
            End If

            ' The reverting branches have already reset the name box, so the node and its record
            ' show the name that was sent.
            Me.uxTreeViewTipos.SelectedNode.Text = Me.uxtxtNombre.Text

            tdTipo.Nombre = Me.uxtxtNombre.Text
            tdTipo.Descripcion = Me.uxtxtDescripcion.Text

            Me.uxTreeViewTipos.SelectedNode.Tag = tdTipo
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the subtree in post-order, adding each node's IdTipo followed by a comma after its
    ''' children's ids. Once any node is locked the result is "bloqueado", and every later call
    ''' returns it unchanged, so a partial list is never produced.
    ''' </summary>
    Private Function CompruebaEliminar(ByVal treeNode As TreeNode, ByVal id As String) As String
        Dim tdTipos As TipoDatos
        Dim nodo As TreeNode
        Try
            If id <> "bloqueado" Then
                tdTipos = CType(treeNode.Tag, TiposModiJerarquicoForm.TipoDatos)
                'si está bloqueado se devolverá "bloqueado"
                If tdTipos.Bloqueado = 1 Then
                    id = "bloqueado"
                Else
                    'si tiene hijos se comprobará en cada uno de ellos si hay que impedir borrarlo
                    'esto se realiza de esta forma para que en ningún caso borre nada en caso de 
                    'que luego se ignore la cadena. Controlando la situación antes de marcar para
                    'eliminar se asegura integridad.
                    For Each nodo In treeNode.Nodes
                        id = Me.CompruebaEliminar(nodo, id)
                        If id = "bloqueado" Then
                            Exit For
                        End If
                    Next
                    If id <> "bloqueado" Then
                        id = id & tdTipos.IdTipo & ","
                    End If
                End If
            End If
            Return id
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            Return id
        End Try

    End Function

    ''' <summary>
    ''' A non-numeric level becomes "0", meaning all levels, so the CInt calls in Busqueda get a
    ''' number.
    ''' </summary>
    Private Sub uxtxtNivel_LostFocus(sender As Object, e As EventArgs) Handles uxtxtNivel.LostFocus
        Try
            If Not IsNumeric(Me.uxtxtNivel.Text) Then
                Me.uxtxtNivel.Text = "0"
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdBusqueda_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles uxgrdBusqueda.CellClick
        Try
            ' The header row reports index -1 and is ignored.
            If e.RowIndex >= 0 Then
                ' Searches the whole tree by node name and selects the first match, which raises
                ' AfterSelect; all root nodes share the name "-1", so a root result selects the
                ' first root.
                Me.uxTreeViewTipos.SelectedNode = Me.uxTreeViewTipos.Nodes.Find(CStr(Me.uxgrdBusqueda.Rows(e.RowIndex).Cells("uxcolumnIdNodo").Value), True)(0)
            End If
            Me.uxTreeViewTipos.Select()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

End Class
