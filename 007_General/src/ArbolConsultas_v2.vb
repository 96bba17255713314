' Shows a hierarchical query result as a tree whose node types come from the database. Assigning
' TablaConsulta raises a private event. Its handler reloads the type catalogue and icons, then
' rebuilds every node recursively from the table rows. The node types sit in a Shared dictionary
' that NodoArbol's constructor reads, so types must load before nodes are built. Nodes whose type
' names a form class become underlined blue links. A mouse click on a link opens that form modally
' with the node's Id. Mouse expand/collapse clicks are swallowed so they do not open forms.
Imports System.Drawing
Imports Recursos
Imports ExpTreeLib
Imports System.Windows.Forms


Public Class ArbolConsultas_v2

    Inherits TreeView

    ''' <summary>
    ''' The values are explicit and leave gaps (3, 5–8, 11), so each member must keep its own
    ''' number.
    ''' </summary>
    Public Enum Tipos
        Presupuestos = 1
        Tareas = 2
        Clientes = 4

        ' Facturas Cliente
        AlbaranesCliente = 9
        FacturasCliente = 10
        VencimientosFacturasCliente = 12

        ' Formacion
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


    Private myTablaConsulta As DataTable
    ''' <summary>
    ''' Shared by every instance of the control and keyed by IdTipo. Each CargarTipos call on any
    ''' instance clears and refills it for all of them.
    ''' </summary>
    Private Shared myArrayTipos As New Generic.Dictionary(Of Integer, TipoNodo)

    ''' <summary>
    ''' Declared Private, so only this class can handle it.
    ''' </summary>
    Private Event TablaConsultaChanged(ByRef Tabla As DataTable)

    ''' <summary>
    ''' The setter raises the event on every assignment, even when the same table is assigned again,
    ''' so each assignment rebuilds the tree. Assigning Nothing leaves the current nodes in place.
    ''' </summary>
    Public Property TablaConsulta() As DataTable
        Get
            Return myTablaConsulta
        End Get
        Set(ByVal Value As DataTable)
            myTablaConsulta = Value
            RaiseEvent TablaConsultaChanged(myTablaConsulta)
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing when no node is selected.
    ''' </summary>
    Public ReadOnly Property NodoSeleccionado() As NodoArbol
        Get
            Return TryCast(SelectedNode, NodoArbol)
        End Get
    End Property


    ''' <summary>
    ''' Set by a mouse expand/collapse and cleared by the next NodeMouseClick, which it swallows.
    ''' </summary>
    Private bCancelarClickNodo As Boolean = False

    ''' <summary>
    ''' A single Shared font used by every link node in every instance.
    ''' </summary>
    Private Shared ReadOnly myFuenteLink As New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)

    Public Sub New()
        MyBase.New()
        'Esta llamada es exigida por el Diseñador de Windows Forms.
       
        InitializeComponent()
        ' Keeps the selected node highlighted after the tree loses focus, so selections made
        ' through SeleccionaNodo stay visible.
        Me.HideSelection = false
        'Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Rebuilds the type dictionary and the image list from the up_ArbolConsulta_Tipos_Select
    ''' result. Each image's key is the IdTipo text, which NodoArbol later uses as its ImageKey. A
    ''' duplicate IdTipo makes Dictionary.Add throw.
    ''' </summary>
    Private Sub CargarTipos()
        Dim tp As DataRow
        Dim i As TipoNodo = Nothing
        Dim myColor As Drawing.Color = Nothing
        myArrayTipos.Clear()
        Dim myImageListAnterior As ImageList = Me.ImageList
        ' The new list is assigned before the old one is disposed, so the control never refers to
        ' a disposed ImageList.
        Me.ImageList = New ImageList
        If myImageListAnterior IsNot Nothing Then myImageListAnterior.Dispose()


        For Each tp In Recursos.Comun.Datos.Select("up_ArbolConsulta_Tipos_Select").Rows

            myColor = Nothing
            ' A null colour leaves Color.Empty. That reaches node ForeColor unchanged, so the
            ' default text colour shows.
            If tp("MarcarColor") IsNot DBNull.Value Then myColor = Drawing.Color.FromArgb(CType(tp("MarcarColor"), Integer))
            i = New TipoNodo(CType(tp("IdTipo"), Integer), myColor, CBool(tp("MarcarEnPadres")), CBool(tp("ContarEnPadres")), CType(Recursos.Comun.Datos.IsNullOrNothing(tp("Formulario"), ""), String))
            i.IdTipoPropietarioArchivo = CType(Recursos.Comun.Datos.IsNull(tp("IdTipoPropietarioArchivo"), 0), Integer)
            i.IdTipoPropietarioContacto = CType(Recursos.Comun.Datos.IsNull(tp("IdTipoPropietarioContacto"), 0), Integer)

            ' The column is optional. Without it the property keeps its default of 0.
            If tp.Table.Columns.Contains("IdTipoPropietarioIncidencia") Then
                i.IdTipoPropietarioIncidencia = CType(Recursos.Comun.Datos.IsNullOrNothing(tp("IdTipoPropietarioIncidencia"), 0), Integer)
            End If

            myArrayTipos.Add(CType(tp("IdTipo"), Integer), i)

            ' The Icono value is a resource name resolved through the global ResourceManager. A
            ' type with no icon gets no image entry.
            If Not Recursos.Comun.Datos.IsNullOrNothingOrEmpty(tp("Icono")) Then
                Me.ImageList.Images.Add(tp("IdTipo").ToString, CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(tp("Icono").ToString), Image))
            End If
        Next

    End Sub

    Private Sub TablaConsulta_Changed(ByRef tabla As DataTable) Handles Me.TablaConsultaChanged
        ' The DesignMode check keeps the designer from calling the database.
        If Me.DesignMode = False And tabla IsNot Nothing Then
            CargarTipos()
            Me.BeginUpdate()
            Me.Nodes.Clear()
            ' The root level is the set of rows with IdPadre=0 and IdTipoPadre=0.
            Me.Nodes.AddRange(CargaArbol(0, 0, tabla))
            Me.EndUpdate()

        End If
    End Sub

    Private Sub Me_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles Me.BeforeExpand
        ' Only mouse expand/collapse raises this flag; Expand() called from code reports Unknown.
        ' Clicking the plus/minus also raises NodeMouseClick, and the flag swallows that one click
        ' so toggling does not open a form.
        If e.Action = TreeViewAction.Expand AndAlso Control.MouseButtons <> System.Windows.Forms.MouseButtons.None Then
            bCancelarClickNodo = True
        End If
    End Sub

    Private Sub Me_BeforeCollapse(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles Me.BeforeCollapse
        If e.Action = TreeViewAction.Collapse AndAlso Control.MouseButtons <> System.Windows.Forms.MouseButtons.None Then
            bCancelarClickNodo = True
        End If
    End Sub

    Private Sub Node_MouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles Me.NodeMouseClick
        Dim nod As NodoArbol = CType(e.Node, NodoArbol)

        ' The flag is cleared on use, so only the one click that followed a mouse expand or
        ' collapse is dropped.
        If Me.bCancelarClickNodo Then
            bCancelarClickNodo = False
            Exit Sub
        End If

        ' EsLink was fixed in CargaArbol only after the form type was created and found to be a
        ' GalvaraFormModi20.
        If nod.EsLink Then
            If myArrayTipos.ContainsKey(nod.IdTipo) Then
                Dim frmString As String = CType(Comun.Datos.IsNullOrNothing(myArrayTipos(nod.IdTipo).Formulario, ""), String)

                If frmString <> "" Then
                    ' The text is split at its last dot. For "Ventas.FrmFactura", r = 7, so the
                    ' part before it is "Ventas". Activator.CreateInstance takes that part as the
                    ' assembly name and the whole string as the type name.
                    Dim r As Integer = InStrRev(frmString, ".")
                    Dim fNamespace As String = Mid(frmString, 1, r - 1)
                    Dim fForm As String = Mid(frmString, r + 1, frmString.Length - r)

                    Dim o As System.Runtime.Remoting.ObjectHandle
                    Dim myForm As Recursos.Comun.ControlUX.GalvaraFormModi20


                    o = Activator.CreateInstance(fNamespace, frmString)
                    myForm = CType(o.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormModi20)
                    ' The form receives only the node's Id. ShowDialog blocks until the form
                    ' closes, and the form is disposed right after.
                    myForm.Id = nod.Id

                    myForm.ShowDialog()
                    myForm.Dispose()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the hand cursor only over link nodes. Everywhere else the cursor falls back to the
    ''' default.
    ''' </summary>
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        Dim vTv As TreeView = CType(sender, TreeView)
        Dim vPt As New Point(e.X, e.Y)

        If vTv.GetNodeAt(vPt) Is Nothing Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default

        Dim tv As TreeView = CType(sender, TreeView)
        Dim p As New Point(e.X, e.Y)
        Dim n As NodoArbol
        n = CType(tv.GetNodeAt(p), NodoArbol)

        If n.EsLink Then
            Me.Cursor = System.Windows.Forms.Cursors.Hand
        End If
    End Sub

    ''' <summary>
    ''' Builds the children of one parent, matching on both the parent's Id and its type. Ids can
    ''' repeat across types, so a row needs both values to find its parent. The method recurses into
    ''' each child, so the whole subtree is built before the parent's counter, colour and link style
    ''' are set.
    ''' </summary>
    Private Function CargaArbol(ByVal idPadre As Integer, ByVal idTipoPadre As Integer, ByRef myTableDatos As DataTable) As NodoArbol()
        Dim myListaDocumentos As New System.Collections.Generic.List(Of ArbolConsultas_v2.NodoArbol)
        Dim i As NodoArbol

        ' The filter is a DataTable.Select expression built from integers. The table therefore
        ' needs IdPadre, IdTipoPadre, Id, IdTipo and Descripcion columns.
        For Each dr As DataRow In myTableDatos.Select("IdPadre=" & idPadre & " AND IdTipoPadre=" & idTipoPadre)
            Dim myFormulario As Boolean = False
            Dim frmString As String

            If myArrayTipos.ContainsKey(CType(dr("IdTipo"), Integer)) Then
                frmString = CType(Comun.Datos.IsNullOrNothing(myArrayTipos(CType(dr("IdTipo"), Integer)).Formulario, ""), String)

                If frmString <> "" Then
                    Dim r As Integer = InStrRev(frmString, ".")
                    Dim fNamespace As String
                    Dim fForm As String

                    fNamespace = Mid(frmString, 1, r - 1)
                    fForm = Mid(frmString, r + 1, frmString.Length - r)

                    ' The form is instantiated only to test its type. If creation fails for any
                    ' reason, the node stays a plain, non-link node.
                    Try
                        Dim o As System.Runtime.Remoting.ObjectHandle
                        o = Activator.CreateInstance(fNamespace, frmString)
                        If TypeOf o.Unwrap() Is Recursos.Comun.ControlUX.GalvaraFormModi20 Then myFormulario = True
                    Catch ex As Exception

                    End Try
                End If
            End If


            i = New NodoArbol(CType(dr("Id"), Integer), CType(dr("IdTipo"), Integer), dr("Descripcion").ToString, myFormulario)


            If dr.Table.Columns.Contains("ToolTip") Then
                If Not Recursos.Comun.Datos.IsNullOrNothingOrEmpty(dr("ToolTip")) Then
                    ' Literal \n and \t sequences in the data become a real line break and tab.
                    i.ToolTipText = Strings.Replace(Strings.Replace(dr("ToolTip").ToString, "\n", vbCrLf), "\t", vbTab)
                End If
            End If

            myListaDocumentos.Add(i)
            ' Children must be attached before the two calls below, because both of them walk
            ' i.Nodes.
            i.Nodes.AddRange(CargaArbol(CInt(dr("Id")), CType(dr("IdTipo"), Integer), myTableDatos))

            Dim iCount As Integer = ContarEnPadres(i)
            ' The counter covers all descendants, not just direct children. For example, two
            ' counted children plus one counted grandchild give "Name [3]". A count of 0 shows the
            ' bare name.
            i.Text = i.Nombre & IIf(iCount = 0, "", " [" & iCount & "]")

            Dim MyColor As Color = MarcarEnPadres(i)
            ' The order of these steps sets the priority. The constructor's type colour comes
            ' first, a descendant's mark colour replaces it, and link styling replaces both with
            ' blue.
            If MyColor <> Nothing Then i.ForeColor = MyColor
            If myFormulario Then
                i.NodeFont = myFuenteLink
                i.ForeColor = Color.Blue
            End If

        Next

        Return myListaDocumentos.ToArray()

    End Function

    ''' <summary>
    ''' Searches the whole tree depth-first from the roots, or from the given node. Every node
    ''' matching both Id and type is made visible and selected, so with duplicates the last one
    ''' visited ends up selected.
    ''' </summary>
    Public Sub SeleccionaNodo(ByVal id As Integer, ByVal idtipo As Integer, Optional ByRef node As NodoArbol = Nothing)
        Dim myNodos As TreeNodeCollection

        If node Is Nothing Then
            myNodos = Me.Nodes
        Else
            myNodos = node.Nodes
        End If


        For Each mynode As NodoArbol In myNodos
            If mynode.Id = id AndAlso mynode.IdTipo = idtipo Then
                mynode.EnsureVisible()
                Me.SelectedNode = mynode
            End If
            SeleccionaNodo(id, idtipo, mynode)
        Next
    End Sub

    ''' <summary>
    ''' Counts every descendant at any depth whose type has ContarEnPadres set. Nodes without a
    ''' known type are not counted, but their own descendants still are.
    ''' </summary>
    Private Function ContarEnPadres(ByRef myNodoPadre As NodoArbol) As Integer
        Dim myCount As Integer = 0

        For Each myNodo As NodoArbol In myNodoPadre.Nodes
            If Not myNodo.Tipo Is Nothing Then
                If myNodo.Tipo.ContarEnPadres Then myCount += 1
            End If
            myCount += ContarEnPadres(myNodo)
        Next

        Return myCount
    End Function

    ''' <summary>
    ''' Returns the first colour found in depth-first order, and stops taking values once one is
    ''' found. A child of a marking type contributes its colour directly. Otherwise the search goes
    ''' down into that child. A marking type with an empty colour leaves the search going.
    ''' Color.Empty means nothing was found.
    ''' </summary>
    Private Function MarcarEnPadres(ByRef myNodoPadre As NodoArbol) As Color
        Dim myColor As Color = Nothing

        For Each myNodo As NodoArbol In myNodoPadre.Nodes
            If myColor = Nothing Then
                If Not myNodo.Tipo Is Nothing AndAlso myNodo.Tipo.MarcarEnPadres Then
                    myColor = myNodo.Tipo.MarcarColor
                Else
                    myColor = MarcarEnPadres(myNodo)
                End If
            End If
        Next
        Return myColor
    End Function


#Region " Class Nodo "

    ''' <summary>
    ''' A tree node that carries the row's Id and IdTipo, and the matched TipoNodo when the type is
    ''' known. Nombre keeps the bare description, because Text may gain a " [n]" counter.
    ''' </summary>
    Public Class NodoArbol

        Inherits TreeNode

        Private _Id As Integer
        Private _IdTipo As Integer
        Private _Nombre As String
        Private _Tipo As TipoNodo
        ''' <summary>
        ''' True only when the type's form class could be created as a GalvaraFormModi20. Clicks and
        ''' the hand cursor depend on it.
        ''' </summary>
        Private _EsLink As Boolean = False

        Public Property Id() As Integer
            Get
                Return Me._Id
            End Get
            Set(ByVal Value As Integer)
                Me._Id = Value
            End Set
        End Property

        Public Property IdTipo() As Integer
            Get
                Return Me._IdTipo
            End Get
            Set(ByVal Value As Integer)
                Me._IdTipo = Value
            End Set
        End Property

        Public Property Nombre() As String
            Get
                Return Me._Nombre
            End Get
            Set(ByVal Value As String)
                Me._Nombre = Value
            End Set
        End Property

        Public Property Tipo() As TipoNodo
            Get
                Return Me._Tipo
            End Get
            Set(ByVal Value As TipoNodo)
                Me._Tipo = Value
            End Set
        End Property

        Public Property EsLink() As Boolean
            Get
                Return Me._EsLink
            End Get
            Set(ByVal Value As Boolean)
                Me._EsLink = Value
            End Set
        End Property


        ''' <summary>
        ''' Returns Nothing for root nodes.
        ''' </summary>
        Public ReadOnly Property Padre() As NodoArbol
            Get
                Return TryCast(Me.Parent, NodoArbol)
            End Get
        End Property

        Public Sub New(ByVal id As Integer, ByVal idtipo As Integer, ByVal nombre As String, ByVal esLink As Boolean)
            Me.Id = id
            Me.IdTipo = idtipo
            Me.Nombre = nombre
            ' Using the Id as Name lets TreeNodeCollection.Find locate nodes by Id. Ids are not
            ' unique across types, though.
            Me.Name = CStr(id)
            Me.EsLink = esLink

            ' If the type is unknown, the node keeps no Tipo, no image and the default colour.
            If myArrayTipos.ContainsKey(idtipo) Then
                Me.Tipo = ArbolConsultas_v2.myArrayTipos(idtipo)
                Me.ForeColor = Me.Tipo.MarcarColor
                Me.ImageKey = CStr(idtipo)
                Me.SelectedImageKey = CStr(idtipo)
            End If
        End Sub

    End Class

#End Region

#Region " Class Tipo "

    ''' <summary>
    ''' One row of the type catalogue. It holds the mark colour and whether that colour and a count
    ''' propagate up to ancestors, plus an optional form class name.
    ''' </summary>
    Public Class TipoNodo

        Private _IdTipo As Integer
        Private _MarcarColor As Color
        Private _MarcarEnPadres As Boolean
        Private _ContarEnPadres As Boolean
        Private _IdTipoPropietarioArchivo As Integer
        Private _IdTipoPropietarioContacto As Integer
        Private _IdTipoPropietarioIncidencia As Integer
        Private _Formulario As String

        Public Property IdTipo() As Integer
            Get
                Return Me._IdTipo
            End Get
            Set(ByVal Value As Integer)
                Me._IdTipo = Value
            End Set
        End Property

        Public Property MarcarColor() As Color
            Get
                Return Me._MarcarColor
            End Get
            Set(ByVal Value As Color)
                Me._MarcarColor = Value
            End Set
        End Property

        Public Property MarcarEnPadres() As Boolean
            Get
                Return Me._MarcarEnPadres
            End Get
            Set(ByVal Value As Boolean)
                Me._MarcarEnPadres = Value
            End Set
        End Property

        Public Property ContarEnPadres() As Boolean
            Get
                Return Me._ContarEnPadres
            End Get
            Set(ByVal Value As Boolean)
                Me._ContarEnPadres = Value
            End Set
        End Property

        Public Property IdTipoPropietarioArchivo() As Integer
            Get
                Return Me._IdTipoPropietarioArchivo
            End Get
            Set(ByVal Value As Integer)
                Me._IdTipoPropietarioArchivo = Value
            End Set
        End Property

        Public Property IdTipoPropietarioContacto() As Integer
            Get
                Return Me._IdTipoPropietarioContacto
            End Get
            Set(ByVal Value As Integer)
                Me._IdTipoPropietarioContacto = Value
            End Set
        End Property


        Public Property IdTipoPropietarioIncidencia() As Integer
            Get
                Return Me._IdTipoPropietarioIncidencia
            End Get
            Set(ByVal Value As Integer)
                Me._IdTipoPropietarioIncidencia = Value
            End Set
        End Property

        ''' <summary>
        ''' Format "Namespace.Class". The part before the last dot is passed to
        ''' Activator.CreateInstance as the assembly name. An empty string means the type is not a
        ''' link.
        ''' </summary>
        Public Property Formulario() As String
            Get
                Return Me._Formulario
            End Get
            Set(ByVal Value As String)
                Me._Formulario = Value
            End Set
        End Property

        Public Sub New(ByRef id As Integer, ByRef marcarcolor As Color, ByRef marcarenpadres As Boolean, ByRef contarenpadres As Boolean, ByRef formulario As String)
            Me.IdTipo = id
            Me.MarcarColor = marcarcolor
            Me.MarcarEnPadres = marcarenpadres
            Me.ContarEnPadres = contarenpadres
            Me.Formulario = formulario
        End Sub

    End Class

#End Region


End Class
