#Region " Importaciones "
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.DatosSql
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
#End Region

Public Class ArchivosHotFoldersModiForm
    Inherits GalvaraFormModi20

#Region " Propiedades "

    Public Property ArbolPadreGalvara As Byte
    Public Property NombreArbolPadre As String

#End Region

#Region " Métodos "

    ''' <summary>
    ''' Crea una tabla sin datos.
    ''' </summary>
    ''' <returns>Nueva tabla sin datos.</returns>
    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable()

    End Function

    ''' <summary>
    ''' Carga los datos en los controles.
    ''' </summary>
    Public Overrides Sub CargarControles()

        Dim parameters As New GestorParametros

        ' @NombrePadre is sent only when ArbolPadreGalvara is 1. Otherwise only the flag is sent.
        If ArbolPadreGalvara = 1 Then
            parameters.Add("@NombrePadre", NombreArbolPadre)
        End If
        parameters.Add("@ArbolPadreGalvara", ArbolPadreGalvara)
        MyDataTable = Recursos.Comun.Datos.Select("up_ArchivosArbol_Select", parameters)

        CargaFamilias()

    End Sub

    ''' <summary>
    ''' No se usa.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
    End Sub

    ''' <summary>
    ''' Valida los datos necesarios antes de poder guardar.
    ''' </summary>
    ''' <returns>True si son correctos. False si no.</returns>
    Public Overrides Function ValidarDatos() As Boolean

        Try

            ' Starts as True and only ever drops to False, so every check still runs and each
            ' invalid field gets its own error marker in one pass.
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' The directory must exist when saving, not just when it was picked.
            If String.IsNullOrEmpty(uxtxtDirectorio.Valor) OrElse Not IO.Directory.Exists(uxtxtDirectorio.Valor) Then
                uxErrorProvider.SetError(uxtxtDirectorio, "Por favor, introduzca un directorio válido.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtDirectorio, String.Empty)
            End If

        Catch ex As Exception
            ' An exception during validation blocks the save.
            ValidarDatos = False

            Log(ex, Me)
        End Try

    End Function

    ''' <summary>
    ''' Guarda los datos en la base de datos.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

        ' With no category selected, @IdArchivosArbol is not sent at all. Every node's Tag is set
        ' to its source DataRow when the tree is built, so the cast holds for any selected node.
        If uxTreeViewFamilias.SelectedNode IsNot Nothing Then
            enlaces.ParametrosExtra.Add("@IdArchivosArbol", DirectCast(uxTreeViewFamilias.SelectedNode.Tag, DataRow).Item("IdArchivosArbol"))
        End If

    End Sub

    ''' <summary>
    ''' Guarda datos de otra tabla relacionada con la principal.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
    End Sub

    ''' <summary>
    ''' Procedimiento que se llama al clicar el botón de dialogo de directorio.
    ''' </summary>
    Private Sub uxbtnDirectorio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnDirectorio.Click

        Try
            uxFolderBrowserDialog.ShowDialog()
            ' An empty path leaves the current directory text unchanged.
            If uxFolderBrowserDialog.SelectedPath <> "" Then
                uxtxtDirectorio.Valor = uxFolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Carga las familias del arbol.
    ''' </summary>
    Private Sub CargaFamilias()

        Dim drFam As DataRow
        Dim tn As New TreeNode

        Try
            For Each drFam In MyDataTable.Rows
                ' Only rows with a null parent become roots. A row whose parent id is not in the
                ' table is never shown.
                If drFam.IsNull("IdArchivosArbolPadre") Then
                    tn = uxTreeViewFamilias.Nodes.Add(CStr(drFam.Item("IdArchivosArbol")), CStr(drFam.Item("Nombre")))
                    tn.Tag = drFam
                    tn.ImageKey = "Padre"
                    CargaSubFamilias(drFam, tn)
                End If
            Next
            uxTreeViewFamilias.Select()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Carga las subfamilias del arbol.
    ''' </summary>
    ''' <param name="dataRowPadre">Datarow de la familia padre.</param>
    ''' <param name="treeNodePadre">Treenode de la familia padre.</param>
    Private Sub CargaSubFamilias(ByRef dataRowPadre As DataRow, ByRef treeNodePadre As TreeNode)

        Dim tn As TreeNode

        Try
            For Each drFam As DataRow In MyDataTable.Rows
                ' Each call scans every row, so parent links must form a tree. A row that is its
                ' own ancestor would recurse without end.
                If Not drFam.IsNull("IdArchivosArbolPadre") AndAlso CInt(drFam.Item("IdArchivosArbolPadre")) = CInt(dataRowPadre.Item("IdArchivosArbol")) Then
                    tn = treeNodePadre.Nodes.Add(CStr(drFam.Item("IdArchivosArbol")), CStr(drFam.Item("Nombre")))
                    tn.Tag = drFam
                    tn.ImageKey = "Hijo"
                    CargaSubFamilias(drFam, tn)
                End If
            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

End Class
