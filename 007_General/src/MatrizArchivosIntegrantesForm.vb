' Lists the members of a file matrix in a grid, with one combo column per file type holding that
' member's document state, and saves each state change through stored procedures.
' PreInicializacion selects the matrix in the filter, reads its owner type and builds the two
' state lists. PostInicializacion then runs ConfiguracionMultiple, which may embed further
' instances of this form for related matrices, before the first search. During editing,
' uxgrd_CellBeginEdit stores the old value in iIdTipoEstadoAntiguo, and uxgrd_CellEndEdit compares
' the new value against it. When the value changed, uxgrd_CellEndEdit persists it and may start
' the late-bound notice module; PintarGrid recolours the state cells after each change.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class MatrizArchivosIntegrantesForm

    ''' <summary>
    ''' Result of the last load, bound to uxgrd. Besides fixed columns, it has one column per file
    ''' type whose name is the numeric file type id.
    ''' </summary>
    Private myDataTableIntegrantes As DataTable

    ' Identificador del tipo de estado actual del archivo antes de realizar algún cambio
    Private iIdTipoEstadoAntiguo As Integer = 0

    ' Tabla de tipos de archivos correspondientes a registros definidos con un tipo estado "Sin archivo"
    Private myDataTableTiposSinArchivo As DataTable
    ' Tabla de tipos de archivos correspondientes a registros definidos con un tipo estado que no sea "Sin archivo"
    Private myDataTableTiposConArchivo As DataTable

    ''' <summary>
    ''' Owner type of the selected matrix, set in PreInicializacion. Later used to find the edit
    ''' form opened from the name link and the procedures used by
    ''' CadenaIdsIntegrantesMismoDocumento.
    ''' </summary>
    Private iIdTipoPropietario As Integer

    ''' <summary>
    ''' Opens the claims form for the whole matrix in the filter. A selected member row is required,
    ''' but only the matrix id is passed to the new form.
    ''' </summary>
    Private Sub Reclamaciones(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim drtc As DataRow

        Try
            drtc = CogeRegistroActual(uxgrd)
            If drtc Is Nothing Then
                MsgBox("Atención. Seleccione un registro de integrante.", MsgBoxStyle.Information, "Reclamación de documentación.")
                Return
            End If

            With New MatrizArchivosReclamacionesForm
                ' A filter value that is not numeric passes 0 as the matrix id.
                .IdMatrizArchivo = If(IsNumeric(uxfltMatricesArchivos.Valor), CInt(uxfltMatricesArchivos.Valor), 0)
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With

        Catch ex As Exception
            Log(ex, Me, True, "[Reclamaciones]")
        End Try

    End Sub

    ''' <summary>
    ''' Shared by both copy buttons. It opens the copy form for the selected member of the filtered
    ''' matrix.
    ''' </summary>
    Private Sub CopiarArchivos(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim drtc As DataRow

        Try
            drtc = CogeRegistroActual(uxgrd)
            If drtc Is Nothing Then
                MsgBox("Atención. Seleccione un registro de integrante.", MsgBoxStyle.Information, "Reclamación de documentación.")
                Return
            End If

            With New MatrizArchivosCopiarArchivosModiForm
                .IdMatrizArchivo = If(IsNumeric(uxfltMatricesArchivos.Valor), CInt(uxfltMatricesArchivos.Valor), 0)
                .IdMatrizArchivoIntegrante = CInt(drtc("IdMatrizArchivoIntegrante"))
                ' The copy form learns the direction from which button raised the event: the
                ' origin button sets True and the destination button sets False.
                .esOrigen = sender Is uxToolStripButtonCopiarArchivosOrigen
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With

        Catch ex As Exception
            Log(ex, Me, True, "[CopiarArchivos]")
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the filter group box and moves the grid's table layout under it or back up to its
    ''' place. The layout panel shrinks or grows by the box height.
    ''' </summary>
    Public Overrides Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            uxgbxFiltros.Visible = Not uxgbxFiltros.Visible

            If uxgbxFiltros.Visible Then
                uxTableLayoutPanel.Height = uxTableLayoutPanel.Height - uxgbxFiltros.Height
                uxTableLayoutPanel.Top = uxgbxFiltros.Top + uxgbxFiltros.Height
            Else
                ' Example: box height 60 and table height 340 with the box hidden. A content panel
                ' of 400 or more restores the table to 400; a content panel of 390 sets it to 386.
                If uxToolStripContainer.ContentPanel.Height >= uxTableLayoutPanel.Height + uxgbxFiltros.Height Then
                    uxTableLayoutPanel.Height = uxTableLayoutPanel.Height + uxgbxFiltros.Height
                Else
                    uxTableLayoutPanel.Height = uxToolStripContainer.ContentPanel.Height - 4
                End If

                uxTableLayoutPanel.Top = uxgbxFiltros.Top
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[Filtrar]")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch on each search. It adds the fixed image, link and checkbox
    ''' columns and binds the result. It then replaces each numeric file-type column with a combo
    ''' column of states, leaving only state and checkbox columns editable. Exceptions are logged
    ''' and the grid keeps whatever it had reached.
    ''' </summary>
    Private Sub CargarEstadoDocumentacionIntegrantes()
        Dim myGestorParametros As New Datos.GestorParametros
        Dim myDataTable As DataTable
        Dim myDataTableTiposArchivos As DataTable
        Dim myDataRow() As DataRow
        Dim myDataColumnCheckBox As DataGridViewCheckBoxColumn
        Dim myDataColumnCheckBoxActivo As DataGridViewCheckBoxColumn
        Dim myDataColumnComboBox As DataGridViewComboBoxColumn
        Dim myDataColumnImage As DataGridViewImageColumn
        Dim myDataColumnLink As DataGridViewLinkColumn

        Try
            ' Each filter is sent only when its box is checked and holds a non-zero or non-empty
            ' value. Unused parameters are left to the procedure's defaults.
            If uxfltMatricesArchivos.Checked AndAlso CInt(IsNullOrNothing(uxfltMatricesArchivos.Valor, 0)) <> 0 Then
                myGestorParametros.Add("@IdMatrizArchivo", uxfltMatricesArchivos.Valor)
            End If

            If uxfltNombre.Checked AndAlso CStr(IsNullOrNothing(uxfltNombre.Valor, String.Empty)) <> String.Empty Then
                myGestorParametros.Add("@NombreIntegrante", uxfltNombre.Valor)
            End If

            If CadenaIdsPropietariosIntegrantes <> String.Empty Then
                myGestorParametros.Add("@CadenaIdsPropietarios", CadenaIdsPropietariosIntegrantes)
            End If

            If IdVinculoConcreto <> 0 Then
                myGestorParametros.Add("@IdVinculoConcreto", IdVinculoConcreto)
            End If

            ' Columns whose names are numeric are file type ids; every other column is a member
            ' field referenced by name below.
            myDataTableIntegrantes = Datos.Select("up_MatrizArchivosIntegrantes_Select_Estado", myGestorParametros)

            ' A result without columns leaves the grid as it was.
            If myDataTableIntegrantes.Columns.Count = 0 Then
                Return
            End If

            uxgrd.AutoGenerateColumns = True
            uxgrd.DataSource = Nothing

            ' Columna para visualizar archivos
            If Not uxgrd.Columns.Contains("uxColumnVerArchivos") Then
                ' Created only on the first load; later reloads find it by name and keep it,
                ' together with its position.
                myDataColumnImage = New DataGridViewImageColumn
                myDataColumnImage.Image = CType(GLOBAL_ResourceManager.GetObject("CarpetaAmarilla16"), Image)
                myDataColumnImage.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                myDataColumnImage.Width = 23
                myDataColumnImage.Name = "uxColumnVerArchivos"
                myDataColumnImage.HeaderText = String.Empty
                uxgrd.Columns.Add(myDataColumnImage)
            End If

            ' Columna para visualizar el árbol de archivos
            If Not uxgrd.Columns.Contains("uxColumnVerArbolArchivos") Then
                myDataColumnImage = New DataGridViewImageColumn
                myDataColumnImage.Image = CType(GLOBAL_ResourceManager.GetObject("RaizActivo16"), Image)
                myDataColumnImage.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                myDataColumnImage.Width = 23
                myDataColumnImage.Name = "uxColumnVerArbolArchivos"
                myDataColumnImage.HeaderText = String.Empty
                ' Shown only when GLOBAL_IdAplicacion equals 5; otherwise the column exists but
                ' stays hidden.
                myDataColumnImage.Visible = GLOBAL_IdAplicacion = 5
                uxgrd.Columns.Add(myDataColumnImage)
            End If

            ' Columna para abrir el detalle de las reclamaciones
            If Not uxgrd.Columns.Contains("uxColumnDetalleReclamaciones") Then
                myDataColumnLink = New DataGridViewLinkColumn
                myDataColumnLink.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                myDataColumnLink.Width = 60
                myDataColumnLink.Name = "uxColumnDetalleReclamaciones"
                myDataColumnLink.HeaderText = "Reclam."
                ' Bound to the claim count, so the raw NumReclamaciones column is hidden further
                ' down and only this link shows the number.
                myDataColumnLink.DataPropertyName = "NumReclamaciones"
                myDataColumnLink.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                uxgrd.Columns.Add(myDataColumnLink)
            End If

            ' Columna para visualizar el integrante
            If Not uxgrd.Columns.Contains("uxColumnNombre") Then
                myDataColumnLink = New DataGridViewLinkColumn
                myDataColumnLink.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                myDataColumnLink.Width = 200
                myDataColumnLink.Name = "uxColumnNombre"
                myDataColumnLink.HeaderText = "Nombre"
                myDataColumnLink.DataPropertyName = "Nombre"
                uxgrd.Columns.Add(myDataColumnLink)
            End If

            ' Asignamos la tabla al grid
            uxgrd.DataSource = myDataTableIntegrantes

            ' Establecemos el ancho de las columnas de parámetros del integrante
            If myDataTableIntegrantes.Columns.IndexOf("Confirmado") <> -1 Then
                ' These member columns may be absent from the result, so each one is sized only
                ' when it is present.
                uxgrd.Columns("Confirmado").Width = 80
                uxgrd.Columns("Confirmado").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            End If
            If myDataTableIntegrantes.Columns.IndexOf("DescartadoComercial") <> -1 Then
                uxgrd.Columns("DescartadoComercial").Width = 80
                uxgrd.Columns("DescartadoComercial").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                uxgrd.Columns("DescartadoComercial").HeaderText = "Desc. comercial"
            End If
            If myDataTableIntegrantes.Columns.IndexOf("Excluir") <> -1 Then
                uxgrd.Columns("Excluir").Width = 80
                uxgrd.Columns("Excluir").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            End If

            ' Ocultamos las columnas que, no son deseables para el usuario
            uxgrd.Columns("IdMatrizArchivoIntegrante").Visible = False
            ' Hidden columns stay in the grid because the handlers read them by name, for example
            ' IdMatrizArchivoIntegrante and IdPropietario on click, and DesactivarAviso and Activo
            ' when saving.
            uxgrd.Columns("IdTipoPropietario").Visible = False
            uxgrd.Columns("IdPropietario").Visible = False
            uxgrd.Columns("DesactivarAviso").Visible = False
            uxgrd.Columns("Activo").Visible = False
            If uxgrd.Columns.Contains("NumReclamaciones") Then uxgrd.Columns("NumReclamaciones").Visible = False

            ' Establecemos el ancho de la columna Tipo
            uxgrd.Columns("Tipo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            uxgrd.Columns("Tipo").Width = 80

            ' Situamos la columna que indica el nombre del integrante tras la columna Tipo
            uxgrd.Columns("uxColumnNombre").DisplayIndex = uxgrd.Columns("Tipo").DisplayIndex + 1

            ' Tipo de integrante
            uxgrd.Columns("Tipo de integrante").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            uxgrd.Columns("Tipo de integrante").Width = 120

            ' Cargamos todos los tipos de archivos que puede haber asignados al integrante.
            myDataTableTiposArchivos = Datos.Select("up_MatrizArchivos_TiposArchivos_Select", "@IdMatrizArchivo", If(uxfltMatricesArchivos.Checked AndAlso CInt(IsNullOrNothing(uxfltMatricesArchivos.Valor, 0)) <> 0, CInt(uxfltMatricesArchivos.Valor), IdMatrizArchivo))

            ' Cargamos todos los tipos de estados para establecer un Objeto ComboBox en cada columna que contenga una cabecera de tipo archivo
            myDataTable = Datos.Select("dbo.up_TiposCerrados_Select", "@IdTipoDefinicion", 21)
            ' Appends a -1 entry labelled "No requerido" to the full state list, so that cells
            ' holding -1 find a matching value in the combo's list and display it.
            myDataTable.LoadDataRow(New Object() {-1, 0, "No requerido"}, True)

            ' Removes the combo columns of the previous load, which are the ones with a numeric
            ' Tag, so that reloading does not duplicate them. ToList copies the selection before
            ' removal changes the collection.
            For Each myColumnaEstado As DataGridViewComboBoxColumn In uxgrd.Columns.OfType(Of DataGridViewComboBoxColumn)().Where(Function(c) IsNumeric(c.Tag)).ToList()
                uxgrd.Columns.Remove(myColumnaEstado)
            Next

            ' Añadimos todos los tipos de archivo del integrante al Grid.
            For Each myDataColumn As DataColumn In myDataTableIntegrantes.Columns
                ' A numeric column with no matching row in the matrix's file type list gets no
                ' combo column and stays visible as a plain column.
                If IsNumeric(myDataColumn.ColumnName) Then
                    ' Obtenemos la información de la columna de datos única que hemos obtenido como nombre de columna
                    myDataRow = myDataTableTiposArchivos.Select("IdTipoArchivo=" & myDataColumn.ColumnName)
                    If myDataRow.Length > 0 Then
                        myDataColumnComboBox = New DataGridViewComboBoxColumn
                        myDataColumnComboBox.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                        myDataColumnComboBox.FlatStyle = FlatStyle.Flat
                        ' Almacenamos el identificador de la anterior selección de matrizArchivoTipoArchivo para actualizar o insertar el nuevo tipo seleccionado
                        myDataColumnComboBox.Tag = myDataRow(0)("IdMatrizArchivoTipoArchivo").ToString
                        myDataColumnComboBox.HeaderText = myDataRow(0)("TipoArchivo").ToString
                        myDataColumnComboBox.ToolTipText = myDataRow(0)("Descripcion").ToString
                        myDataColumnComboBox.DisplayMember = "Nombre"
                        myDataColumnComboBox.ValueMember = "IdTipo"
                        myDataColumnComboBox.DataSource = myDataTable
                        myDataColumnComboBox.DataPropertyName = myDataColumn.ColumnName
                        myDataColumnComboBox.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                        myDataColumnComboBox.Width = 250
                        uxgrd.Columns.Add(myDataColumnComboBox)
                        uxgrd.Columns(myDataColumn.ColumnName).Visible = False
                    End If
                End If
            Next

            ' The two checkbox columns are dropped and re-created on every load, which places them
            ' after the newly added state columns.
            If uxgrd.Columns.Contains("uxColumnDesactivarAviso") Then uxgrd.Columns.Remove("uxColumnDesactivarAviso")
            If uxgrd.Columns.Contains("uxColumnActivo") Then uxgrd.Columns.Remove("uxColumnActivo")

            myDataColumnCheckBox = New DataGridViewCheckBoxColumn

            ' Desactivar aviso
            myDataColumnCheckBox.HeaderText = "Desactivar aviso"
            myDataColumnCheckBox.DataPropertyName = "DesactivarAviso"
            ' Integer true and false values make the checkbox store 0 or 1 in the bound column.
            ' uxgrd_CellEndEdit reads that number back when saving.
            myDataColumnCheckBox.FalseValue = 0
            myDataColumnCheckBox.TrueValue = 1
            myDataColumnCheckBox.Width = 100
            myDataColumnCheckBox.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            myDataColumnCheckBox.Name = "uxColumnDesactivarAviso"
            uxgrd.Columns.Add(myDataColumnCheckBox)

            ' Activo
            myDataColumnCheckBoxActivo = New DataGridViewCheckBoxColumn
            myDataColumnCheckBoxActivo.HeaderText = "Activo"
            myDataColumnCheckBoxActivo.DataPropertyName = "Activo"
            myDataColumnCheckBoxActivo.FalseValue = 0
            myDataColumnCheckBoxActivo.TrueValue = 1
            myDataColumnCheckBoxActivo.Width = 100
            myDataColumnCheckBoxActivo.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            myDataColumnCheckBoxActivo.Name = "uxColumnActivo"
            uxgrd.Columns.Add(myDataColumnCheckBoxActivo)

            ' Locks every column except the combo state columns, which are the only ones with a
            ' numeric Tag. Read-only columns raise no edit events.
            For Each myDataGridViewColumn As DataGridViewColumn In uxgrd.Columns
                myDataGridViewColumn.ReadOnly = Not (IsNumeric(myDataGridViewColumn.Tag))
            Next

            ' The two checkbox columns are unlocked again after the blanket lock above, so their
            ' edits reach uxgrd_CellEndEdit.
            myDataColumnCheckBox.ReadOnly = False
            myDataColumnCheckBoxActivo.ReadOnly = False

        Catch ex As Exception
            Log(ex, Me, True, "CargarEstadoDocumentacionIntegrantes")
        End Try
    End Sub

    ''' <summary>
    ''' Before a state cell is edited, restricts its list according to its current value and
    ''' remembers that value for uxgrd_CellEndEdit. Only combo and checkbox columns are editable, so
    ''' after the checkbox check the cell is a combo cell.
    ''' </summary>
    Private Sub uxgrd_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles uxgrd.CellBeginEdit
        Try
            ' Si es una columna de casilla de verificación, no hacemos nada
            If e.ColumnIndex = uxgrd.Columns("uxColumnDesactivarAviso").Index Or e.ColumnIndex = uxgrd.Columns("uxColumnActivo").Index Then Return

            ' A cell holding null or -1 is offered only a blank entry and "No requerido". A cell
            ' holding any other value, 0 included, gets the full state list, which has no -1
            ' entry.
            If CInt(IsNull(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, -1)) = -1 Then
                DirectCast(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewComboBoxCell).DataSource = myDataTableTiposSinArchivo
            Else
                DirectCast(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewComboBoxCell).DataSource = myDataTableTiposConArchivo
            End If

            ' Null is stored as 0 here. uxgrd_CellEndEdit applies the same mapping, so a cell that
            ' goes from null to 0 is not treated as a change.
            iIdTipoEstadoAntiguo = CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0))

        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_CellBeginEdit]")
        End Try
    End Sub

    ''' <summary>
    ''' Commits the edit at once instead of waiting for the cell to lose focus. This puts checkbox
    ''' and combo values into the data table and repaints on every change.
    ''' </summary>
    Private Sub uxgrd_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxgrd.CurrentCellDirtyStateChanged
        Try
            uxgrd.CommitEdit(DataGridViewDataErrorContexts.Commit)
            ' Leaves the table with no pending row changes. Saving happens through the stored
            ' procedure calls in uxgrd_CellEndEdit.
            myDataTableIntegrantes.AcceptChanges()
            ' Obligamos a colorear el grid por cada cambio que se produzca en alguna de sus celdas.
            PintarGrid()

        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_CurrentCellDirtyStateChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Handles clicks on the image and link columns of a data row; header clicks, with row -1, are
    ''' ignored. Clicks on other columns fall through the Select Case without effect.
    ''' </summary>
    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Dim drCensos As DataRow
        Dim iPos As Integer
        Dim myAssembly As System.Reflection.Assembly
        Dim myFormularioModi As GalvaraFormModi
        Dim myFormularioModi20 As GalvaraFormModi20
        Dim oFormulario As Object
        Dim t As Type
        Dim sAssembly, sNamespace As String
        Dim sFormulario As String

        Try
            If e.RowIndex <> -1 Then
                Select Case e.ColumnIndex
                    Case uxgrd.Columns("uxColumnVerArchivos").Index
                        ' Opens the assigned files panel and then runs its file view action, in
                        ' that order.
                        myBotonPanelArchivos_Click(Nothing, Nothing)
                        PanelArchivosAsignados.uxToolStripButtonVerArchivos_Click(Nothing, Nothing)
                    Case uxgrd.Columns("uxColumnVerArbolArchivos").Index
                        VerArbolArchivos(e.RowIndex)
                    Case uxgrd.Columns("uxColumnDetalleReclamaciones").Index
                        With New MatrizArchivosReclamacionesForm
                            .IdMatrizArchivoIntegrante = CInt(uxgrd.Rows(e.RowIndex).Cells("IdMatrizArchivoIntegrante").Value)
                            .MdiParent = GLOBAL_FormularioPrincipalInstancia
                            .Show()
                        End With
                    Case uxgrd.Columns("uxColumnNombre").Index
                        ' The edit form's name is found through the matrix's owner type, not
                        ' through the clicked row. Only the owner id comes from the row.
                        drCensos = Datos.SelectRegistro("up_MatrizArchivosDatosTiposPropietarios_Select", _
                        "@IdTipoPropietario", iIdTipoPropietario)
                        If drCensos IsNot Nothing AndAlso Not IsDBNull(drCensos("FormularioModificacion")) Then
                            sAssembly = drCensos("FormularioModificacion").ToString

                            oFormulario = Nothing
                            t = Nothing

                            ' Buscamos el último punto que debe separar el nombre del ensamblado del propio nombre del objeto a tratar
                            iPos = InStrRev(sAssembly, ".")

                            ' Example: "Modulo.Censos.FichaForm" has its last dot at position 14.
                            ' The assembly loaded is "Modulo.Censos" and the form class is
                            ' "FichaForm".
                            If iPos > 0 Then
                                ' Obtenemos el nombre del ensamblado
                                sNamespace = Mid(sAssembly, 1, iPos - 1)
                                ' Cogemos el nombre de la clase correspondiente al formulario a abrir.
                                sFormulario = Mid(sAssembly, iPos + 1, sAssembly.Length - iPos)

                                ' Cargamos el ensamblado indicado.
                                myAssembly = Reflection.Assembly.Load(sNamespace)
                            Else
                                ' A name without a dot is looked up in the entry assembly.
                                sFormulario = sAssembly
                                myAssembly = Reflection.Assembly.GetEntryAssembly
                            End If
                            ' oFormulario is read right after this call, so it must come back set
                            ' for any form to open.
                            WindowsAPI.CogerObjetosParaInvocacion(myAssembly, oFormulario, t, sFormulario, Nothing)

                            ' GalvaraFormModi20 is tried first. If the object is neither type,
                            ' nothing opens.
                            myFormularioModi20 = TryCast(oFormulario, GalvaraFormModi20)
                            myFormularioModi = TryCast(oFormulario, GalvaraFormModi)

                            If myFormularioModi20 IsNot Nothing Then
                                ' The clicked row's owner id is passed to the form, which is shown
                                ' modally so that this handler waits until it closes.
                                myFormularioModi20.Id = CInt(uxgrd.Rows(e.RowIndex).Cells("IdPropietario").Value)
                                myFormularioModi20.ShowDialog()
                            ElseIf myFormularioModi IsNot Nothing Then
                                myFormularioModi.Id = CInt(uxgrd.Rows(e.RowIndex).Cells("IdPropietario").Value)
                                myFormularioModi.ShowDialog()
                            End If
                        End If
                End Select
            End If

        Catch ex As Exception
            Log(ex, Me, True, "uxgrd_CellContentClick")
        End Try
    End Sub

    ''' <summary>
    ''' Persists the edit that just ended. Checkbox edits save the flag directly. State edits are
    ''' saved only when the value differs from the one stored at begin-edit, and may then fire
    ''' notices through the late-bound module. Any failure is logged rather than raised.
    ''' </summary>
    Private Sub uxgrd_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrd.CellEndEdit
        Dim myGestorParametros As New Datos.GestorParametros
        Dim myDataTable As DataTable
        Dim myGestorParametrosCorrespondencia As Datos.GestorParametros

        Try
            ' The value is read from the hidden bound column, which already holds the new value
            ' because uxgrd_CurrentCellDirtyStateChanged committed it.
            If e.RowIndex <> -1 AndAlso e.ColumnIndex = uxgrd.Columns("uxColumnDesactivarAviso").Index Then
                With myGestorParametros
                    .Add("@IdMatrizArchivoIntegrante", uxgrd.Rows(e.RowIndex).Cells("IdMatrizArchivoIntegrante").Value)
                    .Add("@DesactivarAviso", CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells("DesactivarAviso").Value, 0)))
                End With
                Datos.Execute("up_MatrizArchivosIntegrantes_Update_DesactivarAviso", myGestorParametros)

            ElseIf e.RowIndex <> -1 AndAlso e.ColumnIndex = uxgrd.Columns("uxColumnActivo").Index Then
                With myGestorParametros
                    .Add("@IdMatrizArchivoIntegrante", uxgrd.Rows(e.RowIndex).Cells("IdMatrizArchivoIntegrante").Value)
                    .Add("@Activo", CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells("Activo").Value, 0)))
                End With
                Datos.Execute("up_MatrizArchivosIntegrantes_Update_Activo", myGestorParametros)
            Else

                ' Example: an old value of 0 and a new value of 0 saves nothing. A change from 0
                ' to 108 saves and may send one notice.
                If Not iIdTipoEstadoAntiguo = CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0)) Then
                    ' Almacenamos en primer lugar el identificador de la llave de la definición del estado del documento relacionada con un tipo de archivo determinado
                    myGestorParametros.Add("@IdMatrizArchivoIntegranteTipoArchivo", 0, ParameterDirection.Output)
                    myGestorParametros.Add("@IdMatrizArchivoIntegrante", uxgrd.Rows(e.RowIndex).Cells("IdMatrizArchivoIntegrante").Value)
                    ' The column Tag set in CargarEstadoDocumentacionIntegrantes identifies the
                    ' matrix file type, and the cell value is the new state.
                    myGestorParametros.Add("@IdMatrizArchivoTipoArchivo", CInt(uxgrd.Columns(e.ColumnIndex).Tag))
                    myGestorParametros.Add("@IdTipoEstadoArchivo", uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    myGestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    ' The procedure returns the key of the saved member-file-type record through
                    ' the output parameter declared first. That key is handed to the notice module
                    ' below.
                    Datos.Execute("up_MatrizArchivosIntegrantes_TiposArchivos_InsertYUpdate", myGestorParametros)

                    ' Notices are skipped when the matrix record has ActivarAviso equal to 0. If
                    ' IdMatrizArchivo is 0 or no matrix row comes back, this check does not stop
                    ' the notice path.
                    If IdMatrizArchivo <> 0 Then
                        ' Obtenemos el registro de matriz de archivos para ver si está activado el envio de avisos automáticos
                        myDataTable = Datos.Select("up_MatrizArchivos_Select", "@IdMatrizArchivo", IdMatrizArchivo)
                        If myDataTable IsNot Nothing AndAlso myDataTable.Rows.Count > 0 _
                        AndAlso CInt(IsNullOrNothing(myDataTable.Rows(0)("ActivarAviso"), 0)) = 0 Then
                            Return
                        End If
                    End If

                    ' A member row with its notice switch set receives no notice.
                    If CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells("uxColumnDesactivarAviso").Value, 0)) = 1 Then Return
                    ' State 107 runs the notice module with event type 115. The following block
                    ' runs it again with 116, so 107 produces two runs and 108 produces one.
                    If CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0)) = 107 Then
                        Dim oModulo As Object = Nothing
                        Dim tModulo As Type = Nothing

                        ' The notice class is created by reflection from Avisos.dll in
                        ' GLOBAL_Ruta, and its properties are set by name. A property that does
                        ' not exist makes GetProperty return Nothing, and the resulting exception
                        ' is logged by the catch.
                        InstanciarObjetoSinReferencia(oModulo, tModulo, GLOBAL_Ruta & "\Avisos.dll", "EnvioAvisosPorEvento")

                        myGestorParametrosCorrespondencia = New Datos.GestorParametros
                        ' The key returned by the save is passed as the procedure parameter the
                        ' notice module will use.
                        myGestorParametrosCorrespondencia.Add("@IdMatrizArchivoIntegranteTipoArchivo", myGestorParametros("@IdMatrizArchivoIntegranteTipoArchivo").Value)
                        tModulo.GetProperty("ParametrosProcedimientoSql").SetValue(oModulo, myGestorParametrosCorrespondencia, Nothing)
                        ' No pedimos confirmación de envio de avisos
                        tModulo.GetProperty("PedirConfirmacion").SetValue(oModulo, False, Nothing)
                        ' No mostramos mensaje de finalización de envios
                        tModulo.GetProperty("MostrarMensajeResumen").SetValue(oModulo, False, Nothing)
                        tModulo.GetProperty("CadenaIdsTipoAvisoPorEvento").SetValue(oModulo, CStr(115), Nothing)
                        tModulo.InvokeMember("Procesar", Reflection.BindingFlags.InvokeMethod, Nothing, oModulo, New Object() {})
                    End If
                    ' Same setup as above, for state 107 or 108 and event type 116.
                    If CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0)) = 107 _
                    Or CInt(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0)) = 108 Then
                        Dim oModulo As Object = Nothing
                        Dim tModulo As Type = Nothing

                        InstanciarObjetoSinReferencia(oModulo, tModulo, GLOBAL_Ruta & "\Avisos.dll", "EnvioAvisosPorEvento")

                        myGestorParametrosCorrespondencia = New Datos.GestorParametros
                        myGestorParametrosCorrespondencia.Add("@IdMatrizArchivoIntegranteTipoArchivo", myGestorParametros("@IdMatrizArchivoIntegranteTipoArchivo").Value)
                        tModulo.GetProperty("ParametrosProcedimientoSql").SetValue(oModulo, myGestorParametrosCorrespondencia, Nothing)
                        ' No pedimos confirmación de envio de avisos
                        tModulo.GetProperty("PedirConfirmacion").SetValue(oModulo, False, Nothing)
                        ' No mostramos mensaje de finalización de envios
                        tModulo.GetProperty("MostrarMensajeResumen").SetValue(oModulo, False, Nothing)
                        tModulo.GetProperty("CadenaIdsTipoAvisoPorEvento").SetValue(oModulo, CStr(116), Nothing)
                        tModulo.InvokeMember("Procesar", Reflection.BindingFlags.InvokeMethod, Nothing, oModulo, New Object() {})
                    End If

                End If
            End If

        Catch ex As Exception
            Log(ex, Me, True, "uxgrd_CellEndEdit")
        End Try
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so the state colours are applied again.
    ''' </summary>
    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As EventArgs) Handles uxgrd.Sorted
        PintarGrid()
    End Sub

    ''' <summary>
    ''' Colours every state cell by its value; all other cells are left untouched. Values matching
    ''' no case keep whatever back colour the cell already had.
    ''' </summary>
    Private Sub PintarGrid()
        Dim myDataGridViewRow As DataGridViewRow
        Dim myDataGridViewCell As DataGridViewCell

        Try
            uxgrd.SuspendLayout()

            For Each myDataGridViewRow In uxgrd.Rows
                For Each myDataGridViewCell In myDataGridViewRow.Cells
                    ' Sólo aplicamos color en las columnas de selección (que serán aquellas que hayan sido creadas de tipo ComboBox)
                    If uxgrd.Columns(myDataGridViewCell.ColumnIndex).CellType.Name = "DataGridViewComboBoxCell" AndAlso IsNumeric(IsNullOrNothing(myDataGridViewCell.Value, 0)) Then
                        ' Example: an empty cell becomes 0 and is painted Tomato, the same as 107;
                        ' a cell with -1 is painted YellowGreen.
                        Select Case CInt(IsNullOrNothing(myDataGridViewCell.Value, 0))
                            ' Archivo obligatorio (No hay o no hay y ponemos como estado "No aporta")
                            Case 0, 107
                                myDataGridViewCell.Style.BackColor = Color.Tomato
                                ' Archivo opcional (No necesito coger el archivo o el archivo ha sido entregado o está en vías de entrega)
                            Case -1, 106, 108
                                myDataGridViewCell.Style.BackColor = Color.YellowGreen
                                ' Archivo aportado (No necesito propietario o no tengo acceso)
                            Case 105
                                myDataGridViewCell.Style.BackColor = Color.FromArgb(249, 206, 134)
                        End Select
                    End If
                Next
            Next

            uxgrd.ResumeLayout()

        Catch ex As Exception
            Log(ex, Me, True, "[PintarGrid]")
        End Try
    End Sub

    ''' <summary>
    ''' Related matrices are configured, and their panels embedded, before the first load of this
    ''' form's grid.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        ConfiguracionMultiple()

        Busqueda()
    End Sub

    ''' <summary>
    ''' The record id is not used: every search reloads the whole grid and then repaints it.
    ''' </summary>
    Public Overrides Sub Busqueda(ByVal idRegistro As Integer)
        CargarEstadoDocumentacionIntegrantes()
        PintarGrid()
    End Sub

    Private _IdMatrizArchivo As Integer

    ''' <summary>
    ''' Matrix shown by this instance. It selects the filter entry, serves as the fallback for the
    ''' file type list, gates notices and is the origin when related matrices are searched.
    ''' </summary>
    Public Property IdMatrizArchivo() As Integer
        Get
            Return _IdMatrizArchivo
        End Get
        Set(ByVal value As Integer)
            _IdMatrizArchivo = value
        End Set
    End Property

    Private _CadenaIdsPropietariosIntegrantes As String = String.Empty

    Public Property CadenaIdsPropietariosIntegrantes() As String
        Get
            Return _CadenaIdsPropietariosIntegrantes
        End Get
        Set(ByVal value As String)
            _CadenaIdsPropietariosIntegrantes = value
        End Set
    End Property

    Private _IdVinculoConcreto As Integer = 0

    Public Property IdVinculoConcreto() As Integer
        Get
            Return _IdVinculoConcreto
        End Get
        Set(ByVal value As Integer)
            _IdVinculoConcreto = value
        End Set
    End Property

    ''' <summary>
    ''' Prepares the form before its first load. It removes unused toolbar buttons and selects the
    ''' matrix in the filter. It also reads the owner type, may switch on the notice module flag,
    ''' builds both state lists and may attach the contacts module.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Dim myDataTableVariables As DataTable
        Dim myDataRow As DataRow, myDataRowPropietario As DataRow
        Dim iIdAvisoCrearUsuarioWebIntegrante As Integer

        Try

            ' Eliminamos del menú de herramientas del formulario las acciones comunes que no sean necesarias para evitar su duplicado
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonCopiarArchivosOrigen)
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonCopiarArchivosDestino)

            ' Seleccionamos la matriz de archivos y cogemos su tipo de propietario
            PonerValor(IdMatrizArchivo, uxfltMatricesArchivos.ComboBox)
            ' The owner type and the notice settings come from the filter combo's selected row. If
            ' no row is selected, iIdTipoPropietario keeps 0.
            myDataRow = CogeRegistroActual(uxfltMatricesArchivos.ComboBox)
            If myDataRow IsNot Nothing Then
                iIdTipoPropietario = CInt(IsNullOrNothing(myDataRow("IdTipoPropietario"), 0))
                ' The notice module flag is switched on only when the matrix enables the web-user
                ' notice and its member owner type has a positive notice id.
                If CInt(IsNullOrNothingOrEmpty(myDataRow("ActivarAvisoCrearUsuarioWebIntegrante"), 0)) = 1 Then
                    myDataRowPropietario = Datos.SelectRegistro("up_MatrizArchivosDatosTiposPropietarios_Select", "@IdTipoPropietario", myDataRow("IdTipoPropietarioIntegrante"))
                    If myDataRowPropietario IsNot Nothing Then
                        iIdAvisoCrearUsuarioWebIntegrante = CInt(IsNullOrNothingOrEmpty(myDataRowPropietario("IdAvisoCrearUsuarioWebIntegrante"), 0))
                    Else
                        iIdAvisoCrearUsuarioWebIntegrante = 0
                    End If
                    If iIdAvisoCrearUsuarioWebIntegrante > 0 Then
                        myInformacionAvisos.ModuloAvisosActivo = True
                    End If
                End If
            End If

            ' Creamos una tabla con los tipos de archivos que, tengan asignado un tipo
            ' cuyo estado sea "Sin archivo" para controlar el comportamiento de la selección
            ' de los tipos de archivos.

            myDataTableTiposSinArchivo = New DataTable
            ' List offered to cells without a state, as chosen in uxgrd_CellBeginEdit: a DBNull
            ' entry shown as a blank and -1 shown as "No requerido".
            With myDataTableTiposSinArchivo
                .Columns.AddRange(New DataColumn() {New DataColumn("IdTipo", GetType(System.Int32)), New DataColumn("Nombre", GetType(String))})
                .LoadDataRow(New Object() {DBNull.Value, " "}, True)
                .LoadDataRow(New Object() {-1, "No requerido"}, True)
            End With
            ' Full state list, from the same procedure and definition as the grid's display list,
            ' but without the added -1 row.
            myDataTableTiposConArchivo = Datos.Select("dbo.up_TiposCerrados_Select", "@IdTipoDefinicion", 21)

            ' Cogemos las variables del sistema
            myDataTableVariables = Datos.Select("up_MatrizArchivosConfiguracion_Select")
            ' The configuration table is searched by Clave; the contacts module is built only when
            ' the member owner type key is present.
            If myDataTableVariables.AsEnumerable.FirstOrDefault(Function(r) r("Clave").ToString = "Contactos_IdTipoPropietario_MatrizArchivosIntegrantes") IsNot Nothing Then
                ' Si tenemos la asignación del tipo propietario para integrante configurada, creamos el módulo de contactos
                With New ModuloContactos(Me, CInt(myDataTableVariables.AsEnumerable.FirstOrDefault(Function(r) r("Clave").ToString = "Contactos_IdTipoPropietario_MatrizArchivosIntegrantes")("Valor")), _
                CInt(myDataTableVariables.AsEnumerable.FirstOrDefault(Function(r) r("Clave").ToString = "Contactos_IdTipoPropietarioRealizador")("Valor")), 0)
                    ' The performer is the current user only when the user type equals the
                    ' configured staff type; otherwise it is 0. Without that key the property is
                    ' not set.
                    If myDataTableVariables.AsEnumerable.FirstOrDefault(Function(r) r("Clave").ToString = "IdTipoUsuarioPersonal") IsNot Nothing Then _
                        .IdPropietario_Realizador = _
                            IIf(GLOBAL_IdTipoUsuario = CInt(myDataTableVariables.AsEnumerable.FirstOrDefault(Function(r) r("Clave").ToString = "IdTipoUsuarioPersonal")("Valor")), _
                                    GLOBAL_IdUsuario, _
                                    0)
                    .AgregaBarraModulo()
                End With
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' Each toolbar button carries its handler in its Tag. Both copy buttons share CopiarArchivos,
    ''' which tells them apart by sender.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonReclamaciones.Tag = New EventHandler(AddressOf Reclamaciones)
        uxToolStripButtonCopiarArchivosOrigen.Tag = New EventHandler(AddressOf CopiarArchivos)
        uxToolStripButtonCopiarArchivosDestino.Tag = New EventHandler(AddressOf CopiarArchivos)
    End Sub

    ''' <summary>
    ''' Paints once more when the form first appears.
    ''' </summary>
    Private Sub MatrizArchivosIntegrantesForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        PintarGrid()
    End Sub

    ''' <summary>
    ''' Opens the file tree for the owner of the given row, passing its IdPropietario as the id
    ''' string.
    ''' </summary>
    Private Sub VerArbolArchivos(ByVal rowIndex As Integer)
        Try
            With New ArbolConsultaForm
                .ProcSelectArbolConsulta = "up_ArbolConsulta_CensosPorCIF"
                .CadenaIds = uxgrd.Rows(rowIndex).Cells("IdPropietario").Value.ToString
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me, True, "[VerArbolArchivos]")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the matrix name and hides the filter when embedded. For a standalone form with a
    ''' single owner id, it finds other owners sharing the same document and the matrices related to
    ''' this one. For each related matrix it adds a table row holding a new embedded instance of
    ''' this form.
    ''' </summary>
    Private Sub ConfiguracionMultiple()
        Dim myDataTableRelaciones As DataTable, sCadenaIdsPropietariosIntegrantesMismoDocumento As String
        Dim myMatrizArchivosForm As MatrizArchivosIntegrantesForm
        Dim pnlDestino As Panel

        Try

            If AcopladoAControl Then
                MostrarNombreMatrizArchivos(IdMatrizArchivo)

                ' Filtramos por la matriz de archivos si está acoplada a un control para garantizar que
                ' no pueda soltarse el elemento de  matriz de archivos en el panel de datos y generar inconsistencia
                ' con la matriz con respecto al tipo de propietario del resto de integrantes relacionados
                Filtrar(Nothing, Nothing)
            End If

            ' An instance reporting AcopladoAControl stops here, so embedded instances do not nest
            ' further. A list with a comma after its first character also stops here.
            If AcopladoAControl OrElse String.IsNullOrEmpty(CadenaIdsPropietariosIntegrantes) _
            OrElse CadenaIdsPropietariosIntegrantes.IndexOf(",") > 0 Then Return

            ' An empty string comes back when any lookup in the chain is missing or fails.
            sCadenaIdsPropietariosIntegrantesMismoDocumento = CadenaIdsIntegrantesMismoDocumento()

            ' Si no hay integrantes adicionales ha incluir en el formulario, no cargamos los siguientes
            If sCadenaIdsPropietariosIntegrantesMismoDocumento = "" Then Return

            ' Obtenemos las matrices de archivos relacionadas con la actual
            myDataTableRelaciones = Datos.Select("up_MatrizArchivos_Relacionadas_Select", "@IdMatrizArchivoOrigen", IdMatrizArchivo)

            If myDataTableRelaciones.Rows.Count > 0 Then
                MostrarNombreMatrizArchivos(IdMatrizArchivo)

                ' Filtramos por la matriz de archivos si está acoplada a un control para garantizar que
                ' no pueda soltarse el elemento de  matriz de archivos en el panel de datos y generar inconsistencia
                ' con la matriz con respecto al tipo de propietario del resto de integrantes relacionados
                Filtrar(Nothing, Nothing)

                'Nos aseguramos que el TableLayoutPanel está configurado para mostrar el número de filas correcto
                'y que hay al menos dos filas en la primera fila tendrá la matriz actual, en las siguientes tendrán cada fila y relación con el matriz actual

                'Dejamos la primera fila tenga el tamaño absoluto, el resto se le dará un tamaño proporcional
                uxTableLayoutPanel.RowStyles(0).SizeType = SizeType.Absolute
                'Establecemos una altura de 200
                uxTableLayoutPanel.RowStyles(0).Height = 200

            End If

            ' Each related matrix gets an absolute-height row. Example: a 800-pixel table with 2
            ' relations gives (800 - 200 - 10) / 2 = 295 pixels per row, below the 200-pixel first
            ' row.
            For i = 1 To myDataTableRelaciones.Rows.Count

                'Incrementamos el número de filas en 1
                uxTableLayoutPanel.RowCount += 1

                'Y le establecemos que se incremente como el resto de filas
                uxTableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, (uxTableLayoutPanel.Height - CInt(uxTableLayoutPanel.RowStyles(0).Height) - 10) / myDataTableRelaciones.Rows.Count))

                'Insertamos el nuevo control Panel en la última fila creada
                pnlDestino = New Panel
                pnlDestino.Dock = DockStyle.Fill
                uxTableLayoutPanel.Controls.Add(pnlDestino, 0, i)

                'Creamos el nuevo formulario en el Panel como si fuera un control hijo
                myMatrizArchivosForm = New MatrizArchivosIntegrantesForm

                ' Relation rows are zero-based while i starts at 1; row i of the layout takes
                ' relation i - 1.
                myMatrizArchivosForm.IdMatrizArchivo = CInt(myDataTableRelaciones.Rows(i - 1)("IdMatrizArchivoDestino"))
                myMatrizArchivosForm.CadenaIdsPropietariosIntegrantes = sCadenaIdsPropietariosIntegrantesMismoDocumento

                ' The child form receives the owners that share the document rather than the
                ' caller's single id.
                AcoplarFormularioAControl(pnlDestino, myMatrizArchivosForm)
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[ConfiguracionMultiple]")
        End Try
    End Sub

    ''' <summary>
    ''' Returns a comma-separated list of owner ids that share the document value of the current
    ''' owner. An empty string is returned at any missing step or error.
    ''' </summary>
    Private Function CadenaIdsIntegrantesMismoDocumento() As String
        Dim drTipoPropietario As DataRow, drTipoPropietarioDatosDocumento As DataRow, drPropietario As DataRow
        Dim sProcSelect, sNombreRegistroId, sParametroProcedimiento, sRegistroDocumento As String, oValorParametroProcedimiento As Object
        Dim dtPropietarios As DataTable


        CadenaIdsIntegrantesMismoDocumento = ""

        Try

            drTipoPropietario = Datos.SelectRegistro("up_TiposPropietarios_Select", _
                                        "@IdTipoPropietario", iIdTipoPropietario)

            ' The owner type supplies the select procedure and the name of its id field; without
            ' it there is nothing to search.
            If drTipoPropietario Is Nothing Then Return CadenaIdsIntegrantesMismoDocumento

            sProcSelect = drTipoPropietario("ProcedimientoSelect").ToString
            sNombreRegistroId = drTipoPropietario("RegistroId").ToString

            drTipoPropietarioDatosDocumento = Datos.SelectRegistro("up_MatrizArchivosDatosTiposPropietarios_Select", _
                                       "@IdTipoPropietario", iIdTipoPropietario)

            If drTipoPropietarioDatosDocumento Is Nothing _
            OrElse sProcSelect = "" _
            OrElse sNombreRegistroId = "" Then Return CadenaIdsIntegrantesMismoDocumento

            ' Accedemos el procedimiento correspondiente a un registro concreto
            sParametroProcedimiento = drTipoPropietarioDatosDocumento("ParametroBuscarDocumento").ToString
            sRegistroDocumento = drTipoPropietarioDatosDocumento("RegistroDocumento").ToString

            ' The id field name read from the owner type is used as the parameter name when
            ' selecting the current owner.
            drPropietario = Datos.SelectRegistro(sProcSelect, sNombreRegistroId, CadenaIdsPropietariosIntegrantes)

            If drPropietario Is Nothing OrElse sParametroProcedimiento = "" OrElse sRegistroDocumento = "" Then _
            Return CadenaIdsIntegrantesMismoDocumento

            ' The document value of the current owner becomes the search value for all owners of
            ' this type.
            oValorParametroProcedimiento = drPropietario(sRegistroDocumento).ToString

            ' Obtenemos la tabla de datos totales que serviran de origen para buscar aquellos propietarios asociados
            ' por la identificación fiscal del registro anterior.
            dtPropietarios = Datos.Select(sProcSelect, sParametroProcedimiento, oValorParametroProcedimiento)
            ' Example: if the search returns owners 15 and 22 in the id field, the result is
            ' "15,22".
            CadenaIdsIntegrantesMismoDocumento = CogeCadenaValores(dtPropietarios, sNombreRegistroId, ","c)

        Catch ex As Exception
            Log(ex, Me, True, "[CadenaIdsIntegrantesMismoDocumento]")
        End Try

    End Function

    ''' <summary>
    ''' Appends a separator and a "Matriz : name" item to the form's menu. Any error, such as no
    ''' matrix row, is swallowed without logging and leaves the menu unchanged.
    ''' </summary>
    Private Sub MostrarNombreMatrizArchivos(ByVal idmatriz As Integer)
        Dim dr As DataRow
        Try
            dr = Datos.SelectRegistro("up_MatrizArchivos_Select_Corto", "@IdMatrizArchivo", idmatriz)
            Me.MenuStrip.Items.AddRange(New ToolStripItem() {New ToolStripSeparator, _
                                                             New ToolStripMenuItem("Matriz : " & dr("Nombre").ToString)})
        Catch ex As Exception

        End Try

    End Sub

End Class
