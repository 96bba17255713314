' Edits the members attached to one matrix file in an in-memory DataTable, then writes the changes
' back through stored procedures when the form saves. Setting IdMatrizArchivo before
' initialisation preselects that matrix, and the matrix combo's change handler loads the
' member-type combo and the member rows into the grid. Choosing an owner type sets up the
' uxfndIntegrante finder from that type's row. The finder's button opens a search form created by
' reflection, and its selections are added as rows. The add, modify and delete buttons only change
' rows in myDataTableIntegrantes, and GuardarOtrosDatos later sends the accumulated changes
' through the link manager.
Imports Recursos
Imports Recursos.Comun

Public Class MatrizArchivosAñadirIntegrantesModiForm

#Region " Declaraciones "

    ''' <summary>
    ''' Decides how ValidacionLinea and GuardarDatosLinea treat the line editor. Añadir appends a
    ''' new row and Modificar rewrites the grid's current row. ModificarMultiple only changes the
    ''' member type of every selected row and skips the owner checks.
    ''' </summary>
    Private Enum eModo
        Añadir
        Modificar
        ModificarMultiple
    End Enum

    Public Property IdMatrizArchivo() As Integer

    ''' <summary>
    ''' Rows of the selected matrix, shown in uxgrd. Every line edit changes this table, and it
    ''' stays Nothing until a matrix with a positive id is selected.
    ''' </summary>
    Dim myDataTableIntegrantes As DataTable

#End Region

#Region " Inicialización del formulario "

    Public Overrides Sub PostInicializacion()
        Try
            ' Selecting the matrix here lets its change handler fill the member types and the
            ' grid.
            PonerValor(IdMatrizArchivo, uxcmbMatriz)
        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

#End Region

#Region " Validaciones "

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Starts as True so the function passes unless a check below fails or an exception is
            ' logged.
            ValidarDatos = True

            ' An id of zero or less, or none, is rejected.
            If Not (uxcmbMatriz.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                Me.uxErrorProvider.SetError(uxcmbMatriz, "Por favor, seleccione una matriz.")
                Return False
            Else
                Me.uxErrorProvider.SetError(uxcmbMatriz, String.Empty)
            End If

        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me, True, "[ValidarDatos]")
        End Try
    End Function

#End Region

#Region " Guardar "

    ''' <summary>
    ''' Kept empty because the members are saved in GuardarOtrosDatos with their own link manager.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Try

            Dim gestorEnlaces As Datos.GestorEnlaces

            ' Each Add pairs a column of the member table with a procedure parameter. Only the
            ' IdMatrizArchivoIntegrante column is added with the extra True argument.
            gestorEnlaces = New Datos.GestorEnlaces(myDataTableIntegrantes)
            gestorEnlaces.ProcedimientoInsert = "up_MatrizArchivosIntegrantes_Insert"
            gestorEnlaces.ProcedimientoUpdate = "up_MatrizArchivosIntegrantes_Update"
            gestorEnlaces.ProcedimientoDelete = "up_MatrizArchivosIntegrantes_Delete"
            gestorEnlaces.Add("IdMatrizArchivoIntegrante", "@IdMatrizArchivoIntegrante", True)
            gestorEnlaces.Add("IdTipoPropietario", "@IdTipoPropietario")
            gestorEnlaces.Add("IdPropietario", "@IdPropietario")
            gestorEnlaces.Add("DesactivarAviso", "@DesactivarAviso")
            gestorEnlaces.Add("IdMatrizArchivoTipoIntegrante", "@IdMatrizArchivoTipoIntegrante")
            gestorEnlaces.Add("Baja", "@Baja")
            ' Values that are not columns of the table go in as extra parameters: the matrix id
            ' and the global identity.
            gestorEnlaces.ParametrosExtra.Add("@IdMatrizArchivo", IdMatrizArchivo)
            gestorEnlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            gestorEnlaces.Actualiza()
            gestorEnlaces = Nothing

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try

    End Sub

#End Region

#Region " Eventos "

    Private Sub uxcmbMatriz_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbMatriz.SelectedValueChanged
        Dim dr As DataRow
        Try
            ' A Nothing value makes the comparison Nothing, which If treats as False, so clearing
            ' the combo leaves the previous grid and types in place.
            If uxcmbMatriz.ValorNullableOfInteger > 0 Then

                ' Clearing first makes sure the type query gets exactly one @IdMatrizArchivo, the
                ' newly selected matrix.
                uxcmbTipoIntegrante.ParametrosSelect.Parametros.Clear()

                uxcmbTipoIntegrante.ParametrosSelect.Parametros.Add("@IdMatrizArchivo", uxcmbMatriz.Valor)

                uxcmbTipoIntegrante.CargaDatosAhora()

                ' The matrix's own row may carry a default owner type. When
                ' IdTipoPropietarioIntegrante is not null, it is preselected in uxcmbTipo.
                dr = CogeRegistroActual(uxcmbMatriz.ComboBox)

                If dr IsNot Nothing Then

                    If IsDBNull(dr("IdTipoPropietarioIntegrante")) = False Then

                        PonerValor(CInt(dr("IdTipoPropietarioIntegrante")), uxcmbTipo)

                    End If

                End If

                ' Replacing the table drops any unsaved row changes made under the previously
                ' selected matrix.
                myDataTableIntegrantes = Datos.Select("up_MatrizArchivosIntegrantes_Select", "@IdMatrizArchivo", uxcmbMatriz.Valor)

                CargaGrid(myDataTableIntegrantes, uxgrd)

            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbMatriz_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxcmbTipo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipo.SelectedValueChanged
        Dim dr As DataRow
        Try
            ' The finder is cleared on every type change, because an owner id only has meaning for
            ' the type it was picked under.
            uxfndIntegrante.BorrarValor()

            If uxcmbTipo.ValorNullableOfInteger > 0 Then

                ' The type row describes how owners are looked up: the procedure, the display
                ' column, the id column and the filter parameter. AñadirIntegrante later reuses
                ' ProcedimientoSelect, RegistroId and RegistroMostrar from this same row.
                dr = CogeRegistroActual(uxcmbTipo.ComboBox)

                uxfndIntegrante.Texto = dr("Nombre").ToString
                uxfndIntegrante.ProcSelect = dr("ProcedimientoSelect").ToString()
                uxfndIntegrante.MiembroMostrar = dr("RegistroMostrar").ToString()
                uxfndIntegrante.MiembroValor = dr("RegistroId").ToString()
                uxfndIntegrante.NombreParametroFiltrado = dr("ParametroBuscar").ToString()

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipo_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfndIntegrante_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIntegrante.ClickBoton
        Dim ensamblado As System.Reflection.Assembly
        Dim sFormulario As String
        Dim clase As System.Type
        Dim nNumeroCaracter As Integer
        Dim objeto As Object
        Dim strEnsamblado As String
        Dim strClase As String
        Dim Formulario1 As GalvaraFormBusqueda
        Dim Formulario20 As GalvaraFormBusqueda20
        Dim dr As DataRow
        Try
            sFormulario = String.Empty
            dr = CogeRegistroActual(uxcmbTipo.ComboBox)
            If dr IsNot Nothing Then
                sFormulario = dr("Formulario").ToString()
            End If
            ' Formulario holds either a name split at its last dot into assembly and class, or a
            ' bare class name looked up in the entry assembly. Example: for "Lib.Sub.FormX",
            ' InStrRev gives 8, so the assembly is "Lib.Sub" (characters 1 to 7) and the class is
            ' "FormX" (5 characters from position 9).
            If sFormulario <> "" Then
                objeto = Nothing
                clase = Nothing
                nNumeroCaracter = InStrRev(sFormulario, ".")
                If nNumeroCaracter > 0 Then
                    strEnsamblado = Mid(sFormulario, 1, nNumeroCaracter - 1)
                    strClase = Mid(sFormulario, nNumeroCaracter + 1, sFormulario.Length - nNumeroCaracter)
                    ensamblado = System.Reflection.Assembly.Load(strEnsamblado)
                Else
                    strClase = sFormulario
                    ensamblado = System.Reflection.Assembly.GetEntryAssembly()
                End If
                ' objeto is expected back from this call. If it is neither search-form type, the
                ' click does nothing further.
                CogerObjetosParaInvocacion(ensamblado, objeto, clase, strClase, Nothing)
                ' GalvaraFormBusqueda20 is tested first. Both branches do the same work on their
                ' own form type.
                Formulario20 = TryCast(objeto, GalvaraFormBusqueda20)
                Formulario1 = TryCast(objeto, GalvaraFormBusqueda)
                If Formulario20 IsNot Nothing Then
                    Formulario20.ModoSeleccion = True
                    Formulario20.ShowDialog()
                    ' The single selected record fills the finder. Each row of a multiple
                    ' selection is also added in Añadir mode, which skips owners already present
                    ' for the current type.
                    uxfndIntegrante.TextoTextBox = Formulario20.NombreRegistroSeleccionado
                    uxfndIntegrante.Valor = Formulario20.IdRegistroSeleccionado

                    If Formulario20.RegistrosSeleccionadosDataTable IsNot Nothing Then

                        For Each drRegistro As DataRow In Formulario20.RegistrosSeleccionadosDataTable.Rows

                            AñadirIntegrante(drRegistro.Item(Formulario20.NombreIdRegistro).ToString)

                        Next

                    End If

                ElseIf Formulario1 IsNot Nothing Then
                    Formulario1.ModoSeleccion = True
                    Formulario1.ShowDialog()
                    uxfndIntegrante.TextoTextBox = Formulario1.NombreRegistroSeleccionado
                    uxfndIntegrante.Valor = Formulario1.IdRegistroSeleccionado

                    If Formulario1.RegistrosSeleccionadosDataTable IsNot Nothing Then

                        For Each drRegistro As DataRow In Formulario1.RegistrosSeleccionadosDataTable.Rows

                            AñadirIntegrante(drRegistro.Item(Formulario1.NombreIdRegistro).ToString)

                        Next

                    End If

                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxfndIntegrante_ClickBoton]")
        End Try
    End Sub

#End Region

#Region " Nuevo "

    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try

            ' On failure the cursor is reset and nothing is written; the error provider marks the
            ' failing fields.
            If Not ValidacionLinea(eModo.Añadir) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLinea(eModo.Añadir)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub

#End Region

#Region " Modificar "

    Private Sub uxbtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificar.Click
        Try
            ' More than one selected grid row turns a modify into ModificarMultiple, which only
            ' sets the member type.
            If Not ValidacionLinea(If(esSeleccionMultiple(), eModo.ModificarMultiple, eModo.Modificar)) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLinea(If(esSeleccionMultiple(), eModo.ModificarMultiple, eModo.Modificar))

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnModificar_Click]")
        End Try
    End Sub

#End Region

#Region " Eliminar "

    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Dim dr As DataRow

        Try
            dr = CogeRegistroActual(uxgrd)
            If dr IsNot Nothing Then

                ' Delete removes a row that was added and not yet saved. An existing row stays in
                ' the table, marked as deleted, until changes are saved or accepted.
                dr.Delete()

            Else

                MsgBox("Seleccione un integrante.", MsgBoxStyle.Information, "Atención")

            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub

#End Region

#Region " Añadir/Modificar/Eliminar para múltiples "

    Private Function ValidacionLinea(ByVal modo As eModo) As Boolean
        Dim bComprobado As Boolean
        Dim drs() As DataRow
        Dim dr As DataRow

        Try

            bComprobado = True

            ' A multi-row modify only applies the member type, so the owner type and owner are not
            ' required.
            If modo <> eModo.ModificarMultiple Then

                If Not (uxcmbTipo.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                    Me.uxErrorProvider.SetError(uxcmbTipo, "Por favor, selecciona un tipo de integrante.")
                    bComprobado = False
                Else
                    Me.uxErrorProvider.SetError(uxcmbTipo, String.Empty)
                End If

                If Not (uxfndIntegrante.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                    Me.uxErrorProvider.SetError(uxfndIntegrante, "Por favor, selecciona un integrante.")
                    bComprobado = False
                Else
                    Me.uxErrorProvider.SetError(uxfndIntegrante, String.Empty)
                End If

                If bComprobado Then

                    ' The pair of owner type and owner must be unique among current rows; rows
                    ' marked deleted are not returned by Select. Example: with a row for type 3
                    ' and owner 15 already present, adding 3/15 fails. Modifying to 3/15 passes
                    ' only when that row is the grid's current row, compared by
                    ' IdMatrizArchivoIntegrante with null read as 0.
                    drs = Me.myDataTableIntegrantes.Select("IdTipoPropietario=" & CStr(uxcmbTipo.Valor) & " AND IdPropietario=" & CStr(uxfndIntegrante.Valor))

                    If drs.Length > 0 Then

                        dr = CogeRegistroActual(uxgrd)

                        If modo = eModo.Añadir OrElse CInt(IsNull(drs(0)("IdMatrizArchivoIntegrante"), 0)) <> CInt(IsNull(dr("IdMatrizArchivoIntegrante"), 0)) Then
                            Me.uxErrorProvider.SetError(uxfndIntegrante, "Atención, el valor ya existe en la tabla.")
                            bComprobado = False
                        Else
                            Me.uxErrorProvider.SetError(uxfndIntegrante, String.Empty)
                        End If

                    End If

                End If

            End If

            Return bComprobado

        Catch ex As Exception
            Log(ex, Me, True, "[ValidacionLinea]")
            Return False
        End Try

    End Function

    Private Sub GuardarDatosLinea(ByVal modo As eModo)
        Dim dr As DataRow

        If modo = eModo.ModificarMultiple Then

            ' Only the member-type id and its display text are copied to each selected row; the
            ' owner columns stay as they are.
            For Each dr In CogeListaRegistrosSeleccionados(Me.uxgrd)

                dr(Me.uxColumnIdMatrizArchivoTipoIntegrante.DataPropertyName) = uxcmbTipoIntegrante.Valor
                dr(Me.uxColumnTipoIntegrante.DataPropertyName) = uxcmbTipoIntegrante.ComboBox.Text

            Next

        Else
            ' A single-row add or modify uses the same routine as the search-form selections, with
            ' the owner id passed as text.
            AñadirIntegrante(uxfndIntegrante.Valor.ToString, modo)
        End If
    End Sub

    ''' <summary>
    ''' Clears the owner finder and the member type but keeps the owner-type combo.
    ''' </summary>
    Private Sub BorrarDatosLinea()

        Try
            uxfndIntegrante.BorrarValor()
            PonerValor(DBNull.Value, uxcmbTipoIntegrante)
        Catch ex As Exception
            Log(ex, Me, True, "[BorrarDatosLinea]")
        End Try

    End Sub

    Private Sub AñadirIntegrante(ByVal Id As String, Optional ByVal modo As eModo = eModo.Añadir)
        Dim dr As DataRow
        Dim drA As DataRow
        Dim drB As DataRow

        Try

            Try

                Me.Cursor = Cursors.WaitCursor

                ' In Modificar the duplicate test is skipped because ValidacionLinea already made
                ' it. In Añadir, an owner already present for the current type is ignored without
                ' a message.
                If modo = eModo.Modificar OrElse Me.myDataTableIntegrantes.Select("IdTipoPropietario=" & CStr(uxcmbTipo.Valor) & " AND IdPropietario=" & Id).Length = 0 Then

                    drA = CogeRegistroActual(uxcmbTipo.ComboBox)

                    ' Fetches the owner with the type's select procedure, filtered on its id
                    ' column, to get the display name. If no row comes back, nothing is written.
                    dr = Datos.SelectRegistro(drA("ProcedimientoSelect").ToString, drA("RegistroId").ToString, Id)

                    If dr IsNot Nothing Then

                        ' A modify rewrites the grid's current row in place. That marks an
                        ' unchanged row as modified and leaves an added row as added.
                        If modo <> eModo.Añadir Then
                            drB = CogeRegistroActual(uxgrd)
                        Else
                            drB = Me.myDataTableIntegrantes.NewRow()
                        End If

                        drB(Me.uxColumnIdMatrizArchivo.DataPropertyName) = IdMatrizArchivo
                        drB(Me.uxColumnIdTipoPropietario.DataPropertyName) = uxcmbTipo.Valor
                        drB(Me.uxColumnTipoPropietario.DataPropertyName) = uxcmbTipo.ComboBox.Text
                        drB(Me.uxColumnIdPropietario.DataPropertyName) = Id
                        drB(Me.uxColumnNombre.DataPropertyName) = dr(drA("RegistroMostrar").ToString)
                        ' DesactivarAviso is reset to 0 on every add or modify, and Baja is not
                        ' touched.
                        drB(Me.uxColumnDesactivarAviso.DataPropertyName) = 0
                        drB(Me.uxColumnIdMatrizArchivoTipoIntegrante.DataPropertyName) = uxcmbTipoIntegrante.Valor
                        drB(Me.uxColumnTipoIntegrante.DataPropertyName) = uxcmbTipoIntegrante.ComboBox.Text

                        ' NewRow does not attach the row, so only a new row has to be added to the
                        ' table here.
                        If modo = eModo.Añadir Then
                            Me.myDataTableIntegrantes.Rows.Add(drB)
                        End If

                    End If

                End If

            Catch ex As Exception
                Log(ex, Me, True, "[AñadirIntegrantes]")
            End Try

        Finally
            ' Restores the cursor on every path, including after the inner catch has logged an
            ' error.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region " Grid "

    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Dim dr As DataRow
        Try
            If e.RowIndex >= 0 Then
                ' A click in the Baja column toggles the flag on the current row: null or 0
                ' becomes 1, and any other value becomes 0.
                If e.ColumnIndex = Me.uxColumnBaja.Index Then

                    dr = CogeRegistroActual(uxgrd)

                    dr("Baja") = CInt(If(CInt(IsNull(dr("Baja"), 0)) <> 0, 0, 1))

                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_CellContentClick]")
        End Try
    End Sub

    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Dim dr As DataRow

        Try

            ' With several rows selected, the editor is cleared and the owner finder disabled,
            ' because only the member type can be applied to all of them.
            If esSeleccionMultiple() Then
                BorrarDatosLinea()
                uxfndIntegrante.Enabled = False
            Else

                uxfndIntegrante.Enabled = True

                dr = CogeRegistroActual(uxgrd)

                If dr IsNot Nothing Then

                    ' The owner type is set before the owner because the uxcmbTipo change handler
                    ' clears uxfndIntegrante.
                    PonerValor(dr("IdTipoPropietario"), uxcmbTipo)

                    PonerValor(dr("IdPropietario"), dr("Propietario"), uxfndIntegrante)

                    PonerValor(dr("IdMatrizArchivoTipoIntegrante"), uxcmbTipoIntegrante)

                Else

                    BorrarDatosLinea()

                End If

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_SelectionChanged]")
        End Try
    End Sub

    Private Function esSeleccionMultiple() As Boolean
        Dim dataRows As List(Of DataRow)

        dataRows = CogeListaRegistrosSeleccionados(uxgrd)

        ' A Nothing list, or a list with zero or one row, counts as a single selection.
        If dataRows IsNot Nothing AndAlso dataRows.Count > 1 Then
            Return True
        End If

        Return False
    End Function

#End Region

End Class
