' Lets the user assign marker values to a group of owners of one owner type, changing a table of
' assignments in memory until it is saved. CargarDatos reads the owner type's configuration
' (select procedure, parameter name, ID and description columns) into the s* fields and loads the
' existing assignments for the given owners. CargarControles then uses those fields to fill the
' owner grid and the marker combo. Selecting owners refreshes the assignments grid, choosing a
' marker reloads the value combo, and choosing a value sets the color swatch that assignments
' copy. The assign and unassign buttons only add, change or delete rows of Me.DataTable, and
' GuardarOtrosDatos writes those changes through insert, update and delete procedures.
Imports Recursos.Comun

Public Class MarcadoresAsignacionAvanzadaForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Declaraciones"

    ''' <summary>
    ''' Rows selected last in the owner grid, copied again on each selection change; it stays
    ''' Nothing until the first selection, which the assign, unassign and refresh routines check
    ''' for.
    ''' </summary>
    Private myDataTablePropietariosSeleccionados As New DataTable

    ''' <summary>
    ''' Owner-type settings read in CargarDatos: the procedure and parameter that list the owners,
    ''' and the names of their description and ID columns. They stay Nothing until then, so
    ''' CargarControles, CargaGridMarcadores and DevuelveIdPropietario depend on CargarDatos having
    ''' run first.
    ''' </summary>
    Private sProcSelect As String
    Private sParametroIds As String
    Private sCampoDescripcion As String
    Private sCampoID As String


    ''' <summary>
    ''' Marker type being edited; it filters the assignment query and the marker combo, and it names
    ''' the combo's label in PostInicializacion.
    ''' </summary>
    Private _IdTipoMarcador As Int32
    Public Property IdTipoMarcador() As Int32
        Get
            Return _IdTipoMarcador
        End Get
        Set(ByVal value As Int32)
            _IdTipoMarcador = value
        End Set
    End Property

    Private _IdTipoPropietario As Int32
    Public Property IdTipoPropietario() As Int32
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Int32)
            _IdTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Owners to work on, given by the caller; its sCampoID column supplies the ID list for both
    ''' the assignment query and the owner grid query, and CargarControles skips the owner grid when
    ''' it is Nothing.
    ''' </summary>
    Private _DataTablePropietarios As DataTable
    Public Property DataTablePropietarios() As DataTable
        Get
            Return _DataTablePropietarios
        End Get
        Set(ByVal value As DataTable)
            _DataTablePropietarios = value
        End Set
    End Property

    Private _NombreIconoFormulario As String
    Public Property NombreIconoFormulario() As String
        Get
            Return _NombreIconoFormulario
        End Get
        Set(ByVal value As String)
            _NombreIconoFormulario = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()

        Me.Tag = Me.NombreIconoFormulario

    End Sub

    Public Overrides Function CargarDatos() As DataTable

        Try

            ' The owner type row tells which procedure lists this kind of owner and which columns
            ' hold its ID and description; if no row comes back the fields stay unset.
            Dim DtRegistro As DataRow = Datos.SelectRegistro("up_mc_TipoPropietario_Select", "@IdTipoPropietario", Me.IdTipoPropietario)

            If (Not DtRegistro Is Nothing) Then
                Me.sProcSelect = DtRegistro("ProcedimientoSelect").ToString
                Me.sParametroIds = DtRegistro("ParametroIds").ToString
                Me.sCampoDescripcion = DtRegistro("CampoDescripcion").ToString
                Me.sCampoID = DtRegistro("CampoID").ToString
            End If

            Dim gpCargar As New Datos.GestorParametros
            gpCargar.Add("@IdTipoMarcador", Me.IdTipoMarcador)
            gpCargar.Add("@IdTipoPropietario", Me.IdTipoPropietario)
            ' IDs are joined from the owner table's sCampoID column with commas, e.g. owners 5, 7
            ' and 9 give "5,7,9", so the query can be limited to these owners.
            gpCargar.Add("@IdCadenaPropietarios", Datos.CogeCadenaValores(Me.DataTablePropietarios, Me.sCampoID, ","c))

            Dim DtRes As DataTable = Datos.Select("up_mc_Marca_Select", gpCargar)

            ' A Nothing result becomes an empty table, so the caller always receives a table.
            If (Not DtRes Is Nothing) Then
                Return DtRes
            Else
                Return New DataTable
            End If
        Catch ex As Exception
            ' Any failure is logged and returns an empty table, so the form opens with no
            ' assignments.
            ControlErrores.Log(ex, Me, True, "[CargarDatos]")
            Return New DataTable
        End Try
    End Function

    Public Overrides Sub CargarControles()

        Try


            If (Not Me.DataTablePropietarios Is Nothing) Then

                ' The same ID list is passed to the configured select procedure, whose single
                ' parameter name also comes from configuration.
                Dim DtResPropietarios As DataTable = Datos.Select(Me.sProcSelect, Me.sParametroIds, Datos.CogeCadenaValores(Me.DataTablePropietarios, Me.sCampoID, ","c))

                If Not DtResPropietarios Is Nothing Then

                    ' Binding the fixed grid columns to column names read from configuration lets
                    ' one layout show any owner type.
                    Me.uxgrdPropietarios.Columns("uxColumnId").DataPropertyName = Me.sCampoID
                    Me.uxgrdPropietarios.Columns("uxColumnDescripcion").DataPropertyName = Me.sCampoDescripcion

                    ControlUX.CargaGrid(DtResPropietarios, Me.uxgrdPropietarios, True, ControlUX.MetodoFormato.Automatico)

                End If

            End If

            ' The marker combo is filtered by marker type and owner type, then loaded explicitly.
            Me.uxcmbMarcador.ParametrosSelect.Parametros("@IdTipoMarcador").Value = Me.IdTipoMarcador
            Me.uxcmbMarcador.ParametrosSelect.Parametros("@IdTipoPropietario").Value = Me.IdTipoPropietario

            Me.uxcmbMarcador.CargaDatosAhora()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CargarControles]")
        End Try

    End Sub

    Public Overrides Sub PostInicializacion()

        Try
            ' Titles the marker combo's label with the marker type's name; a failure is only
            ' logged and leaves the label unchanged.
            Dim DtRegistro As DataRow = Datos.SelectRegistro("up_mc_TipoMarcador_Select", "@IdTipoMarcador", Me.IdTipoMarcador)
            If (Not DtRegistro Is Nothing) Then
                Me.uxcmbMarcador.Label.Text = DtRegistro("Nombre").ToString
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    Private Sub uxgrdPropietarios_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdPropietarios.SelectionChanged

        Try
            ' The selection is copied into a table that the assign and unassign buttons iterate
            ' later.
            Me.myDataTablePropietariosSeleccionados = ControlUX.CogeDataTableRegistrosSeleccionados(Me.uxgrdPropietarios)

            CargaGridMarcadores()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdPropietarios_SelectionChanged]")
        End Try

    End Sub

    Private Sub uxcmbMarcador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbMarcador.SelectedValueChanged

        Try

            ' Each marker has its own list of values, so changing the marker reloads the value
            ' combo for it.
            Me.uxcmbValor.ParametrosSelect.Parametros("@IdMarcador").Value = CInt(Me.uxcmbMarcador.Valor)
            Me.uxcmbValor.CargaDatosAhora()


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbMarcador_SelectedValueChanged]")
        End Try

    End Sub

    Private Sub uxcmbValor_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbValor.SelectedValueChanged

        Try
            ' Reset to the plain control color first, so a value with no matching row shows no
            ' color.
            Me.uxpctColor.BackColor = Color.FromKnownColor(KnownColor.Control)

            Dim dtMarcadoresValor As DataTable = CType(Me.uxcmbValor.ComboBox.DataSource, DataTable)

            If Not (dtMarcadoresValor Is Nothing) Then
                ' The value's row in the combo's own data source holds its color as an ARGB
                ' integer; this swatch color is what Asignar stores in new and updated rows.
                Dim myRowMarcador As DataRow = Datos.CompruebaValorRegistro(dtMarcadoresValor, "IdMarcadorValor", CStr(Me.uxcmbValor.Valor))

                If (Not myRowMarcador Is Nothing) Then
                    Me.uxpctColor.BackColor = Color.FromArgb(CInt(myRowMarcador("Color")))
                End If
            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbValor_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxgrdMarcadores_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdMarcadores.SelectionChanged

        Try
            Dim myMarcador As DataRow = ControlUX.CogeRegistroActual(Me.uxgrdMarcadores)
            If (Not myMarcador Is Nothing) Then
                ' Fills the editors from the selected assignment so it can be changed and
                ' reassigned; the marker is set before the value because the value list depends on
                ' the chosen marker.
                Me.uxcmbMarcador.Valor = CInt(myMarcador("IdMarcador"))
                Me.uxcmbValor.Valor = CInt(myMarcador("IdMarcadorValor"))
                Me.uxtxtObservaciones.Valor = CStr(Datos.IsNullOrNothing(myMarcador("Observaciones"), String.Empty))
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdMarcadores_SelectionChanged]")
        End Try
    End Sub

    Private Sub uxbtnAsignar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAsignar.Click

        Try

            ' A value must be chosen; a selection table with no rows passes the check, assigns
            ' nothing, and the refresh that follows then does nothing.
            If (Not Me.myDataTablePropietariosSeleccionados Is Nothing) AndAlso (Me.uxcmbValor.ComboBox.SelectedIndex >= 0) Then

                For Each myRow As DataRow In Me.myDataTablePropietariosSeleccionados.Rows
                    Me.Asignar(Me.DevuelveIdPropietario(myRow))
                Next

                CargaGridMarcadores()

            Else
                MessageBox.Show("Debe seleccionar al menos un valor para asignar al registro.", "Asignar valor", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAsignar_Click]")
        End Try

    End Sub

    Private Sub uxbtnAsignarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAsignarTodos.Click
        Try

            If (Me.uxcmbValor.ComboBox.SelectedIndex >= 0) Then


                If MessageBox.Show("¿Desea asignar el valor a todos los registros?", "Asignar a todos", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' Goes through every owner loaded in the grid, not only the selected ones.
                    For Each myRow As DataRow In CType(Me.uxgrdPropietarios.DataSource, DataTable).Rows
                        Me.Asignar(Me.DevuelveIdPropietario(myRow))
                    Next


                    CargaGridMarcadores()
                End If


            Else
                MessageBox.Show("Debe seleccionar al menos un valor para asignar al registro.", "Asignar a todos", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAsignarTodos_Click]")
        End Try
    End Sub

    Private Sub uxbtnDesasignar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnDesasignar.Click

        Try

            ' Both the owner selection and the selected assignments must be present; on success
            ' Exit Sub skips the warning below, which every failed check reaches.
            If (Not Me.myDataTablePropietariosSeleccionados Is Nothing) Then

                Dim myMarcadoresValores As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(Me.uxgrdMarcadores)

                If (Not myMarcadoresValores Is Nothing) Then


                    For Each myRow As DataRow In Me.myDataTablePropietariosSeleccionados.Rows

                        ' Each selected owner loses the values listed from the assignments grid.
                        Me.Desasignar(Me.DevuelveIdPropietario(myRow))
                    Next

                    CargaGridMarcadores()
                    Exit Sub
                End If

            End If

            MessageBox.Show("Debe seleccionar al menos un valor de la tabla para desasignar del registro.", "Desasignar valor", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnDesasignar_Click]")
        End Try
    End Sub


    Private Sub uxbtnDesasignarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnDesasignarTodos.Click

        Try

            Dim myMarcadoresValores As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(Me.uxgrdMarcadores)

            If (Not myMarcadoresValores Is Nothing) Then

                If MessageBox.Show("¿Desea desasignar el valor a todos los registros?", "Desasignar a todos", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Me.Desasignar(0, True)

                    CargaGridMarcadores()
                End If
            Else
                MessageBox.Show("Debe seleccionar al menos un valor de la tabla para desasignar a todos los registros.", "Desasignar a todos", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnDesasignarTodos_Click]")
        End Try
    End Sub

    Private Sub uxbtnEliminarAsignaciones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarAsignaciones.Click

        Try
            If MessageBox.Show("¿Desea desasignar todos los valor a todos los registros?", "Desasignar a todos", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Walks backwards because deleting a newly added row removes it from Rows, which
                ' would shift later indexes under a forward loop; other rows are only marked
                ' deleted, to be sent to the delete procedure.
                For i As Int32 = Me.DataTable.Rows.Count - 1 To 0 Step -1
                    Me.DataTable.Rows(i).Delete()
                Next

                CargaGridMarcadores()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminarAsignaciones_Click]")
        End Try

    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try

            ' The assignment handlers only change rows of Me.DataTable; here that table goes to
            ' GestorEnlaces with one procedure each for insert, update and delete and a mapping of
            ' columns to parameters.
            With New Datos.GestorEnlaces(Me.DataTable)

                .ProcedimientoInsert = "up_mc_Marca_Insert"
                .ProcedimientoUpdate = "up_mc_Marca_Update"
                .ProcedimientoDelete = "up_mc_Marca_Delete"

                ' IdMarca is the only mapping given the extra True flag.
                .Add("IdMarca", "@IdMarca", True)
                .Add("IdMarcadorValor", "@IdMarcadorValor")
                .Add("IdPropietario", "@IdPropietario")
                .Add("Observaciones", "@Observaciones")

                ' The current identity from the global declarations is added as an extra parameter
                ' beside the mapped columns.
                .ParametrosExtra.Add("IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

                .Actualiza()
            End With

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try

    End Sub

#Region "Rutinas"
    ''' <summary>
    ''' Shows in the assignments grid only the values that every selected owner shares. It copies
    ''' Me.DataTable filtered to the selected owner IDs, then for each row counts the copy's rows
    ''' with the same IdMarcadorValor; fewer than the number of selected owners means some owner
    ''' lacks it. E.g. with owners 5 and 7 selected, value 12 held by both gives 2 rows and stays,
    ''' while value 13 held only by 5 gives 1 row and is dropped. With no selected rows the grid
    ''' keeps its previous contents.
    ''' </summary>
    Private Sub CargaGridMarcadores()

        Try

            Dim dtMarcadores As New DataTable
            Dim dtMarcadoresPropietario As New DataTable
            Dim nTotalPropietarios As Int32
            Dim sIdPropietarios As String

            Dim ListaRegistro As New List(Of DataRow)

            If Not Me.myDataTablePropietariosSeleccionados Is Nothing Then
                nTotalPropietarios = Me.myDataTablePropietariosSeleccionados.Rows.Count

                If nTotalPropietarios > 0 Then

                    sIdPropietarios = Datos.CogeCadenaValores(Me.myDataTablePropietariosSeleccionados, Me.sCampoID, ","c)

                    Me.DataTable.DefaultView.RowFilter = "IdPropietario IN (" & sIdPropietarios & ")"
                    ' ToTable takes a copy, so the deletions below affect only the displayed table
                    ' and not the assignments that get saved.
                    dtMarcadores = Me.DataTable.DefaultView.ToTable

                    If dtMarcadores IsNot Nothing Then

                        For Each DrMarcador As DataRow In dtMarcadores.Rows

                            dtMarcadores.DefaultView.RowFilter = "IdMarcadorValor = '" & CStr(DrMarcador("IdMarcadorValor")) & "'"
                            dtMarcadoresPropietario = dtMarcadores.DefaultView.ToTable

                            If Not dtMarcadoresPropietario Is Nothing Then

                                If dtMarcadoresPropietario.Rows.Count < nTotalPropietarios Then
                                    ListaRegistro.Add(DrMarcador)

                                End If
                            End If
                        Next

                        ' Rows are deleted after the loop and not inside it, so the Rows
                        ' collection is not changed while it is being enumerated.
                        For Each DrMarcadorBorrar As DataRow In ListaRegistro
                            DrMarcadorBorrar.Delete()
                        Next

                        ' The per-value filter is cleared so the grid binds to every row left in
                        ' the copy.
                        dtMarcadores.DefaultView.RowFilter = String.Empty

                        ControlUX.CargaGrid(dtMarcadores, Me.uxgrdMarcadores, True, ControlUX.MetodoFormato.Automatico)
                        Me.PintaGrid()
                    End If

                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CargaGridMarcadores]")
        End Try
    End Sub

    ''' <summary>
    ''' Colors each row's color cell from the ARGB integer in its color value column, e.g. -65536
    ''' paints it red.
    ''' </summary>
    Private Sub PintaGrid()

        Try

            If Me.uxgrdMarcadores.DataSource Is Nothing Then Exit Sub

            ' Binding and layout are suspended while the cells are restyled, then resumed.
            Me.uxgrdMarcadores.BindingContext(Me.uxgrdMarcadores.DataSource).SuspendBinding()

            Me.uxgrdMarcadores.SuspendLayout()
            Dim nIdColor As Int32

            For Each myRow As DataGridViewRow In Me.uxgrdMarcadores.Rows
                nIdColor = CInt(myRow.Cells("uxColumnColorValor").Value)
                myRow.Cells("uxColumnColor").Style.BackColor = Color.FromArgb(nIdColor)

            Next

            Me.uxgrdMarcadores.BindingContext(Me.uxgrdMarcadores.DataSource).ResumeBinding()
            Me.uxgrdMarcadores.ResumeLayout()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PintaGrid]")
        End Try

    End Sub

    ''' <summary>
    ''' Keeps at most one assignment per owner and marker: the view looks for a row with this owner
    ''' and the chosen marker, adds a new row if none exists, and otherwise gives the first match
    ''' the new value, text, color and observations. E.g. if owner 5 has value 12 of marker 3,
    ''' assigning value 14 of marker 3 changes that row instead of adding a second one.
    ''' </summary>
    Private Sub Asignar(ByVal iIdPropietario As Int32)

        Try

            Dim myDataView As DataView
            Dim myRow As DataRow

            myDataView = New DataView(Me.DataTable)

            myDataView.RowFilter = "IdPropietario=" & iIdPropietario & " and IdMarcador=" & CStr(Me.uxcmbMarcador.Valor)

            If myDataView.Count = 0 Then

                myRow = Me.DataTable.NewRow

                myRow("IdMarcadorValor") = CInt(Me.uxcmbValor.Valor)
                ' Display texts and color are copied from the combos and the swatch so the grid
                ' can show the row before it is saved.
                myRow("MarcadorValor") = Me.uxcmbValor.ComboBox.Text
                myRow("Color") = Me.uxpctColor.BackColor.ToArgb

                myRow("IdMarcador") = CInt(Me.uxcmbMarcador.Valor)
                myRow("Marcador") = Me.uxcmbMarcador.ComboBox.Text

                myRow("IdTipoPropietario") = Me.IdTipoPropietario
                myRow("IdPropietario") = iIdPropietario

                myRow("Observaciones") = Me.uxtxtObservaciones.Valor

                Me.DataTable.Rows.Add(myRow)

            Else

                myDataView(0).Row("IdMarcadorValor") = CInt(Me.uxcmbValor.Valor)
                myDataView(0).Row("MarcadorValor") = Me.uxcmbValor.ComboBox.Text
                myDataView(0).Row("Color") = Me.uxpctColor.BackColor.ToArgb
                myDataView(0).Row("Observaciones") = Me.uxtxtObservaciones.Valor

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[Asignar]")
        End Try


    End Sub

    Private Sub Desasignar(ByVal iIdPropietario As Int32, Optional ByVal Todos As Boolean = False)
        Try

            Dim sCadena As String
            Dim myDataView As DataView

            sCadena = ControlUX.CreaListaEnteros(Me.uxgrdMarcadores, "IdMarcadorValor", ",")

            myDataView = New DataView(Me.DataTable)
            myDataView.RowFilter = "IdMarcadorValor in (" & sCadena & ")"

            If Todos = False Then
                myDataView.RowFilter = myDataView.RowFilter & " and IdPropietario=" & iIdPropietario
            End If


            ' Each Delete drops the row from the view, so the next match moves to index 0;
            ' deleting index 0 Count times removes all of them, e.g. three matches take three
            ' calls.
            For i As Int32 = 0 To myDataView.Count - 1
                myDataView.Delete(0)
            Next


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[Desasignar]")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the owner ID from the column that the owner type names in sCampoID; a Nothing row
    ''' gives 0.
    ''' </summary>
    Private Function DevuelveIdPropietario(ByVal myPropietario As DataRow) As Int32

        If (myPropietario Is Nothing) Then
            Return 0
        End If

        Return CInt(myPropietario(Me.sCampoID))

    End Function
#End Region


#End Region


End Class
