' Handles editing of the lines of an accounting entry. A line editor holds the account, contra
' account, description, debit and credit; it is validated and then either appended as a new row to
' myDataTableLineasAsiento or written into the grid's current row. Selecting a grid row loads that
' row back into the editor. The flags bLineaModificada, iFilaSeleccionada, bCargando,
' bCambiandoDeFila and bGuardando are shared with the rest of the form and decide when a row
' change must ask before discarding unsaved edits. After each add, modify or delete the editor is
' cleared, CalcularTotal runs and ActualizarNumeroOrden renumbers the lines. Account lookups are
' filtered by the selected company and fiscal year.
Imports System.ComponentModel
Imports Recursos
Imports Recursos.Comun

Partial Public Class ContabilidadAsientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Variables"

#End Region

#Region "Sociedad"

#Region "Combo Tipo de Diario"

    ''' <summary>
    ''' The parameters are rebuilt on every data request, so the journal-type list always follows
    ''' the fiscal year selected at that moment. The year value passes through
    ''' Comun.Datos.IsNullOrNothing with 0 as the fallback.
    ''' </summary>
    Private Sub uxcmbTipoDiario_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoDiario.DatosNecesitados
        Try
            ' Limpiar parámetros cacheados del combo
            Me.uxcmbTipoDiario.ParametrosSelect.Parametros.Clear()

            ' Añadir parámetros de filtro del ejercicio
            Me.uxcmbTipoDiario.ParametrosSelect.Parametros.Add("@IdEjercicio", Comun.Datos.IsNullOrNothing(Me.uxcmbEjercicio.Valor, 0))

            ' Carga el combobox con los parámetros de filtro
            Me.uxcmbTipoDiario.CargaDatosAhora()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#End Region

#Region "Boton de Linea"

    ''' <summary>
    ''' On a failed validation the editor is left as it is, so the error-provider marks set by
    ''' ValidacionLineas stay visible next to the bad fields. The key handlers also reach this
    ''' method with a KeyEventArgs as e.
    ''' </summary>
    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            If Not ValidacionLineas() Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GuardarDatosLinea(TipoAccionLinea.Nuevo)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same validation as adding, but GuardarDatosLinea then writes into the grid's
    ''' current row. If there is no current row, nothing is written, yet the editor is still
    ''' cleared.
    ''' </summary>
    Private Sub uxbtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificar.Click
        Try
            If Not ValidacionLineas() Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GuardarDatosLinea(TipoAccionLinea.Modificar)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key in the grid also reaches this method. After the removal the editor is
    ''' emptied, totals are recomputed and the remaining lines are renumbered, so the order numbers
    ''' have no gap.
    ''' </summary>
    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click

        Try
            Dim myRow As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else
                If MsgBox("¿Confirma la eliminación de la línea seleccionada?", _
                          MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                    Comun.ControlUX.EliminarRegistro(uxgrd)
                    RestablecerDatosLinea()
                    CalcularTotal()
                    ActualizarNumeroOrden()
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try


    End Sub

    ''' <summary>
    ''' Clears the account, contra account and amounts; the description field is not touched here.
    ''' </summary>
    Private Sub RestablecerDatosLinea()

        Try
            Me.uxfndCuentaContable.TextoTextBox = ""
            Me.uxfndCuentaContable.Valor = 0
            Me.uxfndContrapartida.TextoTextBox = ""
            Me.uxfndContrapartida.Valor = 0
            Me.uxnudDebe.Valor = 0
            Me.uxnudHaber.Valor = 0
            ' The flag is cleared only after the assignments above, so any change handlers those
            ' assignments raise, which set bLineaModificada to True, cannot leave the line marked
            ' as modified.
            bLineaModificada = False
            ' A value of -1 means there is no remembered row, so the "No" branch of
            ' uxgrd_SelectionChanged clears the current cell instead of returning to a row.
            iFilaSeleccionada = -1
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a DataRow from the editor: a fresh row for Nuevo, or the grid's current row, edited in
    ''' place, for Modificar. Only a new row is added to the table, and only after it has been
    ''' filled. The method ends by clearing the editor, recomputing totals and renumbering.
    ''' </summary>
    Private Sub GuardarDatosLinea(ByVal myTipoAccionLinea As TipoAccionLinea)

        Try

            ' Generamos el rowsDatos
            Dim myRow As DataRow
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                myRow = myDataTableLineasAsiento.NewRow
                myRow.Item("IdAsientoLinea") = 0
                ' This order number is provisional; for example, with 3 rows in the grid the new
                ' line gets 4. ActualizarNumeroOrden at the end renumbers by grid position anyway.
                myRow.Item("NumeroOrden") = uxgrd.RowCount + 1
            ElseIf myTipoAccionLinea = TipoAccionLinea.Modificar Then
                myRow = Comun.ControlUX.CogeRegistroActual(uxgrd)
            Else
                myRow = Nothing
            End If

            ' Guardamos los datos en el rowDatos
            If Not myRow Is Nothing Then
                myRow.Item("IdAsiento") = Id
                myRow.Item("IdCuentaContable") = uxfndCuentaContable.Valor
                If uxfndContrapartida.Valor > 0 Then
                    myRow.Item("IdCuentaContableContrapartida") = uxfndContrapartida.Valor
                Else
                    myRow.Item("IdCuentaContableContrapartida") = System.DBNull.Value
                End If
                myRow.Item("CodigoNombreCuentaCotable") = uxfndCuentaContable.TextoTextBox
                myRow.Item("CodigoNombreCuentaCotableContrapartida") = uxfndContrapartida.TextoTextBox
                myRow.Item("Descripcion") = uxfndDescripcionLinea.TextoTextBox
                myRow.Item("Debe") = uxnudDebe.Valor
                myRow.Item("Haber") = uxnudHaber.Valor
            End If

            ' Clearing the flags before Rows.Add means that if adding the row changes the grid
            ' selection, uxgrd_SelectionChanged loads the row instead of asking about unsaved
            ' changes.
            bLineaModificada = False
            iFilaSeleccionada = -1

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                myDataTableLineasAsiento.Rows.Add(myRow)
            End If

            RestablecerDatosLinea()

            CalcularTotal()
            ActualizarNumeroOrden()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected grid row into the editor; it does nothing while bCargando is set or when
    ''' there is no current row.
    ''' </summary>
    Private Sub CargarDatosLinea()

        Try

            If bCargando Then Exit Sub

            Dim rowLinea As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)

            If rowLinea Is Nothing Then Exit Sub

            ' Cargar datos
            uxfndDescripcionLinea.TextoTextBox = "" & CStr(Comun.Datos.IsNullOrNothing(rowLinea.Item("Descripcion"), ""))

            ' The id and the display text are set together, so the finder shows the code and name
            ' without a new lookup.
            Comun.ControlUX.PonerValor(rowLinea.Item("IdCuentaContable"), rowLinea.Item("CodigoNombreCuentaCotable"), Me.uxfndCuentaContable)
            Comun.ControlUX.PonerValor(rowLinea.Item("IdCuentaContableContrapartida"), rowLinea.Item("CodigoNombreCuentaCotableContrapartida"), Me.uxfndContrapartida)

            Comun.ControlUX.PonerValor(rowLinea.Item("Debe"), Me.uxnudDebe)
            Comun.ControlUX.PonerValor(rowLinea.Item("Haber"), Me.uxnudHaber)

            ' The assignments above raise the change handlers that mark the line as modified, so
            ' the flag is reset last; without this, every row change would trigger the
            ' unsaved-changes prompt.
            bLineaModificada = False
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' All three checks always run, without stopping at the first failure, so every invalid field
    ''' gets its mark and every valid field has its mark cleared. Debit and credit both at 0 passes;
    ''' only both nonzero fails. Any exception returns False.
    ''' </summary>
    Private Function ValidacionLineas() As Boolean

        Try

            ValidacionLineas = True

            If String.IsNullOrEmpty(Me.uxfndDescripcionLinea.TextoTextBox.Trim) Then
                Me.uxErrorProvider.SetError(Me.uxfndDescripcionLinea, "Por favor, introduzca la descripción.")
                ValidacionLineas = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndDescripcionLinea, String.Empty)
            End If

            ' An account id of 0 is treated as no account selected.
            If CInt(Comun.Datos.IsNullOrNothing(Me.uxfndCuentaContable.Valor, 0)) = 0 Then
                Me.uxErrorProvider.SetError(Me.uxfndCuentaContable, "Por favor, seleccione la cuenta contable.")
                ValidacionLineas = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndCuentaContable, String.Empty)
            End If

            If Me.uxnudDebe.Valor <> 0 And Me.uxnudHaber.Valor <> 0 Then
                Me.uxErrorProvider.SetError(Me.uxnudDebe, "No puede introducir debe y haber en el mismo apunte.")
                ValidacionLineas = False
            Else
                Me.uxErrorProvider.SetError(Me.uxnudDebe, String.Empty)
            End If


        Catch ex As Exception
            ValidacionLineas = False
            ControlErrores.Log(ex, Me)
        End Try

    End Function

    ''' <summary>
    ''' Moving a line is delegated to Comun.ControlUX.SubirRegistro, passing the order column and
    ''' ascending direction; totals and renumbering are not called here.
    ''' </summary>
    Private Sub uxbtnSubir_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnSubir.Click

        Try

            Comun.ControlUX.SubirRegistro(uxgrd, "uxColumnNumeroOrden", ListSortDirection.Ascending)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnBajar_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnBajar.Click

        Try

            Comun.ControlUX.BajarRegistro(uxgrd, "uxColumnNumeroOrden", ListSortDirection.Ascending)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub ActualizarNumeroOrden()

        Try

            Dim iNumeroOrden As Integer = 0
            Dim myRow As DataRow
            For Each myRowView As DataGridViewRow In uxgrd.Rows
                myRow = Comun.ControlUX.CogeRegistro(myRowView)
                If myRow.RowState <> DataRowState.Deleted Then
                    iNumeroOrden = iNumeroOrden + 1
                    ' Writing only when the number differs leaves rows that are already in place
                    ' untouched.
                    If CInt(myRow.Item("NumeroOrden")) <> iNumeroOrden Then
                        myRow.Item("NumeroOrden") = iNumeroOrden
                    End If
                End If
            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

#Region "Conceptos"

    ''' <summary>
    ''' Each click assigns a new concepts search form as the finder's linked control.
    ''' </summary>
    Private Sub uxfndDescripcionLinea_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndDescripcionLinea.ClickBoton
        Dim formBusqueda As New ContabilidadAsientosConceptosForm
        Try
            Me.uxfndDescripcionLinea.ControlEnlazado = formBusqueda
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndDescripcionLinea_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndDescripcionLinea.DatosNecesitados
        Try

            Me.uxfndDescripcionLinea.CargaDatos()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Typing in the description marks the line as modified, so a later row change in the grid asks
    ''' before discarding it.
    ''' </summary>
    Private Sub uxfndDescripcionLinea_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndDescripcionLinea.TextChangedTextBox
        Try

            bLineaModificada = True

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a larger editor prefilled with the description, also used as its title, and with the
    ''' same MaxLength, so the returned text fits the field. The text is copied back after
    ''' ShowDialog, whatever way the dialog was closed.
    ''' </summary>
    Private Sub uxbtnAmpliarDescripcion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAmpliarDescripcion.Click
        Dim formAmpliarTexto As New Recursos.AmpliarTextoForm
        Try
            formAmpliarTexto.Text = Me.uxfndDescripcionLinea.TextoTextBox
            formAmpliarTexto.Texto = Me.uxfndDescripcionLinea.TextoTextBox
            formAmpliarTexto.UtilizarControlOrtografico = True
            formAmpliarTexto.MaxLength = Me.uxfndDescripcionLinea.MaxLength
            formAmpliarTexto.ShowDialog()
            Me.uxfndDescripcionLinea.TextoTextBox = formAmpliarTexto.Texto
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        Finally
            formAmpliarTexto.Dispose()
        End Try
    End Sub

#End Region

    Private Sub uxbtnRestablecerDatosLinea_Click(sender As Object, e As System.EventArgs) Handles uxbtnRestablecerDatosLinea.Click
        Try
            RestablecerDatosLinea()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region "Cuenta Contable"

    ''' <summary>
    ''' The company and year are passed to the search form only when their combos have a current
    ''' record; otherwise the form's own values stay.
    ''' </summary>
    Private Sub uxfndCuentaContable_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCuentaContable.ClickBoton
        Dim formBusqueda As New ContabilidadCuentasContablesForm
        Try

            If Comun.ControlUX.CogeRegistroActual(uxcmbSociedad.ComboBox) IsNot Nothing Then
                formBusqueda.IdSociedad = CInt(uxcmbSociedad.Valor)
            End If
            If Comun.ControlUX.CogeRegistroActual(uxcmbEjercicio.ComboBox) IsNot Nothing Then
                formBusqueda.IdEjercicio = CInt(uxcmbEjercicio.Valor)
            End If

            Me.uxfndCuentaContable.ControlEnlazado = formBusqueda
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndCuentaContable_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCuentaContable.DatosNecesitados
        Try
            ' Limpiar parámetros cacheados del buscador
            Me.uxfndCuentaContable.ParametrosSelect.Parametros.Clear()

            ' Añadir parámetros de filtro de sociedad y ejercicio
            Me.uxfndCuentaContable.ParametrosSelect.Parametros.Add("@IdSociedad", CInt(uxcmbSociedad.Valor))
            Me.uxfndCuentaContable.ParametrosSelect.Parametros.Add("@IdEjercicio", CInt(uxcmbEjercicio.Valor))

            ' Carga el buscador con los parámetros de filtro
            Me.uxfndCuentaContable.CargaDatos()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Contrapartida"

    Private Sub uxfndContrapartida_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndContrapartida.ClickBoton
        Dim formBusqueda As New ContabilidadCuentasContablesForm
        Try

            If Comun.ControlUX.CogeRegistroActual(uxcmbSociedad.ComboBox) IsNot Nothing Then
                formBusqueda.IdSociedad = CInt(uxcmbSociedad.Valor)
            End If
            If Comun.ControlUX.CogeRegistroActual(uxcmbEjercicio.ComboBox) IsNot Nothing Then
                formBusqueda.IdEjercicio = CInt(uxcmbEjercicio.Valor)
            End If

            Me.uxfndContrapartida.ControlEnlazado = formBusqueda
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same filtering as the main account finder, so the contra account comes from the same company
    ''' and year.
    ''' </summary>
    Private Sub uxfndContrapartida_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndContrapartida.DatosNecesitados
        Try

            ' Limpiar parámetros cacheados del buscador
            Me.uxfndContrapartida.ParametrosSelect.Parametros.Clear()

            ' Añadir parámetros de filtro de sociedad y ejercicio
            Me.uxfndContrapartida.ParametrosSelect.Parametros.Add("@IdSociedad", CInt(uxcmbSociedad.Valor))
            Me.uxfndContrapartida.ParametrosSelect.Parametros.Add("@IdEjercicio", CInt(uxcmbEjercicio.Valor))

            ' Carga el buscador con los parámetros de filtro
            Me.uxfndContrapartida.CargaDatos()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Choosing an account marks the line as modified.
    ''' </summary>
    Private Sub uxfndCuentaContable_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCuentaContable.IdSeleccionadoCambiado
        Try
            bLineaModificada = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndContrapartida_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndContrapartida.IdSeleccionadoCambiado
        Try
            bLineaModificada = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Changes to either amount mark the line as modified, the same as the finder and description
    ''' handlers.
    ''' </summary>
    Private Sub uxnudDebe_ValueChanged(sender As Object, e As System.EventArgs) Handles uxnudDebe.ValueChanged
        Try
            bLineaModificada = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxnudHaber_ValueChanged(sender As Object, e As System.EventArgs) Handles uxnudHaber.ValueChanged
        Try
            bLineaModificada = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region "Tecla Acceso Rapido"

    ''' <summary>
    ''' Insert pressed on the form behaves like the Add button, including validation.
    ''' </summary>
    Private Sub ContabilidadAsientosModiForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Insert Then
                uxbtnAñadir_Click(sender, e)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "DataGrid"

    ''' <summary>
    ''' Only the debit, credit and description cells can be edited directly in the grid; editing any
    ''' other cell is cancelled. These edits go straight into the row without ValidacionLineas.
    ''' </summary>
    Private Sub uxgrd_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrd.CellBeginEdit
        Try

            ' Condiciones para poder modificar la celda
            If CType(sender, DataGridView).CurrentCell.ColumnIndex <> Me.uxColumnDebe.Index And _
               CType(sender, DataGridView).CurrentCell.ColumnIndex <> Me.uxColumnHaber.Index And _
               CType(sender, DataGridView).CurrentCell.ColumnIndex <> Me.uxColumnDescripcion.Index Then e.Cancel = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Totals are recomputed after each in-grid edit, because amounts can change here without going
    ''' through GuardarDatosLinea.
    ''' </summary>
    Private Sub uxgrd_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellEndEdit
        Try

            CalcularTotal()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a message in place of the grid's default data-error handling; the event arguments are
    ''' left unchanged.
    ''' </summary>
    Private Sub uxgrd_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles uxgrd.DataError
        Try
            MsgBox("El valor introducido es incorrecto.", MsgBoxStyle.Information, "Error")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Delete and Insert in the grid go through the same handlers as the buttons, with their
    ''' confirmation and validation.
    ''' </summary>
    Private Sub uxgrd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uxgrd.KeyDown
        Try

            If e.KeyCode = Keys.Delete Then
                uxbtnEliminar_Click(sender, e)
            End If

            If e.KeyCode = Keys.Insert Then
                uxbtnAñadir_Click(sender, e)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Skips work while loading, saving, reverting a selection or when there is no current row.
    ''' With no pending edits, the new row is remembered and loaded. With pending edits, the user
    ''' chooses between loading the new row and returning to the previous one.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Try

            If bCargando Then Exit Sub
            If uxgrd.CurrentRow Is Nothing Then Exit Sub
            If bCambiandoDeFila Then Exit Sub
            If bGuardando Then Exit Sub

            If bLineaModificada Then

                If MsgBox("Ha modificado la línea y no ha guardado los datos. ¿Desea continuar y perder dichos cambios?", MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then

                    iFilaSeleccionada = uxgrd.CurrentRow.Index
                    CargarDatosLinea()

                Else

                    bCambiandoDeFila = True
                    If iFilaSeleccionada >= 0 Then
                        uxgrd.CurrentCell = uxgrd.Rows(iFilaSeleccionada).Cells(uxColumnNumeroOrden.Name)
                    Else
                        uxgrd.CurrentCell = Nothing
                    End If
                    bCambiandoDeFila = False

                End If

            Else

                iFilaSeleccionada = uxgrd.CurrentRow.Index
                CargarDatosLinea()

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
