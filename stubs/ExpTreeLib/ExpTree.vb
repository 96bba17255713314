' Replacement of ExpTreeLib (a Windows shell folder tree control): a tree of the file system's folders, the members called only.
''' <summary>A folder or file of the file system as the tree and the lists show it.</summary>
Public Class CShItem
    Implements IComparable

    Public Shared ReadOnly strMyComputer As String = "Mi PC"

    Public ReadOnly Property Path As String

    Public Sub New(ByVal ruta As String)
        Path = ruta
    End Sub

    Public ReadOnly Property DisplayName As String
        Get
            If Path = String.Empty Then Return strMyComputer
            Dim nombre As String = IO.Path.GetFileName(Path.TrimEnd(IO.Path.DirectorySeparatorChar))
            Return If(nombre = String.Empty, Path, nombre)
        End Get
    End Property

    Public ReadOnly Property IsFolder As Boolean
        Get
            Return Path = String.Empty OrElse IO.Directory.Exists(Path)
        End Get
    End Property

    Public ReadOnly Property IsDisk As Boolean
        Get
            Return Path <> String.Empty AndAlso IO.Path.GetPathRoot(Path) = Path
        End Get
    End Property

    Public ReadOnly Property IsFileSystem As Boolean
        Get
            Return Path <> String.Empty
        End Get
    End Property

    Public ReadOnly Property Length As Long
        Get
            Return If(IO.File.Exists(Path), New IO.FileInfo(Path).Length, 0L)
        End Get
    End Property

    Public ReadOnly Property TypeName As String
        Get
            If IsFolder Then Return "Carpeta de archivos"
            Return IO.Path.GetExtension(Path).TrimStart("."c).ToUpper() & " archivo"
        End Get
    End Property

    Public ReadOnly Property LastWriteTime As Date
        Get
            If Path = String.Empty OrElse IsDisk Then Return Nothing
            Return If(IsFolder, IO.Directory.GetLastWriteTime(Path), IO.File.GetLastWriteTime(Path))
        End Get
    End Property

    ''' <summary>The subfolders (the drives for My Computer).</summary>
    Public Function GetDirectories(Optional ByVal refrescar As Boolean = True) As ArrayList
        ' refrescar is ignored, and the folder is read from disk on every call.
        Dim rutas As IEnumerable(Of String) = If(Path = String.Empty, IO.Directory.GetLogicalDrives(), IO.Directory.GetDirectories(Path))
        Return New ArrayList(rutas.Select(Function(r) New CShItem(r)).ToList())
    End Function

    Public Function GetFiles() As ArrayList
        If Path = String.Empty Then Return New ArrayList
        Return New ArrayList(IO.Directory.GetFiles(Path).Select(Function(r) New CShItem(r)).ToList())
    End Function

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Return String.Compare(DisplayName, CType(obj, CShItem).DisplayName, StringComparison.CurrentCultureIgnoreCase)
    End Function

    Public Overrides Function ToString() As String
        Return DisplayName
    End Function
End Class

''' <summary>The icons of the lists: one for folders, one for files.</summary>
Public Class SystemImageListManager
    Private Shared ReadOnly myImagenes As New ImageList

    ''' <summary>
    ''' Both icons are blank 16x16 bitmaps, with index 0 for folders and 1 for files. ExpTreeLib
    ''' instead fills its manager from the Windows system image list, which has each item's shell
    ''' icon.
    ''' </summary>
    Shared Sub New()
        myImagenes.Images.Add(New Bitmap(16, 16))
        myImagenes.Images.Add(New Bitmap(16, 16))
    End Sub

    Public Shared Sub SetListViewImageList(ByVal lista As ListView, ByVal grandes As Boolean, ByVal forzar As Boolean)
        If grandes Then lista.LargeImageList = myImagenes Else lista.SmallImageList = myImagenes
    End Sub

    Public Shared Function GetIconIndex(ByVal item As CShItem, ByVal abierto As Boolean, Optional ByVal forzar As Boolean = False) As Integer
        Return If(item.IsFolder, 0, 1)
    End Function
End Class

''' <summary>A tree of the file system's folders; selecting one raises ExpTreeNodeSelected.</summary>
Public Class ExpTree
    Inherits UserControl

    Public Enum StartDir
        Desktop
        MyComputer
        Personal
    End Enum

    Public Event ExpTreeNodeSelected(ByVal pathName As String, ByVal CSI As CShItem)

    Private WithEvents myArbol As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
    Private myInicio As StartDir = StartDir.Desktop

    Public Sub New()
        Controls.Add(myArbol)
        Carga()
    End Sub

    Public Property ShowRootLines As Boolean
        Get
            Return myArbol.ShowRootLines
        End Get
        Set(ByVal value As Boolean)
            myArbol.ShowRootLines = value
        End Set
    End Property

    Public Property StartUpDirectory As StartDir
        Get
            Return myInicio
        End Get
        Set(ByVal value As StartDir)
            myInicio = value
            Carga()
        End Set
    End Property

    Private Function RutaInicio() As String
        ' Desktop starts from the desktop folder on disk, so its children are only its subfolders.
        ' In ExpTreeLib, Desktop is the root of the shell namespace and holds My Computer and
        ' other virtual folders.
        Select Case myInicio
            Case StartDir.MyComputer
                Return String.Empty
            Case StartDir.Personal
                Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Case Else
                Return Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        End Select
    End Function

    Private Sub Carga()
        myArbol.Nodes.Clear()
        Dim raiz As New CShItem(RutaInicio())
        myArbol.Nodes.Add(Nodo(raiz))
    End Sub

    Private Shared Function Nodo(ByVal item As CShItem) As TreeNode
        Dim n As New TreeNode(item.DisplayName) With {.Tag = item}
        n.Nodes.Add(New TreeNode)
        Return n
    End Function

    Private Sub myArbol_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles myArbol.BeforeExpand
        Dim item As CShItem = CType(e.Node.Tag, CShItem)
        If e.Node.Nodes.Count = 1 AndAlso e.Node.Nodes(0).Tag Is Nothing Then
            e.Node.Nodes.Clear()
            Try
                Dim hijos As ArrayList = item.GetDirectories(True)
                hijos.Sort()
                For Each hijo As CShItem In hijos
                    e.Node.Nodes.Add(Nodo(hijo))
                Next
            Catch ex As UnauthorizedAccessException
            End Try
        End If
    End Sub

    Private Sub myArbol_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles myArbol.AfterSelect
        Dim item As CShItem = CType(e.Node.Tag, CShItem)
        RaiseEvent ExpTreeNodeSelected(item.Path, item)
    End Sub

    ''' <summary>Opens the tree down to a folder and selects it.</summary>
    Public Function ExpandANode(ByVal item As CShItem) As Boolean
        Dim nodos As TreeNodeCollection = myArbol.Nodes
        Dim encontrado As TreeNode = Nothing
        Do
            Dim siguiente As TreeNode = Nothing
            For Each n As TreeNode In nodos
                Dim ruta As String = CType(n.Tag, CShItem).Path
                If ruta = String.Empty OrElse item.Path.StartsWith(ruta, StringComparison.OrdinalIgnoreCase) Then siguiente = n : Exit For
            Next
            If siguiente Is Nothing Then Exit Do
            encontrado = siguiente
            If String.Equals(CType(siguiente.Tag, CShItem).Path, item.Path, StringComparison.OrdinalIgnoreCase) Then Exit Do
            siguiente.Expand()
            nodos = siguiente.Nodes
        Loop
        If encontrado Is Nothing Then Return False
        myArbol.SelectedNode = encontrado
        Return True
    End Function
End Class
