Imports Recursos
Imports Recursos.Correo

Partial Public Class MatrizArchivosModiForm
    Inherits Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Loads the current row of the file-type grid into the edit controls below it, one column per
    ''' control. If the grid has no current row, the controls keep their previous values. Any
    ''' exception is logged with this form rather than raised.
    ''' </summary>
    Private Sub uxgrdTiposArchivos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdTiposArchivos.CellClick
        Try
            Dim reg As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdTiposArchivos)
            If Not reg Is Nothing Then
                Comun.ControlUX.PonerValor(reg.Item("IdTipoArchivo"), uxcmbTipoArchivo)
                Comun.ControlUX.PonerValor(reg.Item("Descripcion"), uxtxtDescripcion)
                Comun.ControlUX.PonerValor(reg.Item("Publicar"), uxcmbPublicar)
                Comun.ControlUX.PonerValor(reg.Item("ObservacionesWeb"), uxtxtObservacionesWeb)
                Comun.ControlUX.PonerValor(reg.Item("IdTipoArchivoEnMatriz"), uxcmbTipoArchivoEnMatriz)

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdTiposArchivos_CellContentClick]")
        End Try

    End Sub


    ''' <summary>
    ''' Keeps the grid of not-required file types in step with the selected member type. When
    ''' nothing is selected, the last filter is left in place.
    ''' </summary>
    Private Sub uxgrdTipos_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxgrdTipos.SelectionChanged
        Try
            Dim reg As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdTipos)
            If Not reg Is Nothing Then
                ' The filter is built from the raw id. For example, a selected type with id -3
                ' gives "IdMatrizArchivoTipoIntegrante=-3", so rows added in this session with
                ' negative ids filter correctly too.
                myTableTiposIntegrantesTiposArchivosNoRequeridos.DefaultView.RowFilter = "IdMatrizArchivoTipoIntegrante=" & reg.Item("IdMatrizArchivoTipoIntegrante").ToString
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdTipos_SelectionChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the ids in two tables, skipping deleted rows and keeping row order.
    ''' Index 0 holds the file-type ids from myTableArchivosTipos. Index 1 holds the member-type ids
    ''' from myTableTiposIntegrantes. ActualizaIdsTemporales_TiposIntegrantes later uses each id's
    ''' position in these lists as a row index into the same table. The snapshot must therefore be
    ''' taken before those ids change, and the rows must not be reordered between the two calls.
    ''' </summary>
    Private Function GuardarIdsTemporales_TiposIntegrantes() As List(Of Integer)()
        Try
            ' An upper bound of 1 gives an array of two lists.
            Dim idsTemp(1) As List(Of Integer)
            idsTemp(0) = New List(Of Integer)
            idsTemp(1) = New List(Of Integer)
            For Each regTemp As DataRow In myTableArchivosTipos.Rows
                If Not regTemp.RowState = DataRowState.Deleted Then
                    idsTemp(0).Add(CInt(regTemp("IdMatrizArchivoTipoArchivo")))
                End If
            Next
            For Each regTemp As DataRow In myTableTiposIntegrantes.Rows
                If Not regTemp.RowState = DataRowState.Deleted Then
                    idsTemp(1).Add(CInt(regTemp("IdMatrizArchivoTipoIntegrante")))
                End If
            Next

            Return idsTemp
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarIdsTemporales]")
            ' On failure the caller gets Nothing. Passing that to
            ' ActualizaIdsTemporales_TiposIntegrantes throws inside its Try, so the error is only
            ' logged.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the two foreign ids of association rows whose
    ''' IdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos is still DBNull. It finds each old
    ''' id's position in the snapshot and reads the id currently held by the row at that position.
    ''' For example, if idsTemp(0) is {5, -1} and a row points to file type -1, IndexOf gives 1, so
    ''' the row takes myTableArchivosTipos.Rows(1)'s current id. If an id is not in the snapshot,
    ''' IndexOf returns -1 and Rows(-1) throws. The error is logged and the remaining rows are left
    ''' unchanged.
    ''' </summary>
    Private Sub ActualizaIdsTemporales_TiposIntegrantes(ByVal idsTemp() As List(Of Integer))
        Try
            For Each regTemp As DataRow In myTableTiposIntegrantesTiposArchivosNoRequeridos.Rows
                If Not regTemp.RowState = DataRowState.Deleted AndAlso IsDBNull(regTemp("IdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos")) Then
                    regTemp("IdMatrizArchivoTipoArchivo") = myTableArchivosTipos.Rows(idsTemp(0).IndexOf(CInt(regTemp("IdMatrizArchivoTipoArchivo"))))("IdMatrizArchivoTipoArchivo")
                    regTemp("IdMatrizArchivoTipoIntegrante") = myTableTiposIntegrantes.Rows(idsTemp(1).IndexOf(CInt(regTemp("IdMatrizArchivoTipoIntegrante"))))("IdMatrizArchivoTipoIntegrante")
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ActualizaIdAulaPropietarioEnEspecialidades]")
        End Try
    End Sub

    ''' <summary>
    ''' Adds a member type with a unique name. Empty names are rejected. The new row takes nextId,
    ''' which is then decremented. The same counter is used by uxbtnAñadirTipoArchivoEnMatriz_Click,
    ''' so ids handed out by either handler never repeat within this form.
    ''' </summary>
    Private Sub uxbtnAñadirTipo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirTipo.Click
        Try
            If String.IsNullOrEmpty(uxtxtNombreTipo.Valor) Then
                MsgBox("Atención. Debe de introducir un nombre de tipo.", MsgBoxStyle.Information, "Añadir tipo de integrante.")
                Exit Sub
            End If
            ' Single quotes are doubled for the Select expression. For example, O'Neil becomes
            ' Nombre='O''Neil'.
            If myTableTiposIntegrantes.Select("Nombre='" & uxtxtNombreTipo.Valor.Replace("'", "''") & "'").Length = 0 Then
                Dim rowTemp As DataRow = myTableTiposIntegrantes.NewRow
                rowTemp.Item("IdMatrizArchivoTipoIntegrante") = nextId
                rowTemp.Item("Nombre") = uxtxtNombreTipo.Valor
                nextId = nextId - 1
                myTableTiposIntegrantes.Rows.Add(rowTemp)
                Comun.ControlUX.PonerValor(String.Empty, uxtxtNombreTipo)
            Else
                MsgBox("Atención. El nombre ya existe.", MsgBoxStyle.Information, "Añadir tipo de integrante.")
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirTipo_Click]")
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the selected member type together with its not-required file-type associations. The
    ''' associations are found by the type's id before the row itself is removed. The loop walks the
    ''' array returned by Select rather than the Rows collection, so deleting rows does not disturb
    ''' it, even when Added rows are removed from the table outright.
    ''' </summary>
    Private Sub uxbtnEliminarTipo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarTipo.Click
        Try
            Dim reg As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdTipos)
            If reg Is Nothing Then
                MsgBox("Debe selecionar un tipo de integrante", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Eliminar tipo de integrante")
                Exit Sub
            End If

            Dim filasATratar() As DataRow = myTableTiposIntegrantesTiposArchivosNoRequeridos.Select("IdMatrizArchivoTipoIntegrante=" & reg.Item("IdMatrizArchivoTipoIntegrante").ToString)
            For index As Integer = 0 To filasATratar.Length - 1
                filasATratar(index).Delete()
            Next
            Comun.ControlUX.EliminarRegistro(uxgrdTipos)
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminarTipo_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Links the selected file type to the selected member type as not required. Both grids must
    ''' have a current row. If the pair already exists, a message is shown and nothing is added.
    ''' </summary>
    Private Sub uxbtnAsociarTipoArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAsociarTipoArchivo.Click
        Try
            Dim reg As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdTipos)
            If reg Is Nothing Then
                MsgBox("Debe selecionar un tipo de integrante", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Asociar tipo de archivo no requerido a tipo de integrante")
                Exit Sub
            End If
            Dim regTipoArchivo As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdTiposArchivos)
            If regTipoArchivo Is Nothing Then
                MsgBox("Debe selecionar un tipo de archivo", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Asociar tipo de archivo no requerido a tipo de integrante")
                Exit Sub
            End If
            ' For example, member type 3 and file type -2 give the expression
            ' "IdMatrizArchivoTipoIntegrante=3 AND IdMatrizArchivoTipoArchivo=-2".
            If myTableTiposIntegrantesTiposArchivosNoRequeridos.Select("IdMatrizArchivoTipoIntegrante=" & reg.Item("IdMatrizArchivoTipoIntegrante").ToString() & " AND IdMatrizArchivoTipoArchivo=" & regTipoArchivo.Item("IdMatrizArchivoTipoArchivo").ToString).Length > 0 Then
                MsgBox("Atención. Se ha asignado el tipo de archivo al tipo de integrante.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Asociar tipo de archivo no requerido a tipo de integrante")
                Exit Sub
            End If

            ' IdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos is left unset here. That
            ' unset key is what ActualizaIdsTemporales_TiposIntegrantes checks for when it remaps
            ' the ids. TipoArchivo is copied so the grid can show the name.
            Dim rowTemp As DataRow = myTableTiposIntegrantesTiposArchivosNoRequeridos.NewRow
            rowTemp.Item("IdMatrizArchivoTipoIntegrante") = reg.Item("IdMatrizArchivoTipoIntegrante")
            rowTemp.Item("IdMatrizArchivoTipoArchivo") = regTipoArchivo.Item("IdMatrizArchivoTipoArchivo")
            rowTemp.Item("TipoArchivo") = regTipoArchivo.Item("TipoArchivo")

            myTableTiposIntegrantesTiposArchivosNoRequeridos.Rows.Add(rowTemp)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAsociarTipoArchivo_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected association. Only the association row is affected; the member type and
    ''' file type stay.
    ''' </summary>
    Private Sub uxbtnDesasociarTipoArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesasociarTipoArchivo.Click
        Try
            Dim reg As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdTiposArchivoPorTipo)
            If reg Is Nothing Then
                MsgBox("Debe selecionar un registro", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Eliminar tipo de archivo no requerido de tipo de integrante")
                Exit Sub
            End If
            Comun.ControlUX.EliminarRegistro(uxgrdTiposArchivoPorTipo)
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnDesasociarTipoArchivo_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Snapshot of IdTipoArchivoEnMatriz from the non-deleted rows of myTableTiposArchivosEnMatriz,
    ''' in row order. It is paired with ActualizaIdsTemporales_TiposArchivosEnMatriz, which uses
    ''' list positions as row indexes.
    ''' </summary>
    Private Function GuardarIdsTemporales_TiposArchivosEnMatriz() As List(Of Integer)
        Dim idsTemp As List(Of Integer)
        Try
            idsTemp = New List(Of Integer)
            For Each regTemp As DataRow In myTableTiposArchivosEnMatriz.Rows
                If Not regTemp.RowState = DataRowState.Deleted Then
                    idsTemp.Add(CInt(regTemp("IdTipoArchivoEnMatriz")))
                End If
            Next

            Return idsTemp
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarIdsTemporales]")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Remaps IdTipoArchivoEnMatriz only in file-type rows that are Added or Modified and hold a
    ''' value. For example, with a snapshot of {7, -4}, a modified row holding -4 takes the current
    ''' id of myTableTiposArchivosEnMatriz.Rows(1). An id missing from the snapshot makes Rows(-1)
    ''' throw. That error is logged and stops the loop.
    ''' </summary>
    Private Sub ActualizaIdsTemporales_TiposArchivosEnMatriz(ByVal idsTemp As List(Of Integer))
        Try
            For Each regTemp As DataRow In myTableArchivosTipos.Rows
                If Not regTemp.RowState = DataRowState.Deleted AndAlso Not regTemp.RowState = DataRowState.Unchanged AndAlso Not IsDBNull(regTemp("IdTipoArchivoEnMatriz")) Then
                    regTemp("IdTipoArchivoEnMatriz") = myTableTiposArchivosEnMatriz.Rows(idsTemp.IndexOf(CInt(regTemp("IdTipoArchivoEnMatriz"))))("IdTipoArchivoEnMatriz")
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ActualizaIdAulaPropietarioEnEspecialidades]")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as adding a member type, sharing nextId. It then rebuilds the combo
    ''' so the new entry can be chosen at once.
    ''' </summary>
    Private Sub uxbtnAñadirTipoArchivoEnMatriz_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnAñadirTipoArchivoEnMatriz.Click
        Try
            If String.IsNullOrEmpty(uxtxtTipoArchivoEnMatriz.Valor) Then
                MsgBox("Atención. Debe de introducir un nombre de tipo.", MsgBoxStyle.Information, "Añadir tipo de archivo en matriz.")
                Exit Sub
            End If
            If myTableTiposArchivosEnMatriz.Select("Nombre='" & uxtxtTipoArchivoEnMatriz.Valor.Replace("'", "''") & "'").Length = 0 Then
                Dim rowTemp As DataRow = myTableTiposArchivosEnMatriz.NewRow
                rowTemp.Item("IdTipoArchivoEnMatriz") = nextId
                rowTemp.Item("Nombre") = uxtxtTipoArchivoEnMatriz.Valor
                nextId = nextId - 1
                myTableTiposArchivosEnMatriz.Rows.Add(rowTemp)
                Comun.ControlUX.PonerValor(String.Empty, uxtxtTipoArchivoEnMatriz)
                CargarComboTipoArchivoEnMatriz()
            Else
                MsgBox("Atención. El nombre ya existe.", MsgBoxStyle.Information, "Añadir tipo de archivo en matriz.")
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirTipoArchivoEnMatriz_Click]")
        End Try
    End Sub


    ''' <summary>
    ''' Refuses to delete a matrix file type that any file type still references. Select returns
    ''' only current rows, so file types already deleted in this session do not block the deletion.
    ''' </summary>
    Private Sub uxbtnBorrarTipoArchivoEnMatriz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBorrarTipoArchivoEnMatriz.Click
        Try
            Dim reg As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdTiposArchivoEnMatriz)
            If reg Is Nothing Then
                MsgBox("Debe selecionar un tipo de archivo en matriz", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Eliminar tipo de archivo en matriz")
                Exit Sub
            End If

            If myTableArchivosTipos.Select("IdTipoArchivoEnMatriz=" & reg.Item("IdTipoArchivoEnMatriz").ToString).Length > 0 Then
                MsgBox("Atención. No se puede eliminar, existen tipos de archivos relacionados con este tipo de archivo en matriz.", MsgBoxStyle.Information, "Eliminar tipo de archivo en matriz")
                Exit Sub
            End If
            Comun.ControlUX.EliminarRegistro(uxgrdTiposArchivoEnMatriz)
            ' The combo is bound to a copy of the table, so it must be rebuilt to drop the deleted
            ' entry.
            CargarComboTipoArchivoEnMatriz()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnBorrarTipoArchivoEnMatriz_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the combo to a copy of myTableTiposArchivosEnMatriz with an extra "Sin asignar" row.
    ''' That row's IdTipoArchivoEnMatriz is left unset. Working on the copy keeps this display-only
    ''' row out of the real table. Any change to that table needs another call here, as the add and
    ''' delete handlers make.
    ''' </summary>
    Private Sub CargarComboTipoArchivoEnMatriz()
        Try
            Dim dtTemp As DataTable = myTableTiposArchivosEnMatriz.Copy
            Dim rowTemp As DataRow = dtTemp.NewRow
            rowTemp("Nombre") = "Sin asignar"
            dtTemp.Rows.Add(rowTemp)
            uxcmbTipoArchivoEnMatriz.ComboBox.DataSource = dtTemp
            uxcmbTipoArchivoEnMatriz.ComboBox.ValueMember = "IdTipoArchivoEnMatriz"
            uxcmbTipoArchivoEnMatriz.ComboBox.DisplayMember = "Nombre"
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CargarComboTipoArchivoEnMatriz]")
        End Try
    End Sub

    ''' <summary>
    ''' Adds a related destination matrix. A null selection reads as 0 and is rejected like any
    ''' value not above 0. If the destination id is already present, the row is refused. The combo
    ''' text is stored so the grid can show the name.
    ''' </summary>
    Private Sub uxbtnAñadirMatrizRelacionada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirMatrizRelacionada.Click
        Try
            If Not uxcmbMatrizRelacionada.ValorNullableOfInteger.GetValueOrDefault() > 0 Then
                MsgBox("Atención. Seleccione una matriz destino para la relación.", MsgBoxStyle.Information, "Añadir matriz relacionada.")
                Exit Sub
            End If
            ' The nullable value is concatenated directly. For example, 12 gives
            ' "IdMatrizArchivoDestino=12".
            If myTableRelacionadas.Select("IdMatrizArchivoDestino=" & uxcmbMatrizRelacionada.ValorNullableOfInteger).Length = 0 Then
                Dim rowTemp As DataRow = myTableRelacionadas.NewRow
                rowTemp.Item("IdMatrizArchivoDestino") = uxcmbMatrizRelacionada.ValorNullableOfInteger
                rowTemp.Item("MatrizArchivoDestino") = uxcmbMatrizRelacionada.ComboBox.Text
                myTableRelacionadas.Rows.Add(rowTemp)
            Else
                MsgBox("Atención. La matriz ya existe.", MsgBoxStyle.Information, "Añadir matriz relacionada.")
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadirMatrizRelacionada_Click]")
        End Try
    End Sub


    ''' <summary>
    ''' Removes only the selected relation row.
    ''' </summary>
    Private Sub uxbtnBorrarMatrizRelacionada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBorrarMatrizRelacionada.Click
        Try
            Dim reg As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrdMatricesRelacionadas)
            If reg Is Nothing Then
                MsgBox("Debe selecionar una matriz relacionada", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Eliminar matriz relacionada")
                Exit Sub
            End If
            Comun.ControlUX.EliminarRegistro(uxgrdMatricesRelacionadas)
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnBorrarMatrizRelacionada_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Modificar takes the value 2 by implicit increment from Nuevo.
    ''' </summary>
    Private Enum eTipoAccionLinea
        Nuevo = 1
        Modificar
    End Enum


End Class
