' Lets the user choose marker values for a filter, with one grid listing the markers of a marker
' type and a second grid listing the values of the markers that are checked. PostInicializacion
' loads both tables, adds a Boolean Check column to each, appends a "Sin asignar" row for every
' marker and restores earlier checks from CadenaValoresFiltro. CargarGrids then binds both grids.
' Checking a marker pushes its state to all of its values, and GuardarDatos writes the checked
' value ids back into CadenaValoresFiltro, optionally storing them as a default filter.
Imports System.Windows.Forms
Imports Recursos

Public Class MarcadoresFiltrosForm

    ''' <summary>
    ''' Markers for the current marker type, owner type and identity, plus a local Check column that
    ''' drives which values are shown.
    ''' </summary>
    Private myTableMarcadores As DataTable
    ''' <summary>
    ''' Values of every marker of the type, plus one synthetic "Sin asignar" row per marker and a
    ''' local Check column.
    ''' </summary>
    Private myTableValores As DataTable
    Public Property IdTipoMarcador As Integer
    Public Property IdTipoPropietario As Integer
    ''' <summary>
    ''' Comma-separated IdMarcadorValor list that is read at start-up and rewritten on save. It is
    ''' pasted verbatim into DataView filter expressions, so it must be a valid list of numbers.
    ''' </summary>
    Public Property CadenaValoresFiltro As String
    Public Property NombreIconoFormulario As String

    Public Overrides Sub PreInicializacion()
        ' The form's Tag carries the icon name before initialisation continues.
        Me.Tag = Me.NombreIconoFormulario
    End Sub

    Public Overrides Sub PostInicializacion()
        Try

            Me.myTableValores = Comun.Datos.Select("up_mc_MarcadorValor_Select", "@IdTipoMarcador", Me.IdTipoMarcador)

            ' Check exists only in memory. Its False default makes every loaded row start
            ' unchecked.
            Dim colCheckValor As System.Data.DataColumn = New DataColumn("Check", Type.GetType("System.Boolean"))
            colCheckValor.ReadOnly = False
            colCheckValor.DefaultValue = False
            Me.myTableValores.Columns.Add(colCheckValor)

            Comun.ControlUX.FormateaDataTable(Me.myTableValores, Me.uxgrdValores)

            Using oGestorParametros As New Comun.Datos.GestorParametros

                oGestorParametros.Add("@IdTipoMarcador", Me.IdTipoMarcador)
                oGestorParametros.Add("@IdTipoPropietario", Me.IdTipoPropietario)
                oGestorParametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)

                Me.myTableMarcadores = Comun.Datos.Select("up_mc_Marcador_Select", oGestorParametros)

            End Using

            Dim colCheckMarcador As System.Data.DataColumn = New DataColumn("Check", Type.GetType("System.Boolean"))
            colCheckMarcador.ReadOnly = False
            colCheckMarcador.DefaultValue = False
            Me.myTableMarcadores.Columns.Add(colCheckMarcador)

            Comun.ControlUX.FormateaDataTable(Me.myTableMarcadores, Me.uxgrdMarcadores)

            ' Each marker gets a pseudo-value meaning "no value assigned". Its id is the negated
            ' marker id so it cannot collide with real value ids: marker 7 gets IdMarcadorValor
            ' -7.
            If Me.myTableMarcadores IsNot Nothing Then
                For Each fila As DataRow In Me.myTableMarcadores.Rows
                    Dim newFila As DataRow = Me.myTableValores.NewRow()
                    newFila("IdMarcadorValor") = CInt(fila("IdMarcador")) * -1
                    newFila("IdMarcador") = fila("IdMarcador")
                    newFila("Marcador") = fila("Nombre")
                    newFila("Nombre") = "Sin asignar"
                    newFila("Color") = System.Drawing.Color.White.ToArgb()
                    Me.myTableValores.Rows.Add(newFila)
                Next
            End If

            If Not String.IsNullOrEmpty(Me.CadenaValoresFiltro) AndAlso Me.myTableValores IsNot Nothing Then
                ' Restores a saved selection. For example, "3,-7" checks value 3 and the "Sin
                ' asignar" row of marker 7.
                Dim viewValores = New DataView(Me.myTableValores, "IdMarcadorValor IN (" & Me.CadenaValoresFiltro & ")", String.Empty, DataViewRowState.CurrentRows)
                For Each filaValor As DataRowView In viewValores
                    filaValor("Check") = True
                Next
                viewValores.Table.AcceptChanges()

                ' Builds a list of the markers that own the restored values, so those markers are
                ' checked too and their values become visible.
                Dim cadenaIDsMarcadores As String = Comun.Datos.CogeCadenaValores(viewValores.ToTable(), "IdMarcador", ","c)

                ' An empty id list falls back to "IN (0)" so the filter expression stays well
                ' formed.
                Dim viewMarcadores = New DataView(Me.myTableMarcadores, "IdMarcador IN (" & IIf(Not String.IsNullOrEmpty(cadenaIDsMarcadores), cadenaIDsMarcadores, 0) & ")", String.Empty, DataViewRowState.CurrentRows)
                For Each fila As DataRowView In viewMarcadores
                    fila("Check") = True
                Next
                viewMarcadores.Table.AcceptChanges()
            End If

            Me.CargarGrids()

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    Private Sub uxgrdMarcadores_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdMarcadores.CellContentClick
        Try
            ' Only clicks on the marker check column copy the marker's state to its values.
            If e.ColumnIndex = Me.uxgrdMarcadores.Columns("uxColumnCheckMarcador").Index Then

                Dim cellColeccion As DataGridViewCellCollection = Me.uxgrdMarcadores.Rows(e.RowIndex).Cells

                ' Every value row of the clicked marker, including its "Sin asignar" row, takes
                ' the marker's current check state.
                Dim view = New DataView(Me.myTableValores, "IdMarcador = " & cellColeccion("uxColumnId").Value, String.Empty, DataViewRowState.CurrentRows)
                For Each fila As DataRowView In view
                    fila("Check") = CBool(cellColeccion("uxColumnCheckMarcador").Value)
                Next
                view.Table.AcceptChanges()

            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[uxgrdMarcadores_CellContentClick]")
        End Try
    End Sub

    Private Sub uxgrdMarcadores_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdMarcadores.CurrentCellDirtyStateChanged
        ' Committing at once pushes the toggled checkbox into myTableMarcadores, so CargarGrids
        ' sees the new Check state without waiting for the cell to lose focus.
        Me.uxgrdMarcadores.CommitEdit(DataGridViewDataErrorContexts.Commit)
        Me.myTableMarcadores.AcceptChanges()

        Me.CargarGrids()
    End Sub

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)

        Try

            If Me.myTableValores IsNot Nothing Then
                ' The Boolean Check column alone works as the filter expression, keeping only the
                ' checked rows. Negative "Sin asignar" ids are saved alongside real ones.
                Me.myTableValores.DefaultView.RowFilter = "Check"
                Me.CadenaValoresFiltro = Comun.Datos.CogeCadenaValores(Me.myTableValores.DefaultView.ToTable(), "IdMarcadorValor", ","c)

                If Me.uxchkGuardarPorDefecto.Checked Then
                    Using gp As New Comun.Datos.GestorParametros
                        ' The new default-filter id comes back as an output parameter. The marker
                        ' id is passed as 0, and the whole selection is sent as the id string.
                        gp.Add("@IdMarcadorFiltroPorDefecto", 0, ParameterDirection.Output)
                        gp.Add("@IdMarcador", 0)
                        gp.Add("@CadenaIdsFiltro", Me.CadenaValoresFiltro)
                        Comun.Datos.Execute("up_mc_Marcador_FiltroPorDefecto_Insert", gp)
                    End Using
                End If

            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[GuardarDatos]")
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Binding empty tables detaches the grids from the form's tables.
            Me.uxgrdMarcadores.DataSource = New DataTable
            Me.uxgrdValores.DataSource = New DataTable
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

    Private Sub CargarGrids()
        Try

            Dim cadenaIDsMarcadores As String = String.Empty

            Me.uxgrdMarcadores.DataSource = Me.myTableMarcadores
            If Me.myTableMarcadores IsNot Nothing Then
                ' Collects the ids of the checked markers, which limit the values grid.
                Dim view = New DataView(Me.myTableMarcadores, "Check", String.Empty, DataViewRowState.CurrentRows)
                cadenaIDsMarcadores = Comun.Datos.CogeCadenaValores(view.ToTable(), "IdMarcador", ","c)
            End If
            ' The values grid is bound to a filtered view, so it shows only values of checked
            ' markers. With no marker checked, the filter becomes "IN (0)".
            Dim descriptor As New DataView(Me.myTableValores, "IdMarcador IN (" & IIf(Not String.IsNullOrEmpty(cadenaIDsMarcadores), cadenaIDsMarcadores, 0) & ")", String.Empty, DataViewRowState.CurrentRows)
            Me.uxgrdValores.DataSource = descriptor

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[CargarGrids]")
        End Try
    End Sub

    Private Sub uxbtnMarcarTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnMarcarTodo.Click
        Try
            ' Only values of markers that are already checked are set. The values grid is bound to
            ' a view of the same table, so the change shows without rebinding.
            For Each filaMarcador As DataRow In Me.myTableMarcadores.Select("Check")
                For Each filaValor As DataRow In Me.myTableValores.Select("IdMarcador=" & filaMarcador("IdMarcador").ToString())
                    filaValor("Check") = True
                Next
            Next
            Me.myTableValores.AcceptChanges()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[uxbtnMarcarTodo_Click]")
        End Try
    End Sub

    Private Sub uxbtnDesmarcarTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnDesmarcarTodo.Click
        Try
            ' Mirror of uxbtnMarcarTodo_Click, clearing Check on the values of every checked
            ' marker.
            For Each filaMarcador As DataRow In Me.myTableMarcadores.Select("Check")
                For Each filaValor As DataRow In Me.myTableValores.Select("IdMarcador=" & filaMarcador("IdMarcador").ToString())
                    filaValor("Check") = False
                Next
            Next
            Me.myTableValores.AcceptChanges()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me, True, "[uxbtnDesmarcarTodo_Click]")
        End Try
    End Sub

End Class
