' Manages a tree of file categories and a shell folder browser on one form. Category rows come
' from up_ArchivosArbol_Select into myDataTable, and CargaFamilias turns them into TreeView nodes
' whose Tag holds their DataRow. Label edits, deletes and new nodes are written back through the
' insert, update and delete stored procedures. Clicking a category points the Archivos2Form in
' myFormArchivos at that category's id and reloads it. Selecting a folder fills the list view on
' the UI thread, then loads icons from a worker thread, with the shared Event1 keeping one listing
' from overlapping the previous icon pass.
Imports ExpTreeLib
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Public Class ArchivosArbol2Form : Inherits Recursos.Comun.ControlUX.GalvaraForm


    ''' <summary>
    ''' Has no parameters so it matches DoLoadLv, which wraps itself in this delegate to be re-run
    ''' on the UI thread through BeginInvoke.
    ''' </summary>
    Public Delegate Sub GetListViewItems()
    ''' <summary>
    ''' Starts signalled. AfterNodeSelect waits on it before rebuilding the list, LoadLV1Images
    ''' resets it, and DoLoadLv sets it again. A new folder listing therefore waits until the
    ''' previous icon pass has been handed to the UI thread.
    ''' </summary>
    Private Shared Event1 As New ManualResetEvent(True)


    ''' <summary>
    ''' Declared WithEvents so the Handles clauses of uxgrd_DragOver and uxgrd_DragDrop attach to
    ''' this grid.
    ''' </summary>
    Private WithEvents uxGridArchivos As System.Windows.Forms.DataGridView

    Public Property ArbolPadreGalvara() As Byte
    Public Property NombreArbolPadre() As String

    ''' <summary>
    ''' Sent to both specific-field forms and used by EliminarFamilia to delete a removed category's
    ''' field definitions and field data.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietario As Integer
    Public Property IdTipoPropietario As Integer
    ''' <summary>
    ''' Copied into myFormArchivos during Load, together with IdTipoPropietario.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer


    Private bModoSeleccion As Boolean
    ''' <summary>
    ''' Holds every category row. Each tree node's Tag points at one of these rows, and
    ''' AgregarFamilia appends a row for each new node.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Matches already shown during the current search, so the next search skips them. Cleared when
    ''' the search text changes or when a search finds nothing more.
    ''' </summary>
    Private myTreeNodeList As List(Of TreeNode)

    Private myFormArchivos As Archivos2Form
    ''' <summary>
    ''' Never assigned here, so it keeps the default Date value. AfterNodeSelect leaves the date
    ''' column blank for any item whose LastWriteTime equals it.
    ''' </summary>
    Private testTime As Date

    Dim LastSelectedCSI As CShItem

    ''' <summary>
    ''' True while uxListViewArchivos_ItemChecked runs. The double-click handler spins until it is
    ''' False before reading the selection.
    ''' </summary>
    Dim bNodoOcupado As Boolean


#Region "Propiedades"

#Region " Windows Form Designer generated code "


#End Region

#End Region


    ''' <summary>
    ''' Wires commands, sets up the file form and image lists, loads category rows for the current
    ''' mode, builds the tree, then enables buttons according to the mode and node count.
    ''' </summary>
    Private Sub ArchivosArbolForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Parametros As New GestorParametros


        Try

            ' The two calls differ only in the second flag, so the list view gets the system image
            ' list for both settings before DoLoadLv assigns icon indexes.
            ExpTreeLib.SystemImageListManager.SetListViewImageList(uxListViewArchivos, False, False)
            ExpTreeLib.SystemImageListManager.SetListViewImageList(uxListViewArchivos, True, False)

            ' Turns off the cross-thread control check for the whole application, so control
            ' access from the icon worker thread does not raise an exception.
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
            ' Context menu items and toolbar buttons share the same handlers, so both paths run
            ' identical code.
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

            ' Routes key events to the form before the focused control receives them.
            Me.KeyPreview = True

            Recursos.Comun.ControlUX.CargaIconos(Me)

            ' Called with Nothing arguments only to flip the search panel from its designer state.
            ' This also moves the tree height by 55 pixels.
            AlternarVistaBusqueda(Nothing, Nothing)

            ' These values must be set before any node click calls PostInicializacion on the file
            ' form.
            myFormArchivos.PropiedadesDatos.IdTipoPropietario = Me.IdTipoPropietario
            myFormArchivos.PropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietarioArchivosTipos

            myFormArchivos.PropiedadesVarias.MostrarArchivosNoAsignadosPropietario = False
            myFormArchivos.PropiedadesVisuales.OcultarFiltros = True
            myFormArchivos.PropiedadesVisuales.CargarDatosAlIniciar = False
            ' Text recognition is switched on only when the distribution id equals 9.
            If Recursos.GLOBAL_IdAplicacionDistribucion = 9 Then myFormArchivos.PropiedadesVarias.HabilitarReconocerTextoArchivo = True

            'la carga no sera automatica, habrá que recargarlo en cada cambio de propietrio
            uxTreeViewFamilias.ImageList = New ImageList
            ' Nodes get "Padre" or "Hijo" as their ImageKey. "Seleccion" is added first, so it
            ' sits at index 0.
            With uxTreeViewFamilias.ImageList.Images
                .Add("Seleccion", CType(Recursos.GLOBAL_ResourceManager.GetObject("RaizActivo16"), Image))
                .Add("Padre", CType(Recursos.GLOBAL_ResourceManager.GetObject("RaizPadre16"), Image))
                .Add("Hijo", CType(Recursos.GLOBAL_ResourceManager.GetObject("RaizHijo16"), Image))
            End With

            If ArbolPadreGalvara = 1 Then
                Me.Text = "Arbol de archivos de """ & NombreArbolPadre & """"
                uxbtnNuevoPadre.Visible = False
                uxToolStripMenuItemNuevoPadre.Visible = False
                Parametros.Add("@NombrePadre", NombreArbolPadre)

            Else
                Me.Text = "Arbol de archivos de ""General"""
            End If
            ' Sent in both modes. In mode 1, @NombrePadre was also added above.
            Parametros.Add("@ArbolPadreGalvara", ArbolPadreGalvara)
            myDataTable = Datos.Select("up_ArchivosArbol_Select", Parametros)
            CargaFamilias()

            ' With an empty tree or a non-zero mode, edit and delete start disabled. Only in mode
            ' 0 with no nodes are all commands disabled except new root.
            If uxTreeViewFamilias.Nodes.Count = 0 Or ArbolPadreGalvara <> 0 Then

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
    ''' Adds an empty child under the selected node and opens it for editing. Because its Tag is
    ''' Nothing, AfterLabelEdit either inserts it or removes it. With no selection this throws, and
    ''' the error is logged.
    ''' </summary>
    Private Sub NuevoNodo(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
    ''' Edits the selected node's label. AfterLabelEdit sees a non-Nothing Tag and routes the new
    ''' name to ModificarFamilia.
    ''' </summary>
    Private Sub ModificarNodo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            uxTreeViewFamilias.LabelEdit = True
            uxTreeViewFamilias.SelectedNode.BeginEdit()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' EliminarFamilia passes its exceptions on, so the node is only removed from the tree when
    ''' the database calls succeed.
    ''' </summary>
    Private Sub EliminarNodo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' The subtree's database rows are deleted before the node leaves the tree. When the
            ' last root goes, only the new-root commands stay enabled.
            If MsgBox("¿Confirma a eliminación do rexistro?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                EliminarFamilia(uxTreeViewFamilias.SelectedNode)
                uxTreeViewFamilias.SelectedNode.Remove()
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
    ''' Appends an empty root node and starts editing it. The count is at least 1 after the add, so
    ''' HabilitarBotones runs whenever the new-child button was disabled.
    ''' </summary>
    Private Sub NuevoNodoPrincipal(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            uxTreeViewFamilias.LabelEdit = True
            uxTreeViewFamilias.Nodes.Add("")
            uxTreeViewFamilias.Nodes(uxTreeViewFamilias.Nodes.Count - 1).BeginEdit()

            If uxTreeViewFamilias.Nodes.Count > 0 And Not uxbtnNuevoHijo.Enabled Then
                HabilitarBotones()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub AñadirCamposEspeciales(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Opens a non-modal MDI child for the selected category's id. Setting the local to Nothing
        ' does not close the form. With no selection or an untagged node this throws, and the
        ' error is logged.
        Try: Dim cecmf As New CamposEspecificosModiForm
            cecmf.IdPropietario = CInt(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow).Item("IdArchivosArbol"))
            cecmf.IdCampoEspecificoTipoPropietario = Me.IdCampoEspecificoTipoPropietario
            cecmf.Text = "Configurar campos específicos para : """ & CStr(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow).Item("Nombre")) & """"
            cecmf.MdiParent = Recursos.GLOBAL_FormularioPrincipalInstancia
            cecmf.Show()
            cecmf = Nothing
        Catch ex As Exception : ControlErrores.Log(ex, Me) : End Try

    End Sub

    Private Sub AñadirValoresACamposEspeciales(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try: Dim cecdmf As New CamposEspecificosDatosModiForm
            ' The field owner comes from the row's IdArchivosArbolPrincipal column, and the data
            ' owner from its own IdArchivosArbol.
            cecdmf.IdPropietarioCampo = CInt(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow).Item("IdArchivosArbolPrincipal"))
            cecdmf.IdPropietarioDato = CInt(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow).Item("IdArchivosArbol"))
            cecdmf.IdCampoEspecificoTipoPropietario = Me.IdCampoEspecificoTipoPropietario
            cecdmf.Text = "Asignar datos específicos para : """ & CStr(CType(uxTreeViewFamilias.SelectedNode.Tag, DataRow).Item("Nombre")) & """"
            cecdmf.MdiParent = Recursos.GLOBAL_FormularioPrincipalInstancia
            cecdmf.Show()
            cecdmf = Nothing
        Catch ex As Exception : ControlErrores.Log(ex, Me) : End Try

    End Sub

    ''' <summary>
    ''' Deletes depth-first: children before the node itself, each with three procedures covering
    ''' its row, its field definitions and its field data. For root A with child B, all three run
    ''' for B, then for A.
    ''' </summary>
    Private Sub EliminarFamilia(ByVal treeNode As TreeNode)
        Dim Parametros As New GestorParametros
        Try


            If treeNode.Nodes.Count > 0 Then
                For Each arbolnodo As TreeNode In treeNode.Nodes
                    EliminarFamilia(arbolnodo)

                Next
            End If

            Dim dataRow As DataRow
            dataRow = treeNode.Tag

            Parametros.Add("@IdArchivosArbol", dataRow.Item("IdArchivosArbol"))

            Execute("up_ArchivosArbol_Delete", Parametros)

            Execute("up_CamposEspecificos_Delete_PropietarioCampo", _
                    "@IdCampoEspecificoTipoPropietario", Me.IdCampoEspecificoTipoPropietario, _
                    "@IdPropietarioCampo", dataRow.Item("IdArchivosArbol"))

            Execute("up_CamposEspecificosDatos_Delete", _
                    "@IdCampoEspecificoTipoPropietario", Me.IdCampoEspecificoTipoPropietario, _
                    "@IdPropietarioDato", dataRow.Item("IdArchivosArbol"))

        Catch ex As Exception
            ' Rethrows so EliminarNodo's handler logs the error and skips removing the node from
            ' the tree.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Creates a table row for a newly named node. The row takes its parent id from the parent
    ''' node's DataRow, or DBNull for a root. The row is inserted, and the generated id is stored
    ''' back into it. The Tag is set only after the insert succeeds, which AfterLabelEdit relies on.
    ''' </summary>
    Private Sub AgregarFamilia(ByVal treeNode As TreeNode)
        Dim Parametros As New GestorParametros
        Dim dataRow As DataRow = Nothing
        Try
            With myDataTable
                dataRow = .Rows.Add
                dataRow.Item("Nombre") = treeNode.Text
                If treeNode.Parent Is Nothing Then
                    dataRow.Item("IdArchivosArbolPadre") = DBNull.Value
                Else
                    dataRow.Item("IdArchivosArbolPadre") = CType(treeNode.Parent.Tag, DataRow).Item("IdArchivosArbol")
                End If

                ' Passed in as 0 and read back after Execute to get the id the database assigned.
                Parametros.Add("@IdArchivosArbol", 0, ParameterDirection.InputOutput)
                Parametros.Add("@Nombre", dataRow.Item("Nombre"))
                Parametros.Add("@IdArchivosArbolPadre", dataRow.Item("IdArchivosArbolPadre"))
                Parametros.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)

                Execute("up_ArchivosArbol_Insert", Parametros)

                dataRow.Item("IdArchivosArbol") = Parametros.Item("@IdArchivosArbol").Value

                If dataRow.IsNull("IdArchivosArbolPadre") Then
                    treeNode.ImageKey = "Padre"
                Else
                    treeNode.ImageKey = "Hijo"
                End If
                treeNode.Tag = dataRow
                treeNode.SelectedImageIndex += 1 'Evita que se visualice en rojo
            End With
        Catch ex As Exception
            ' Undoes the local row only when the Tag was never set, leaving myDataTable unchanged
            ' after a failed insert.
            If treeNode.Tag Is Nothing AndAlso dataRow IsNot Nothing Then myDataTable.Rows.Remove(dataRow)
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the row's current values, including DireccionArbol. The caller has already written the
    ''' new name into the row, so the update uses it.
    ''' </summary>
    Private Sub ModificarFamilia(ByVal treeNode As TreeNode)
        Dim Parametros As New GestorParametros
        Try
            With myDataTable
                Dim dataRow As DataRow
                dataRow = treeNode.Tag

                Parametros.Add("@IdArchivosArbol", dataRow.Item("IdArchivosArbol"))
                Parametros.Add("@Nombre", dataRow.Item("Nombre"))
                Parametros.Add("@IdArchivosArbolPadre", dataRow.Item("IdArchivosArbolPadre"))
                Parametros.Add("@DireccionArbol", dataRow.Item("DireccionArbol"))
                Parametros.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)

                Execute("up_ArchivosArbol_Update", Parametros)

                treeNode.Tag = dataRow
            End With
        Catch ex As Exception
            ' On failure, writes the node's still-unchanged text back into the row. AfterLabelEdit
            ' then sees a name that differs from the label and cancels the edit, so tree and row
            ' stay in step.
            CType(treeNode.Tag, DataRow).Item("Nombre") = treeNode.Text
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds each row with a null parent id as a root, keyed by its id, and builds its branch
    ''' recursively.
    ''' </summary>
    Private Sub CargaFamilias()
        Dim treeNodePadre As TreeNode = New TreeNode
        Try

            For Each dataRowPadre As DataRow In myDataTable.Rows
                If dataRowPadre.IsNull("IdArchivosArbolPadre") Then
                    'familia padre
                    treeNodePadre = uxTreeViewFamilias.Nodes.Add(dataRowPadre.Item("IdArchivosArbol"), dataRowPadre.Item("Nombre"))
                    treeNodePadre.Tag = dataRowPadre
                    'establecemos el icono de padre
                    treeNodePadre.ImageKey = "Padre"

                    CargaSubFamilias(dataRowPadre, treeNodePadre)

                End If
            Next

            ' Gives the tree keyboard focus once it is filled.
            uxTreeViewFamilias.Select()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Rescans the whole table for each node, adding rows whose parent id equals this node's id and
    ''' recursing into them. Rows whose parent id matches no loaded row never appear in the tree.
    ''' </summary>
    Private Sub CargaSubFamilias(ByRef dataRowPadre As DataRow, ByRef treeNodePadre As TreeNode)
        Dim treeNodeNodo As TreeNode
        Try
            For Each dataRowHijo As DataRow In myDataTable.Rows
                If Not dataRowHijo.IsNull("IdArchivosArbolPadre") Then
                    If CInt(dataRowHijo.Item("IdArchivosArbolPadre")) = CInt(dataRowPadre.Item("IdArchivosArbol")) Then

                        treeNodeNodo = treeNodePadre.Nodes.Add(dataRowHijo.Item("IdArchivosArbol"), dataRowHijo.Item("Nombre"))
                        treeNodeNodo.Tag = dataRowHijo
                        'establecemos el icono de hijo
                        treeNodeNodo.ImageKey = "Hijo"
                        CargaSubFamilias(dataRowHijo, treeNodeNodo)
                    End If
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing Tag marks a node not yet saved. VB's = treats a Nothing label as empty, so an edit
    ''' left unchanged removes a new node and cancels the edit on an existing one.
    ''' </summary>
    Private Sub uxTreeViewFamilias_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles uxTreeViewFamilias.AfterLabelEdit
        Try
            If e.Node.Tag Is Nothing Then
                If e.Label = String.Empty Then
                    e.CancelEdit = True
                    e.Node.Remove()

                    If uxTreeViewFamilias.Nodes.Count <= 0 Then
                        DeshabilitarBotones()
                        uxbtnNuevoPadre.Enabled = True
                        uxToolStripMenuItemNuevoPadre.Enabled = True
                        uxToolStripMenuItemAñadirCamposEspeciales.Enabled = True
                    End If
                Else
                    e.Node.Text = e.Label
                    ' AgregarFamilia sets the Tag only when the insert succeeds. A node still
                    ' untagged here is discarded.
                    AgregarFamilia(e.Node)
                    If e.Node.Tag Is Nothing Then
                        e.CancelEdit = True
                        e.Node.Remove()
                    End If
                End If
            Else
                If e.Label = String.Empty Then
                    e.CancelEdit = True
                Else
                    ' The row is updated before the call because ModificarFamilia reads the name
                    ' from the row, not from the node.
                    CType(e.Node.Tag, DataRow).Item("Nombre") = e.Label
                    ModificarFamilia(e.Node)
                    If CStr(CType(e.Node.Tag, DataRow).Item("Nombre")) <> e.Label Then e.CancelEdit = True
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Right-click selects the node and sets button and menu state for root versus child in each
    ''' mode. Left-click changes only edit and delete, and only in mode 1. Either button then
    ''' reloads the file form for the clicked category. An unsaved node has no row and throws here,
    ''' which is logged.
    ''' </summary>
    Private Sub uxTreeViewFamilias_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles uxTreeViewFamilias.NodeMouseClick
        Try

            Dim myDataRow As DataRow = e.Node.Tag

            If e.Button = MouseButtons.Right Then

                uxTreeViewFamilias.SelectedNode = e.Node

                ' Mode 1 roots are read-only. Mode 0 roots allow new root and delete. Child nodes
                ' hide new root and show the field-value command.
                If myDataRow.IsNull("IdArchivosArbolPadre") And ArbolPadreGalvara = 1 Then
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

                ElseIf myDataRow.IsNull("IdArchivosArbolPadre") And ArbolPadreGalvara = 0 Then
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
                    uxToolStripMenuItemNuevoHijo.Visible = True
                    uxToolStripMenuItemModificar.Visible = True
                    uxToolStripMenuItemAñadirCamposEspeciales.Visible = False
                    uxToolStripMenuItemAñadirValoresACamposEspeciales.Visible = True

                End If

            ElseIf e.Button = MouseButtons.Left Then

                If myDataRow.IsNull("IdArchivosArbolPadre") Then
                    If ArbolPadreGalvara = 1 Then
                        uxbtnEliminar.Enabled = False
                        uxbtnModificar.Enabled = False
                    End If
                Else
                    If ArbolPadreGalvara = 1 Then
                        uxbtnEliminar.Enabled = True
                        uxbtnModificar.Enabled = True
                    End If

                End If

            End If

            Dim IdArchivosArbol As Integer = CType(myDataRow.Item("IdArchivosArbol"), Integer)

            If myDataRow.IsNull("IdArchivosArbolPadre") Then
                e.Node.ImageKey = "Padre"
            Else
                e.Node.ImageKey = "Hijo"
            End If

            ' Fixes the owner type at 7 for category browsing, replacing the value copied in
            ' during Load.
            myFormArchivos.PropiedadesDatos.IdTipoPropietario = 7
            myFormArchivos.PropiedadesDatos.IdPropietario = IdArchivosArbol
            myFormArchivos.PropiedadesDatos.NombrePropietario = e.Node.Text

            myFormArchivos.PostInicializacion()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region "Botones"

    ''' <summary>
    ''' Disables all ten tree commands, buttons and menu items alike. Callers re-enable new root
    ''' afterwards where it should stay available.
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

    ''' <summary>
    ''' Enables the same ten commands that DeshabilitarBotones disables.
    ''' </summary>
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

#End Region

    ''' <summary>
    ''' Maps function keys to the tree commands. The permission checks use the selected row's own
    ''' column value.
    ''' </summary>
    Private Sub ArchivosArbolForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Throws if no node is selected, and the exception is logged. The local
            ' ArbolPadreGalvara shadows the property, so the shortcuts depend on the selected
            ' row's column, not on the form mode.
            Dim myDataRow As DataRow = uxTreeViewFamilias.SelectedNode.Tag
            Dim ArbolPadreGalvara As Integer

            ArbolPadreGalvara = CInt(myDataRow.Item("ArbolPadreGalvara"))

            'Implementamos los atajos del teclado para la ejecución
            'F2 --> Modificar
            'Supr --> Eliminar
            'F3 --> Raiz
            'F4 --> Crear familia
            'F5 --> Recargar
            'F6 --> Expandir Arbol
            'F7 --> Colapsar Arbol
            'F8 --> Buscar

            Select Case e.KeyCode
                Case Keys.F2 'Modificar

                    If ArbolPadreGalvara = 0 Then

                        ModificarNodo(sender, e)
                    End If

                Case Keys.Delete
                    If ArbolPadreGalvara = 0 Then
                        EliminarNodo(sender, e)
                    End If
                Case Keys.F3
                    If ArbolPadreGalvara = 0 Then
                        NuevoNodoPrincipal(sender, e)
                    End If
                Case Keys.F4
                    ' F4 is allowed whatever ArbolPadreGalvara holds.
                    NuevoNodo(sender, e)
                Case Keys.F5 'Recargar
                    ' Only repaints the form. It does not re-query myDataTable or rebuild the
                    ' tree.
                    Me.Refresh()
                Case Keys.F6 'Expandir todo
                    uxTreeViewFamilias.ExpandAll()
                Case Keys.F7 'Colapsar todo
                    uxTreeViewFamilias.CollapseAll()
                Case Keys.F8 'Buscar
                    AlternarVistaBusqueda(sender, e)
            End Select
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub


#Region "Busqueda"

    ''' <summary>
    ''' Uses the panel's current visibility to decide which way to switch. Always moving by 55
    ''' pixels means repeated toggles return the tree to its height. Clearing the text on hide
    ''' raises TextChanged, which resets the search state.
    ''' </summary>
    Private Sub AlternarVistaBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnBuscar.Click
        Dim isBusquedaVisible As Boolean = uxpnlBuscar.Visible
        Try

            If isBusquedaVisible Then
                uxTreeViewFamilias.Height += 55
                uxtxtBuscar.Text = String.Empty
            Else
                uxTreeViewFamilias.Height -= 55
                uxtxtBuscar.Focus()
            End If

            uxtxtBuscar.Visible = Not isBusquedaVisible
            uxbtnBusqueda.Visible = Not isBusquedaVisible
            uxchkMayMin.Visible = Not isBusquedaVisible
            uxpnlBuscar.Visible = Not isBusquedaVisible

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Set once a match is selected. The recursive walk checks it at each step to stop early.
    ''' </summary>
    Private bEncontrado As Boolean
    Private bEncontradoNodo As Boolean

    ''' <summary>
    ''' Walks the tree in pre-order and selects the first node whose text contains the search text.
    ''' The match ignores case and surrounding spaces unless uxchkMayMin is checked. When
    ''' buscarSiguiente is true, nodes already in myTreeNodeList are passed over, but their children
    ''' are still searched. For root "Docs" with child "docs old", searching "doc" selects Docs,
    ''' then the child, then reports no more results and clears the list. An empty search text
    ''' matches every node.
    ''' </summary>
    Private Sub BuscarNodo(ByVal buscarSiguiente As Boolean)

        Try
            bEncontrado = False
            Dim treeNode As TreeNode
            For Each treeNode In uxTreeViewFamilias.Nodes
                If bEncontrado Then Exit Sub
                If (Not uxchkMayMin.Checked And Trim(LCase(treeNode.Text)).Contains(Trim(LCase(uxtxtBuscar.Text)))) Or _
                   (uxchkMayMin.Checked And treeNode.Text.Contains(uxtxtBuscar.Text)) Then
                    If buscarSiguiente Then
                        If Me.myTreeNodeList.Contains(treeNode) Then
                            BuscarNodoInterno(treeNode, buscarSiguiente)
                            ' Skips the descent at the end of the loop, since the listed node's
                            ' children were just searched.
                            Continue For
                        Else
                            bEncontradoNodo = True
                            Me.myTreeNodeList.Add(treeNode)
                        End If
                    End If

                    uxTreeViewFamilias.SelectedNode = treeNode
                    bEncontrado = True
                    uxbtnBusqueda.Text = "Buscar sig."

                    Exit Sub
                End If

                BuscarNodoInterno(treeNode, buscarSiguiente)
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same matching and skip rules as BuscarNodo, applied to one node's children and recursing
    ''' below each one.
    ''' </summary>
    Private Sub BuscarNodoInterno(ByVal treeNode As TreeNode, ByVal buscarSiguiente As Boolean)
        Try
            Dim treeNodeNode As TreeNode
            For Each treeNodeNode In treeNode.Nodes
                If bEncontrado Then Exit Sub
                If (Not uxchkMayMin.Checked And Trim(LCase(treeNodeNode.Text)).Contains(Trim(LCase(uxtxtBuscar.Text)))) Or _
                    (uxchkMayMin.Checked And treeNodeNode.Text.Contains(uxtxtBuscar.Text)) Then
                    If buscarSiguiente Then
                        If Me.myTreeNodeList.Contains(treeNodeNode) Then
                            BuscarNodoInterno(treeNodeNode, buscarSiguiente)
                            Continue For
                        Else
                            bEncontradoNodo = True
                            Me.myTreeNodeList.Add(treeNodeNode)
                        End If
                    End If
                    uxTreeViewFamilias.SelectedNode = treeNodeNode
                    bEncontrado = True
                    uxbtnBusqueda.Text = "Buscar sig."
                    Exit Sub

                End If

                BuscarNodoInterno(treeNodeNode, buscarSiguiente)
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the button.
    ''' </summary>
    Private Sub uxtxtBuscar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uxtxtBuscar.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then uxbtnBusqueda_Click(sender, e)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The message depends on the caption: "Buscar sig." appears only after a match since the last
    ''' text change, so it reports the end of results rather than none found.
    ''' </summary>
    Private Sub uxbtnBusqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBusqueda.Click
        Try

            Me.bEncontradoNodo = False

            BuscarNodo(True)


            If Not bEncontrado Then
                If uxbtnBusqueda.Text = "Buscar sig." Then
                    MsgBox("No se han encontrado mas resultados de """ & uxtxtBuscar.Text & """ en la búsqueda actual", MsgBoxStyle.Information, "Búsqueda")
                    Me.myTreeNodeList.Clear()
                Else
                    MsgBox("No se ha encontrado """ & uxtxtBuscar.Text & """ en la búsqueda actual", MsgBoxStyle.Information, "Búsqueda")
                End If
                uxtxtBuscar.Focus()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the text starts a new search from the top of the tree.
    ''' </summary>
    Private Sub uxtxtBuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxtxtBuscar.TextChanged
        Try
            uxbtnBusqueda.Text = "Buscar"
            Me.myTreeNodeList.Clear()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Lists the selected shell folder's subfolders, and its files too unless it is My Computer. It
    ''' waits on Event1, then fills the list view with name, size, type and date columns, and starts
    ''' icon loading. An empty folder only clears the list and leaves the title and Event1
    ''' unchanged.
    ''' </summary>
    Private Sub AfterNodeSelect(ByVal pathName As String, ByVal CSI As ExpTreeLib.CShItem) Handles uxExpTreeDirectorios.ExpTreeNodeSelected

        Dim cshArr As New ArrayList
        Dim fsiArr As New ArrayList
        LastSelectedCSI = CSI ' keep the last selected CSI

        If CSI.DisplayName.Equals(CShItem.strMyComputer) Then
            cshArr = CSI.GetDirectories(True)
        Else
            cshArr = CSI.GetDirectories(True)
            fsiArr = CSI.GetFiles()
        End If

        ' Blocks until the previous icon pass has been handed to the UI thread, so new rows are
        ' not mixed with icon assignments for old ones.
        Event1.WaitOne()

        Dim allItemsCount As Integer = cshArr.Count + fsiArr.Count
        If allItemsCount > 0 Then
            ' Folders and files are sorted separately, and folders are added first, so folders
            ' always come before files.
            cshArr.Sort()
            fsiArr.Sort()
            Me.Text = pathName
            Dim allItems As New ArrayList(allItemsCount)
            allItems.AddRange(cshArr)
            allItems.AddRange(fsiArr)

            ' delete items in LV
            uxListViewArchivos.BeginUpdate()
            uxListViewArchivos.Items.Clear()
            uxListViewArchivos.Refresh()

            For Each itemCSI As CShItem In allItems
                Dim item As New ListViewItem(itemCSI.DisplayName)
                With item
                    ' Size is shown only for file-system items that are neither disks nor folders.
                    If Not itemCSI.IsDisk And itemCSI.IsFileSystem And Not itemCSI.IsFolder Then
                        ' 1024 bytes or fewer shows "1024 Bytes". Larger sizes are divided by 1024
                        ' and rounded by the pattern, so 2048 shows "2 KB" and 1536 shows "2 KB".
                        If itemCSI.Length > 1024 Then
                            .SubItems.Add(Format((itemCSI.Length / 1024), "#,### KB"))
                        Else
                            .SubItems.Add(Format(itemCSI.Length, "##0 Bytes"))
                        End If
                    Else
                        .SubItems.Add("")
                    End If
                    .SubItems.Add(itemCSI.TypeName)
                    If itemCSI.IsDisk = False Then
                        If itemCSI.LastWriteTime = testTime Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(CStr(itemCSI.LastWriteTime))
                        End If
                    Else
                        .SubItems.Add("")
                    End If
                    ' The shell item is kept in the Tag for DoLoadLv's icon lookup and for
                    ' double-click handling.
                    .Tag = itemCSI
                End With
                uxListViewArchivos.Items.Add(item)
            Next
            uxListViewArchivos.EndUpdate()

            LoadLV1Images()
        Else
            uxListViewArchivos.Items.Clear()
        End If

    End Sub

    ' cargar icons en segundo plano
    Private Sub LoadLV1Images()
        ' Runs DoLoadLv on a new thread. The apartment state is set before Start because it cannot
        ' be changed once the thread is running.
        Dim LoadThread As System.Threading.Thread
        Dim ICOstart As System.Threading.ThreadStart
        ICOstart = New System.Threading.ThreadStart(AddressOf Me.DoLoadLv)
        LoadThread = New System.Threading.Thread(ICOstart)
        LoadThread.SetApartmentState(Threading.ApartmentState.STA)
        ' Reset just before Start, so the next AfterNodeSelect waits until DoLoadLv sets the event
        ' again.
        Event1.Reset()
        LoadThread.Start()
    End Sub

    ' insert image in running thread
    Private Sub DoLoadLv()

        ' On the worker thread this re-enters itself through BeginInvoke, so the loop always runs
        ' on the UI thread.
        If uxListViewArchivos.InvokeRequired Then
            Dim d As New GetListViewItems(AddressOf DoLoadLv)
            Me.BeginInvoke(d)
        Else
            For Each item As ListViewItem In uxListViewArchivos.Items
                ' list view images
                item.ImageIndex = SystemImageListManager.GetIconIndex(CType(item.Tag, CShItem), False, False)
            Next
        End If
        ' Reached both inside the queued call on the UI thread and on the worker thread once the
        ' call is queued. Setting a ManualResetEvent twice has no extra effect.
        Event1.Set()
    End Sub

#Region "Listview"
    ''' <summary>
    ''' Waits while an ItemChecked handler is running. A folder then expands in the directory tree,
    ''' and a file opens through Process.Start, with launch errors shown in a message box. Without a
    ''' selected item, SelectedItems(0) throws, and the outer catch ignores it.
    ''' </summary>
    Private Sub uxListViewArchivos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxListViewArchivos.DoubleClick
        Try

            Do
            Loop While bNodoOcupado

            Dim csi As CShItem = CType(uxListViewArchivos.SelectedItems(0).Tag, CShItem)

            If csi.IsFolder Then
                uxExpTreeDirectorios.ExpandANode(csi)
            Else
                Try
                    Process.Start(csi.Path)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error in starting application")
                End Try
            End If
        Catch ex As Exception

        Finally

        End Try


    End Sub

    ''' <summary>
    ''' The ItemChecked handler is attached only once the form is shown, so check changes made
    ''' before that do not reach it.
    ''' </summary>
    Private Sub ArchivosArbol2Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'prevent change to gray color item selected
        uxListViewArchivos.BackColor = Color.White

        AddHandler uxListViewArchivos.ItemChecked, AddressOf uxListViewArchivos_ItemChecked

    End Sub

    ''' <summary>
    ''' Folders cannot stay checked: checking one is undone at once, so only files remain checked.
    ''' </summary>
    Private Sub uxListViewArchivos_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs)

        Try
            bNodoOcupado = True
            Dim csi As CShItem = CType(e.Item.Tag, CShItem)
            If csi.IsFolder Then
                e.Item.Checked = False
            End If

        Catch ex As Exception

        Finally
            bNodoOcupado = False
        End Try

    End Sub

    Private Sub uxListViewArchivos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxListViewArchivos.SelectedIndexChanged

    End Sub

#End Region


    ''' <summary>
    ''' Offers a copy effect for any drag over the grid, whatever the data holds.
    ''' </summary>
    Private Sub uxgrd_DragOver(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DragEventArgs) Handles uxGridArchivos.DragOver
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Expects an Int32 file id in the drag data. A payload that gives 0, or a file already listed,
    ''' ends the handler. With no single owner, each comma-separated id in CadenaIdsPropietario gets
    ''' its own link. For "3,8", two inserts run, with owners 3 and 8. A non-numeric piece throws,
    ''' is logged, and leaves earlier links in place.
    ''' </summary>
    Private Sub uxgrd_DragDrop(ByVal sender As Object, _
                  ByVal e As System.Windows.Forms.DragEventArgs) Handles uxGridArchivos.DragDrop

        Try

            If CInt(IsNullOrNothing(e.Data.GetData(System.Type.GetType("System.Int32")), 0)) = 0 Then Exit Sub
            If myFormArchivos.ExisteIdArchivo(e.Data.GetData(System.Type.GetType("System.Int32"))) Then Exit Sub

            If myFormArchivos.PropiedadesDatos.IdPropietario = 0 Then
                'seleccion multiple

                If CStr(IsNullOrNothing(myFormArchivos.PropiedadesDatos.CadenaIdsPropietario, String.Empty)) = String.Empty Then
                    MsgBox("No existen registros a los que asignar el archivo.s")
                    Exit Sub
                Else
                    For Each strPar As String In Split(myFormArchivos.PropiedadesDatos.CadenaIdsPropietario, ",")
                        Dim Parametros As New GestorParametros

                        Parametros.Add("@IdArchivoPropietario", 0, ParameterDirection.Output)
                        Parametros.Add("@IdArchivo", CInt(e.Data.GetData(System.Type.GetType("System.Int32"))))
                        Parametros.Add("@IdTipoPropietario", myFormArchivos.PropiedadesDatos.IdTipoPropietario)
                        Parametros.Add("@IdPropietario", CInt(strPar))
                        Parametros.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)
                        Execute("up_Archivos_Propietarios_Insert", Parametros)
                    Next
                End If


            Else
                Dim Parametros As New GestorParametros
                Parametros.Add("@IdArchivoPropietario", 0, ParameterDirection.Output)
                Parametros.Add("@IdArchivo", CInt(e.Data.GetData(System.Type.GetType("System.Int32"))))
                Parametros.Add("@IdTipoPropietario", myFormArchivos.PropiedadesDatos.IdTipoPropietario)
                Parametros.Add("@IdPropietario", myFormArchivos.PropiedadesDatos.IdPropietario)
                Parametros.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)
                Execute("up_Archivos_Propietarios_Insert", Parametros)
            End If

            ' Refreshes the file grid with the dropped id once the links are inserted.
            myFormArchivos.ActualizaGrid(e.Data.GetData(System.Type.GetType("System.Int32")))

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try


    End Sub

End Class
