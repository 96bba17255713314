' Shows a tree of file folders read from the database and, beside it, an embedded file list for
' whichever folder is clicked. Each TreeNode keeps its DataRow from myDataTable in Tag. The
' label-edit handler turns a finished edit into an insert for a node with no Tag, or an update for
' a node that has one. Deletion walks a node's subtree in the database before removing it from the
' view. A text search walks the nodes depth first and remembers its hits across clicks. The public
' properties are read in Load, so the caller must set them before the form is shown.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Windows.Forms

Public Class ArchivosArbolForm
    Implements ControlUX.IRegistroSeleccionable

    ''' <summary>
    ''' Backing value of ModoSeleccion; setting it to True disables every edit button and menu item.
    ''' </summary>
    Private bModoSeleccion As Boolean
    ''' <summary>
    ''' Set by the search routines when a node is selected. Every level of the recursive search
    ''' checks it first, so one hit stops the whole walk.
    ''' </summary>
    Private bEncontrado As Boolean
    Private bEncontradoNodo As Boolean
    ''' <summary>
    ''' Holds the rows from up_ArchivosArbol_Select plus the rows added by AgregarFamilia. Node Tags
    ''' point at these rows, so a change written to a row is seen by every method that reads the
    ''' node.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Nodes already shown during the current "find next" sequence. It is cleared when the search
    ''' text changes or when a search runs out of matches, so the next search starts over from the
    ''' first node.
    ''' </summary>
    Private myTreeNodeList As New List(Of TreeNode)
    ''' <summary>
    ''' Embedded file list shown in the right panel. Load sets its fixed options and NodeMouseClick
    ''' points it at the clicked folder.
    ''' </summary>
    Private myFormArchivos As New Archivos2Form

    ''' <summary>
    ''' With 1, Load passes NombreArbolPadre to the select and hides the new-root commands, and
    ''' clicks lock root nodes against rename and delete. Other values take the general-tree
    ''' branches, though some checks test for exactly 0.
    ''' </summary>
    Public Property ArbolPadreGalvara As Byte
    Public Property NombreArbolPadre As String
    Public Property IdCampoEspecificoTipoPropietario As Integer
    Public Property IdTipoPropietario As Integer
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    Public Property AbrirFormulariosModificacionComoModales As Boolean

    ''' <summary>
    ''' Wires the shared click handlers, configures the embedded file form, loads the rows and sets
    ''' the initial button state. Any exception is logged and leaves the form partly set up.
    ''' </summary>
    Private Sub ArchivosArbolForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim oParam As New GestorParametros
        Try
            ' Menu items and toolbar buttons share the same handlers, so a change in a handler
            ' affects both.
            AddHandler uxToolStripMenuItemNuevoHijo.Click, AddressOf NuevoNodo
            AddHandler uxToolStripMenuItemModificar.Click, AddressOf ModificarNodo
            AddHandler uxToolStripMenuItemEliminar.Click, AddressOf EliminarNodo
            AddHandler uxToolStripMenuItemNuevoPadre.Click, AddressOf NuevoNodoPrincipal
            AddHandler uxToolStripMenuItemAñadirCamposEspeciales.Click, AddressOf AñadirCamposEspeciales
            AddHandler uxToolStripMenuItemAñadirValoresACamposEspeciales.Click, AddressOf AñadirValoresACamposEspeciales

            AddHandler uxbtnNuevoHijo.Click, AddressOf NuevoNodo
            AddHandler uxbtnModificar.Click, AddressOf ModificarNodo
            AddHandler uxbtnEliminar.Click, AddressOf EliminarNodo
            AddHandler uxbtnNuevoPadre.Click, AddressOf NuevoNodoPrincipal
            ' Lets the form see key presses before the focused control does, which
            ' ArchivosArbolForm_KeyDown needs for its shortcuts.
            KeyPreview = True

            ControlUX.CargaIconos(Me)

            ' Flips the search panel from its designer state, including the 55-pixel height change
            ' of the split container.
            AlternarVistaBusqueda(Nothing, Nothing)

            ' The embedded form is told not to load data at start. It loads only when a node is
            ' clicked and PostInicializacion runs.
            myFormArchivos.PropiedadesDatos.IdTipoPropietario = IdTipoPropietario
            myFormArchivos.PropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
            myFormArchivos.PropiedadesVarias.MostrarArchivosNoAsignadosPropietario = False
            myFormArchivos.PropiedadesVisuales.OcultarFiltros = True
            myFormArchivos.PropiedadesVisuales.CargarDatosAlIniciar = False

            ' Text recognition is switched on only when the global distribution id equals 9.
            If Recursos.Declaraciones.GLOBAL_IdAplicacionDistribucion = 9 Then
                myFormArchivos.PropiedadesVarias.HabilitarReconocerTextoArchivo = True
            End If

            ' Embeds the file form into the right-hand split panel. This happens before the data
            ' load, so the panel is filled even if the select throws.
            AcoplarFormularioAControl(uxsplitContainerArchivosArbol.Panel2, myFormArchivos)

            ' Lista de imágenes

            uxTreeViewFamilias.ImageList = New ImageList
            ' Image keys used by the tree code: "Padre" marks root nodes and "Hijo" marks
            ' subnodes.
            With uxTreeViewFamilias.ImageList.Images
                .Add("Seleccion", CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("RaizActivo16"), Image))
                .Add("Padre", CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("RaizPadre16"), Image))
                .Add("Hijo", CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("RaizHijo16"), Image))
            End With

            ' Only the named tree passes @NombrePadre; both cases pass @ArbolPadreGalvara below.
            If ArbolPadreGalvara = 1 Then
                Text = String.Concat("Arbol de archivos de ", """", NombreArbolPadre, """")

                uxbtnNuevoPadre.Visible = False
                uxToolStripMenuItemNuevoPadre.Visible = False
                oParam.Add("@NombrePadre", NombreArbolPadre)
            Else
                Text = "Arbol de archivos de ""General"""
            End If

            oParam.Add("@ArbolPadreGalvara", ArbolPadreGalvara)

            ' The table must be loaded before CargaFamilias, which builds all nodes from it.
            myDataTable = Datos.Select("up_ArchivosArbol_Select", oParam)
            CargaFamilias()

            ' With an empty tree or ArbolPadreGalvara other than 0, delete and modify start
            ' disabled. Only an empty general tree disables everything except new root.
            If uxTreeViewFamilias.Nodes.Count = 0 Or Not ArbolPadreGalvara = 0 Then
                uxbtnEliminar.Enabled = False
                uxbtnModificar.Enabled = False

                If ArbolPadreGalvara = 0 Then
                    DeshabilitarBotones()
                    uxbtnNuevoPadre.Enabled = True
                    uxToolStripMenuItemNuevoPadre.Enabled = True
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds an empty child under the selected node and opens it for editing. The row is created
    ''' only in uxTreeViewFamilias_AfterLabelEdit, which removes the node again if the label is left
    ''' empty. Expects a selected node; otherwise the exception is logged.
    ''' </summary>
    Private Sub NuevoNodo(sender As System.Object, e As System.EventArgs)
        Try
            uxTreeViewFamilias.LabelEdit = True
            uxTreeViewFamilias.SelectedNode.Nodes.Add("")
            uxTreeViewFamilias.SelectedNode.Expand()
            uxTreeViewFamilias.SelectedNode.LastNode.BeginEdit()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only starts the edit. The rename is saved by uxTreeViewFamilias_AfterLabelEdit through
    ''' ModificarFamilia.
    ''' </summary>
    Private Sub ModificarNodo(sender As System.Object, e As System.EventArgs)
        Try
            uxTreeViewFamilias.LabelEdit = True
            uxTreeViewFamilias.SelectedNode.BeginEdit()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the subtree in the database and only then removes the node,
    ''' so an exception from EliminarFamilia leaves the view unchanged.
    ''' </summary>
    Private Sub EliminarNodo(sender As System.Object, e As System.EventArgs)
        Try
            If MsgBox("¿Confirma a eliminación do rexistro?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Confirmación") = MsgBoxResult.Yes Then
                EliminarFamilia(uxTreeViewFamilias.SelectedNode)
                uxTreeViewFamilias.SelectedNode.Remove()

                ' Once the last node is gone, only the new-root commands stay enabled.
                If uxTreeViewFamilias.Nodes.Count <= 0 Then
                    DeshabilitarBotones()
                    uxbtnNuevoPadre.Enabled = True
                    uxToolStripMenuItemNuevoPadre.Enabled = True
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Appends an empty root node at the end and starts editing it. Saving happens in the
    ''' label-edit handler, as for NuevoNodo.
    ''' </summary>
    Private Sub NuevoNodoPrincipal(sender As System.Object, e As System.EventArgs)
        Try
            uxTreeViewFamilias.LabelEdit = True
            uxTreeViewFamilias.Nodes.Add("")
            uxTreeViewFamilias.Nodes(uxTreeViewFamilias.Nodes.Count - 1).BeginEdit()

            ' Si hay algún elemento en el arbol y los botones están deshabilitados entonces los activamos
            If (uxTreeViewFamilias.Nodes.Count > 0) And (Not uxbtnNuevoHijo.Enabled) Then
                HabilitarBotones()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal MDI child that configures the specific fields owned by the selected node's
    ''' id. NodeMouseClick shows this menu item only for root nodes.
    ''' </summary>
    Private Sub AñadirCamposEspeciales(sender As System.Object, e As System.EventArgs)
        Try
            Dim frm As New CamposEspecificosModiForm()
            frm.IdPropietario = CInt(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("IdArchivosArbol"))
            frm.IdCampoEspecificoTipoPropietario = IdCampoEspecificoTipoPropietario
            frm.Text = "Configurar campos específicos para : """ & CStr(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("Nombre")) & """"
            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()
            frm = Nothing

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal MDI child for entering values of specific fields on the selected node.
    ''' NodeMouseClick shows this menu item only for subnodes.
    ''' </summary>
    Private Sub AñadirValoresACamposEspeciales(sender As System.Object, e As System.EventArgs)
        Try
            Dim frm As New CamposEspecificosDatosModiForm()
            ' Fields are looked up by IdArchivosArbolPrincipal while the values are stored against
            ' this node's own id. AgregarFamilia sets that column on new subnodes to the id of
            ' their root.
            frm.IdPropietarioCampo = CInt(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("IdArchivosArbolPrincipal"))
            frm.IdPropietarioDato = CInt(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("IdArchivosArbol"))
            frm.IdCampoEspecificoTipoPropietario = IdCampoEspecificoTipoPropietario
            frm.Text = "Asignar datos específicos para : """ & CStr(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("Nombre")) & """"
            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()
            frm = Nothing

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the node's row and everything under it, along with the specific fields and field
    ''' values owned by each deleted id.
    ''' </summary>
    Private Sub EliminarFamilia(ByVal treeNode As TreeNode)
        Dim oParam As New GestorParametros
        Try
            Dim dataRow As DataRow
            Dim treeNodeHijo As TreeNode

            ' Children are deleted before their parent, depth first. For A > B > C the order is C,
            ' B, A, so no row is deleted while rows under it still exist. A failure on one node is
            ' passed up to EliminarNodo, which logs it; this stops the loop and keeps the node shown.
            If treeNode.Nodes.Count > 0 Then
                For Each treeNodeHijo In treeNode.Nodes
                    EliminarFamilia(treeNodeHijo)
                Next
            End If

            ' Each node's row is read from its Tag, so every node in the subtree must already have
            ' a row.
            dataRow = CType(treeNode.Tag, DataRow)

            oParam.Add("@IdArchivosArbol", dataRow("IdArchivosArbol"))

            ' The row goes first, then the fields it owns, then the values stored against it, all
            ' keyed by the same id.
            Execute("up_ArchivosArbol_Delete", oParam)

            ' Borrar los campos específicos de la familia
            Execute("up_CamposEspecificos_Delete_PropietarioCampo", _
                    "@IdCampoEspecificoTipoPropietario", IdCampoEspecificoTipoPropietario, _
                    "@IdPropietarioCampo", dataRow("IdArchivosArbol"))

            Execute("up_CamposEspecificosDatos_Delete", _
                    "@IdCampoEspecificoTipoPropietario", IdCampoEspecificoTipoPropietario, _
                    "@IdPropietarioDato", dataRow("IdArchivosArbol"))

        Catch ex As Exception
            ' Rethrowing lets EliminarNodo skip removing the node from the view.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves a newly labelled node: it adds a row to myDataTable, inserts it through
    ''' up_ArchivosArbol_Insert and stores the new id read back from the output parameter. On
    ''' success the node's Tag is the row. On failure Tag stays Nothing and the row is taken out
    ''' again, which is the signal the label-edit handler uses to drop the node.
    ''' </summary>
    Private Sub AgregarFamilia(ByVal treeNode As TreeNode)
        Dim oParam As New GestorParametros
        Dim dataRow As DataRow = Nothing
        Try

            ' Rows.Add() appends a row with default values, which the lines below fill in.
            dataRow = myDataTable.Rows.Add()
            dataRow("Nombre") = treeNode.Text

            ' A node with no parent becomes a root row with a null parent id; otherwise the parent
            ' id comes from the parent node's row.
            If treeNode.Parent Is Nothing Then
                dataRow("IdArchivosArbolPadre") = DBNull.Value
            Else
                dataRow("IdArchivosArbolPadre") = CType(treeNode.Parent.Tag, DataRow)("IdArchivosArbol")
            End If

            ' Sent as 0 and read back after the insert as the new row's id.
            oParam.Add("@IdArchivosArbol", 0, ParameterDirection.InputOutput)
            oParam.Add("@Nombre", dataRow("Nombre"))
            oParam.Add("@IdArchivosArbolPadre", dataRow("IdArchivosArbolPadre"))
            oParam.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

            Execute("up_ArchivosArbol_Insert", oParam)

            dataRow("IdArchivosArbol") = oParam.Item("@IdArchivosArbol").Value

            If dataRow.IsNull("IdArchivosArbolPadre") Then
                treeNode.ImageKey = "Padre"
            Else
                treeNode.ImageKey = "Hijo"
            End If

            ' Tag is set only after the insert succeeded, which the check in the Catch block and
            ' the one in the label-edit handler rely on.
            treeNode.Tag = dataRow
            treeNode.SelectedImageIndex += 1

            ' A subnode's specific fields are those of its root.
            Dim treeNodeRaiz As TreeNode = treeNode
            ' Walks up to the topmost node. For C under B under root A, the loop stops at A and
            ' C's row gets A's id.
            Do While treeNodeRaiz.Parent IsNot Nothing
                treeNodeRaiz = treeNodeRaiz.Parent
            Loop
            If treeNodeRaiz IsNot treeNode Then
                dataRow("IdArchivosArbolPrincipal") = CType(treeNodeRaiz.Tag, DataRow)("IdArchivosArbol")
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            ' Removes the row only when the Tag was never set, so a row already attached to the
            ' node stays.
            If treeNode.Tag Is Nothing AndAlso dataRow IsNot Nothing Then myDataTable.Rows.Remove(dataRow)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the row's current values to up_ArchivosArbol_Update. The caller writes the new name
    ''' into the row before calling, so the row already holds the label being saved.
    ''' </summary>
    Private Sub ModificarFamilia(ByVal treeNode As TreeNode)
        Dim oParam As New GestorParametros
        Try
            Dim dataRow As DataRow

            dataRow = CType(treeNode.Tag, DataRow)

            oParam.Add("@IdArchivosArbol", dataRow("IdArchivosArbol"))
            oParam.Add("@Nombre", dataRow("Nombre"))
            oParam.Add("@IdArchivosArbolPadre", dataRow("IdArchivosArbolPadre"))
            oParam.Add("@DireccionArbol", dataRow("DireccionArbol"))
            oParam.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

            Execute("up_ArchivosArbol_Update", oParam)

            treeNode.Tag = dataRow

        Catch ex As Exception
            ' The row goes back to the name still shown, so the caller can cancel the edit.
            CType(treeNode.Tag, DataRow)("Nombre") = treeNode.Text
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the search panel and changes the split container height by 55 pixels the
    ''' opposite way, so the tree grows when the panel hides. Hiding also clears the search text.
    ''' </summary>
    Private Sub AlternarVistaBusqueda(sender As System.Object, e As System.EventArgs) Handles uxbtnBuscar.Click
        Dim bVisible As Boolean = uxpnlBuscar.Visible

        Try
            If bVisible Then
                uxsplitContainerArchivosArbol.Height += 55
                uxtxtBuscar.Text = String.Empty

            Else
                uxsplitContainerArchivosArbol.Height -= 55
                uxtxtBuscar.Focus()

            End If

            uxtxtBuscar.Visible = Not bVisible
            uxbtnBusqueda.Visible = Not bVisible
            uxchkMayMin.Visible = Not bVisible
            uxpnlBuscar.Visible = Not bVisible

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Searches the root nodes in order and descends into each through BuscarNodoInterno before
    ''' moving on, selecting the first match. With the case checkbox ticked, both texts are
    ''' lowercased and trimmed; otherwise Contains compares them as written. With buscarSiguiente,
    ''' matches already in myTreeNodeList are skipped, but their children are still searched.
    ''' </summary>
    Private Sub BuscarNodo(buscarSiguiente As Boolean)
        Dim tnEncontrado As TreeNode

        Try
            bEncontrado = False

            For Each tnEncontrado In uxTreeViewFamilias.Nodes
                ' Set by a hit deeper in the previous root's subtree.
                If bEncontrado Then Return

                If (uxchkMayMin.Checked And Trim(LCase(tnEncontrado.Text)).Contains(Trim(LCase(uxtxtBuscar.Text)))) Or _
                   (Not uxchkMayMin.Checked And tnEncontrado.Text.Contains(uxtxtBuscar.Text)) Then
                    If buscarSiguiente Then
                        ' Worked case: root "Doc A" with child "Doc B", searching "Doc". The first
                        ' search selects and records Doc A. The next one skips Doc A, descends and
                        ' selects Doc B. The third finds nothing new.
                        If myTreeNodeList.Contains(tnEncontrado) Then
                            BuscarNodoInterno(tnEncontrado, buscarSiguiente)
                            Continue For
                        Else
                            bEncontradoNodo = True
                            myTreeNodeList.Add(tnEncontrado)
                        End If
                    End If

                    uxTreeViewFamilias.SelectedNode = tnEncontrado 'ubicar y seleccionar el nodo

                    bEncontrado = True
                    uxbtnBusqueda.Text = "Buscar sig."
                    Return
                End If

                BuscarNodoInterno(tnEncontrado, buscarSiguiente)
            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same test and recording as BuscarNodo to the children of treeNode, and
    ''' recursively to theirs.
    ''' </summary>
    Private Sub BuscarNodoInterno(ByVal treeNode As TreeNode, buscarSiguiente As Boolean)
        Dim tnEncontrado As TreeNode

        Try
            For Each tnEncontrado In treeNode.Nodes
                ' Stops the remaining siblings once any level has selected a node.
                If bEncontrado Then Return

                If (uxchkMayMin.Checked And Trim(LCase(tnEncontrado.Text)).Contains(Trim(LCase(uxtxtBuscar.Text)))) Or _
                   (Not uxchkMayMin.Checked And tnEncontrado.Text.Contains(uxtxtBuscar.Text)) Then
                    If buscarSiguiente Then
                        If myTreeNodeList.Contains(tnEncontrado) Then
                            BuscarNodoInterno(tnEncontrado, buscarSiguiente)
                            Continue For
                        Else
                            bEncontradoNodo = True
                            myTreeNodeList.Add(tnEncontrado)
                        End If
                    End If

                    uxTreeViewFamilias.SelectedNode = tnEncontrado 'ubicar y seleccionar el nodo

                    bEncontrado = True
                    uxbtnBusqueda.Text = "Buscar sig."
                    Return
                End If

                BuscarNodoInterno(tnEncontrado, buscarSiguiente)
            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtBuscar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles uxtxtBuscar.KeyDown
        Try
            ' Enter in the search box runs the same search as the button.
            If e.KeyCode = Keys.Enter Then
                'PERFORM A SEARCH
                uxbtnBusqueda_Click(sender, e)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Always searches with "find next" behaviour; the button caption tells the first search from a
    ''' repeat. When a repeat finds nothing, the record of visited nodes is cleared, so the next
    ''' click starts again at the first match.
    ''' </summary>
    Private Sub uxbtnBusqueda_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnBusqueda.Click
        Try
            bEncontradoNodo = False

            BuscarNodo(True)

            If Not bEncontrado Then
                ' The caption becomes "Buscar sig." after a hit, so this branch means earlier hits
                ' exist for the same text.
                If uxbtnBusqueda.Text = "Buscar sig." Then
                    MsgBox(String.Concat("No se han encontrado mas resultados de ", """", uxtxtBuscar.Text, """", " en la búsqueda actual"), MsgBoxStyle.Information, "Búsqueda")
                    myTreeNodeList.Clear()
                Else
                    MsgBox(String.Concat("No se ha encontrado ", """", uxtxtBuscar.Text, """", " en la búsqueda actual"), MsgBoxStyle.Information, "Búsqueda")
                End If

                uxtxtBuscar.Focus()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the text resets the caption and the visited list, so the next search starts a
    ''' new sequence.
    ''' </summary>
    Private Sub uxtxtBuscar_TextChanged(sender As System.Object, e As System.EventArgs) Handles uxtxtBuscar.TextChanged
        Try
            uxbtnBusqueda.Text = "Buscar"
            myTreeNodeList.Clear()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the tree from myDataTable. Each row with a null parent id becomes a root node, keyed
    ''' by its id as text, and CargaSubFamilias adds its descendants.
    ''' </summary>
    Private Sub CargaFamilias()
        Dim dataRow As DataRow
        Dim treeNodePadre As New TreeNode

        Try
            For Each dataRow In myDataTable.Rows
                If dataRow.IsNull("IdArchivosArbolPadre") Then
                    treeNodePadre = uxTreeViewFamilias.Nodes.Add(CType(dataRow("IdArchivosArbol"), String), CType(dataRow("Nombre"), String))
                    treeNodePadre.Tag = dataRow
                    treeNodePadre.ImageKey = "Padre"

                    CargaSubFamilias(dataRow, treeNodePadre)
                End If
            Next

            ' Gives the tree focus after loading.
            uxTreeViewFamilias.Select()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds as children every row whose parent id equals dataRowPadre's id, then recurses into
    ''' each. Each call scans the whole table, so loading n rows costs about n times n row checks. A
    ''' row whose parent id matches no loaded row is never shown.
    ''' </summary>
    Private Sub CargaSubFamilias(ByRef dataRowPadre As DataRow, ByRef treeNodePadre As TreeNode)
        Dim dataRow As DataRow
        Dim treeNode As TreeNode

        Try
            For Each dataRow In myDataTable.Rows
                If Not dataRow.IsNull("IdArchivosArbolPadre") Then
                    If CType(dataRow("IdArchivosArbolPadre"), Integer) = CType(dataRowPadre("IdArchivosArbol"), Integer) Then
                        treeNode = treeNodePadre.Nodes.Add(CType(dataRow("IdArchivosArbol"), String), CType(dataRow("Nombre"), String))
                        treeNode.Tag = dataRow
                        treeNode.ImageKey = "Hijo"

                        CargaSubFamilias(dataRow, treeNode)
                    End If
                End If
            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a label edit ends. A node without a Tag is new: an empty or cancelled label
    ''' removes it, otherwise AgregarFamilia inserts it. A node with a Tag is renamed through
    ''' ModificarFamilia.
    ''' </summary>
    Private Sub uxTreeViewFamilias_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles uxTreeViewFamilias.AfterLabelEdit
        Try
            If e.Node.Tag Is Nothing Then
                ' e.Label is Nothing when the edit is left unchanged, and Visual Basic treats
                ' Nothing as equal to String.Empty in this comparison. An untouched new node is
                ' therefore removed as well.
                If e.Label = String.Empty Then
                    e.CancelEdit = True
                    e.Node.Remove()

                    ' - Si no hay elementos insertamos botones como deshabilitados
                    If uxTreeViewFamilias.Nodes.Count <= 0 Then
                        DeshabilitarBotones()

                        uxbtnNuevoPadre.Enabled = True
                        uxToolStripMenuItemNuevoPadre.Enabled = True
                        uxToolStripMenuItemAñadirCamposEspeciales.Enabled = True
                    End If
                Else
                    ' The text is set before AgregarFamilia because that method reads the name
                    ' from treeNode.Text.
                    e.Node.Text = e.Label

                    AgregarFamilia(e.Node)
                    ' A node whose insert failed has no Tag and is taken off the tree.
                    If e.Node.Tag Is Nothing Then
                        e.CancelEdit = True
                        e.Node.Remove()
                    End If
                End If
            Else
                ' An existing node can't be renamed to an empty label; the old text stays.
                If e.Label = String.Empty Then
                    e.CancelEdit = True

                Else
                    ' The new name goes into the row first because ModificarFamilia sends the
                    ' row's values.
                    CType(e.Node.Tag, DataRow)("Nombre") = e.Label

                    ModificarFamilia(e.Node)
                    ' On failure ModificarFamilia puts the old text back into the row, so a
                    ' mismatch here means the update did not take and the edit is cancelled.
                    If CStr(CType(e.Node.Tag, DataRow)("Nombre")) <> e.Label Then e.CancelEdit = True

                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sets which edit commands a click allows and loads the clicked folder's files into the
    ''' embedded form. The node's row comes from its Tag.
    ''' </summary>
    Private Sub uxTreeViewFamilias_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles uxTreeViewFamilias.NodeMouseClick
        Try
            Dim dataRow As DataRow = CType(e.Node.Tag, DataRow)
            Dim iIdProducto As Integer

            ' Right click picks one of three menu setups. A root of a named tree gets no rename,
            ' delete or new root. A root of the general tree gets all three. A subnode gets no new
            ' root, and the field-values item replaces the field-configuration item.
            If e.Button = MouseButtons.Right Then ' Si se selecciona con el botón derecho del ratón
                uxTreeViewFamilias.SelectedNode = e.Node

                ' - Si el árbol está protegido por "Galvara" no se pueden modificar solo añadir subniveles para detallar
                If dataRow.IsNull("IdArchivosArbolPadre") And ArbolPadreGalvara = 1 Then
                    uxbtnEliminar.Enabled = False
                    uxbtnModificar.Enabled = False

                    uxToolStripMenuItemNuevoPadre.Visible = True
                    uxToolStripMenuItemNuevoPadre.Enabled = False

                    uxToolStripMenuItemEliminar.Visible = True
                    uxToolStripMenuItemEliminar.Enabled = False

                    uxToolStripMenuItemModificar.Visible = True
                    uxToolStripMenuItemModificar.Enabled = False

                    uxToolStripMenuItemAñadirCamposEspeciales.Visible = True

                    uxToolStripMenuItemAñadirValoresACamposEspeciales.Visible = False

                ElseIf dataRow.IsNull("IdArchivosArbolPadre") And ArbolPadreGalvara = 0 Then
                    uxbtnEliminar.Enabled = True
                    uxbtnModificar.Enabled = True

                    uxToolStripMenuItemNuevoPadre.Visible = True
                    uxToolStripMenuItemNuevoPadre.Enabled = True

                    uxToolStripMenuItemEliminar.Visible = True
                    uxToolStripMenuItemEliminar.Enabled = True

                    uxToolStripMenuItemAñadirCamposEspeciales.Visible = True

                    uxToolStripMenuItemAñadirValoresACamposEspeciales.Visible = False

                Else
                    uxbtnEliminar.Enabled = True
                    uxbtnModificar.Enabled = True

                    uxToolStripMenuItemNuevoPadre.Visible = False

                    uxToolStripMenuItemEliminar.Visible = True
                    uxToolStripMenuItemEliminar.Enabled = True
                    uxToolStripMenuItemNuevoHijo.Visible = True
                    uxToolStripMenuItemModificar.Visible = True
                    uxToolStripMenuItemModificar.Enabled = True

                    uxToolStripMenuItemAñadirCamposEspeciales.Visible = False

                    uxToolStripMenuItemAñadirValoresACamposEspeciales.Visible = True
                End If

            ElseIf e.Button = MouseButtons.Left Then ' Si se selecciona con el botón izquierdo del ratón
                If dataRow.IsNull("IdArchivosArbolPadre") Then ' Capa padre
                    If ArbolPadreGalvara = 1 Then
                        uxbtnEliminar.Enabled = False
                        uxbtnModificar.Enabled = False
                    End If
                Else ' Capa hijo
                    If ArbolPadreGalvara = 1 Then
                        uxbtnEliminar.Enabled = True
                        uxbtnModificar.Enabled = True
                    End If
                End If
            End If

            iIdProducto = CInt(dataRow("IdArchivosArbol"))

            If dataRow.IsNull("IdArchivosArbolPadre") Then
                e.Node.ImageKey = "Padre"
            Else
                e.Node.ImageKey = "Hijo"
            End If

            ' The embedded form is pointed at the folder's id and name with a fixed owner type of
            ' 7, then reloaded through PostInicializacion.
            myFormArchivos.PropiedadesDatos.IdTipoPropietario = 7
            myFormArchivos.PropiedadesDatos.IdPropietario = iIdProducto
            myFormArchivos.PropiedadesDatos.NombrePropietario = e.Node.Text
            myFormArchivos.PostInicializacion()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Disables every edit button and menu item; callers re-enable the new-root commands where
    ''' needed.
    ''' </summary>
    Private Sub DeshabilitarBotones()
        Try

            uxbtnEliminar.Enabled = False
            uxbtnModificar.Enabled = False
            uxbtnNuevoHijo.Enabled = False
            uxbtnNuevoPadre.Enabled = False

            uxToolStripMenuItemNuevoPadre.Enabled = False
            uxToolStripMenuItemNuevoHijo.Enabled = False
            uxToolStripMenuItemEliminar.Enabled = False
            uxToolStripMenuItemModificar.Enabled = False
            uxToolStripMenuItemAñadirCamposEspeciales.Enabled = False
            uxToolStripMenuItemAñadirValoresACamposEspeciales.Enabled = False

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub HabilitarBotones()
        Try

            uxbtnEliminar.Enabled = True
            uxbtnModificar.Enabled = True
            uxbtnNuevoHijo.Enabled = True
            uxbtnNuevoPadre.Enabled = True

            uxToolStripMenuItemNuevoPadre.Enabled = True
            uxToolStripMenuItemNuevoHijo.Enabled = True
            uxToolStripMenuItemEliminar.Enabled = True
            uxToolStripMenuItemModificar.Enabled = True
            uxToolStripMenuItemAñadirCamposEspeciales.Enabled = True
            uxToolStripMenuItemAñadirValoresACamposEspeciales.Enabled = True

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts. F2, Delete and F3 are blocked when the selected row's ArbolPadreGalvara
    ''' value is not 0; F4 and the view keys are not blocked.
    ''' </summary>
    Private Sub ArchivosArbolForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every key first reads the selected row. With no node selected, a node without a row
            ' or a null value, 0 is used.
            Dim iPermdFamilia As Integer = 0
            If uxTreeViewFamilias.SelectedNode IsNot Nothing AndAlso uxTreeViewFamilias.SelectedNode.Tag IsNot Nothing AndAlso Not CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow).IsNull("ArbolPadreGalvara") Then
                iPermdFamilia = CInt(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("ArbolPadreGalvara"))
            End If

            Select Case e.KeyCode
                Case Keys.F2
                    If iPermdFamilia = 0 Then
                        ModificarNodo(sender, e)
                    End If
                Case Keys.Delete
                    ' Delete is skipped while the search box has focus, so the key keeps editing
                    ' the text.
                    If iPermdFamilia = 0 AndAlso Not uxtxtBuscar.Focused Then
                        EliminarNodo(sender, e)
                    End If
                Case Keys.F3
                    If iPermdFamilia = 0 Then
                        NuevoNodoPrincipal(sender, e)
                    End If
                Case Keys.F4
                    NuevoNodo(sender, e)
                Case Keys.F5
                    ' Refresh only repaints the form; it does not reload data.
                    Me.Refresh()
                Case Keys.F6
                    uxTreeViewFamilias.ExpandAll()
                Case Keys.F7
                    uxTreeViewFamilias.CollapseAll()
                Case Keys.F8
                    AlternarVistaBusqueda(sender, e)
            End Select

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region "Implementación interfaz ControlUX.IRegistroSeleccionable"

    ''' <summary>
    ''' Id of the selected node's row, with 0 passed as the second argument to
    ''' Datos.IsNullOrNothing. It reads SelectedNode.Tag, so a node must be selected.
    ''' </summary>
    ReadOnly Property IdRegistroSeleccionado As Integer Implements ControlUX.IRegistroSeleccionable.IdRegistroSeleccionado
        Get
            Return Datos.IsNullOrNothing(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("IdArchivosArbol"), 0)
        End Get
    End Property

    ReadOnly Property IdRegistroSeleccionadoObject As Object Implements ControlUX.IRegistroSeleccionable.IdRegistroSeleccionadoObject
        Get
            ' Permite tener identificadores string. Por ejemplo en el caso de los pueblos
            Return Datos.IsNullOrNothing(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("IdArchivosArbol"), 0)
        End Get
    End Property

    ''' <summary>
    ''' Selection mode disables all editing; setting it back to False does not re-enable anything.
    ''' </summary>
    Property ModoSeleccion As Boolean Implements ControlUX.IRegistroSeleccionable.ModoSeleccion
        Get
            Return bModoSeleccion
        End Get

        Set(value As Boolean)
            bModoSeleccion = value

            If bModoSeleccion Then
                DeshabilitarBotones()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the row's DireccionArbolNombres column, with 0 passed as the second argument to
    ''' Datos.IsNullOrNothing.
    ''' </summary>
    ReadOnly Property NombreRegistroSeleccionado As String Implements ControlUX.IRegistroSeleccionable.NombreRegistroSeleccionado
        Get
            Return Datos.IsNullOrNothing(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow)("DireccionArbolNombres"), 0)
        End Get
    End Property

    ''' <summary>
    ''' Shadows Form.Show so the interface member maps to it. Errors while showing are logged
    ''' instead of thrown.
    ''' </summary>
    Public Shadows Sub Show() Implements ControlUX.IRegistroSeleccionable.Show

        Try
            MyBase.Show()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Método sobrecargado que muestra el control al usuario. No utlizado.
    ''' </summary>
    ''' <returns>Devuelve el resultado del cuadro de diálogo.</returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("Muestra el control al usuario.")> _
    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements Recursos.Comun.ControlUX.IRegistroSeleccionable.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    ''' <summary>
    ''' Implements the interface property by passing through to the base form's MdiParent.
    ''' </summary>
    Property MdiParent As Form Implements IRegistroSeleccionable.MdiParent
        Get
            Return MyBase.MdiParent
        End Get
        Set(value As Form)
            MyBase.MdiParent = value
        End Set
    End Property

    Public Event AsignacionCompletada As IRegistroSeleccionable.AsignacionCompletadaEventHandler Implements IRegistroSeleccionable.AsignacionCompletada

#End Region

End Class
