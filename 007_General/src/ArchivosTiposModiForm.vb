' Edits a file type together with three child lists held in DataTables: identities denied access,
' owner types granted access, and recipient templates. PostInicializacion reads each list through
' a stored procedure keyed by the inherited Id. It binds three of those tables to grids and turns
' the owner-type access rows into check marks on the owner-type grid. Buttons and grid clicks then
' change the in-memory tables. ValidarDatos and GuardarDatos cover the file type's own fields,
' while GuardarOtrosDatos writes each table back through its own delete, insert and update
' procedures.
Imports Recursos
Imports Avisos

Public Class ArchivosTiposModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20
    ''' <summary>
    ''' Identities denied access to this file type, shown in uxgrd and edited by the add and remove
    ''' user buttons.
    ''' </summary>
    Private myDataTableTiposUsuarios As DataTable
    ''' <summary>
    ''' Owner types granted access; never bound to a grid, it is kept in step with the check column
    ''' of uxgrdTiposPropietario by AñadirEliminarRegistroConAcceso.
    ''' </summary>
    Private myDataTableTiposPropietariosConAcceso As DataTable
    ''' <summary>
    ''' Full list of owner types, one grid row each, used as the source of the check boxes.
    ''' </summary>
    Private myDataTableTiposPropietarios As DataTable
    ''' <summary>
    ''' Recipient templates linked to this file type; at least one is required when the notice check
    ''' box is on.
    ''' </summary>
    Private myDataTablePlantillas As DataTable


    ''' <summary>
    ''' When nonzero, this owner type is granted access automatically and the access editing
    ''' controls are hidden.
    ''' </summary>
    Public Property IdTipoPropietario As Integer
    ''' <summary>
    ''' Filled from the name box during GuardarDatos so the caller can read the saved name.
    ''' </summary>
    Public Property NombreTipoArchivo As String

    Public Overrides Sub PreInicializacion()
        Try
            uxgrd.RowHeadersWidth = 25
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Returns a new empty table, so nothing is read here; the child lists are read in
    ''' PostInicializacion.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function
    Public Overrides Sub CargarControles()
        Try
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        ' Each child list is read with the inherited Id as @IdArchivoTipo, so rows added later
        ' carry the same Id.
        myDataTableTiposUsuarios = Comun.Datos.Select("up_ArchivosTipos_Identidad_AccesoDenegado_Select", "@IdArchivoTipo", Id)
        Comun.ControlUX.CargaGrid(myDataTableTiposUsuarios, uxgrd)
        myDataTableTiposPropietarios = Comun.Datos.Select("up_TiposPropietarios_Select")
        Comun.ControlUX.CargaGrid(myDataTableTiposPropietarios, uxgrdTiposPropietario)
        myDataTablePlantillas = Comun.Datos.Select("up_ArchivosTipos_PlantillasDestinatarios_Select", "@IdArchivoTipo", Id)
        Comun.ControlUX.CargaGrid(myDataTablePlantillas, uxgrdPlantillasDestinatarios)
        myDataTableTiposPropietariosConAcceso = Comun.Datos.Select("up_ArchivosTipos_TiposPropietario_ConAcceso_Select", "@IdArchivoTipo", Id)
        ' Must run after both owner-type tables are loaded, since it matches grid rows against the
        ' access table.
        CargaChecks()
        ' The forced access row is added after CargaChecks, so no check mark is drawn for it; the
        ' grid is hidden anyway by the tab control below.
        If IdTipoPropietario <> 0 Then
            Dim myDataRow As System.Data.DataRow
            myDataRow = myDataTableTiposPropietariosConAcceso.NewRow()
            ' A key of 0 marks the row as new; the real key column is mapped as the first field in
            ' GuardarOtrosDatos.
            myDataRow("IdArchivoTipoTipoPropietarioConAcceso") = 0
            myDataRow("IdArchivoTipo") = Id
            myDataRow("IdTipoPropietario") = IdTipoPropietario
            myDataTableTiposPropietariosConAcceso.Rows.Add(myDataRow)
            uxbtnSeleccionarTodo.Visible = False
            uxbtnQuitarTodo.Visible = False
            uxTabControl.Visible = False
        End If

        ' The notice flag comes from the inherited record table; a null is read as 0, and only the
        ' value 1 ticks the box, which is never cleared here.
        If Not myDataTable Is Nothing AndAlso myDataTable.Rows.Count > 0 AndAlso CType(Comun.Datos.IsNullOrNothing(myDataTable.Rows(0)("ActivarAviso"), 0), Integer) = 1 Then
            uxchkActivarAviso.Checked = True
        End If
    End Sub
    Private Sub ArchivosTiposModiForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            If IdTipoPropietario <> 0 Then
                ' Anchoring on all four sides makes the description box stretch with the form when
                ' the owner type is fixed.
                uxtxtDescripcion.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Bottom Or AnchorStyles.Right
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Starts as valid and clears each error that passes, so fixed fields lose their old error
    ''' icons; any exception counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
            ' The template rule applies only with notices on; for example, notices on with an
            ' empty template grid fails.
            If uxchkActivarAviso.Checked AndAlso uxgrdPlantillasDestinatarios.Rows.Count <= 0 Then
                uxErrorProvider.SetError(uxgrdPlantillasDestinatarios, "Por favor, introduzca al menos una plantilla de destinatarios.")
                ValidarDatos = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxgrdPlantillasDestinatarios, String.Empty)
            End If
        Catch ex As Exception
            ValidarDatos = False
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function
    ''' <summary>
    ''' Runs inside the main save, adding the current identity and the notice flag as 1 or 0 to the
    ''' extra parameters.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            NombreTipoArchivo = uxtxtNombre.Valor
            enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)
            If uxchkActivarAviso.Checked Then
                enlaces.ParametrosExtra.Add("@ActivarAviso", 1)
            Else
                enlaces.ParametrosExtra.Add("@ActivarAviso", 0)
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the three child tables in turn, each through its own link manager; with no Try block
    ''' here, any database error goes to the caller.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        With New Recursos.Comun.Datos.GestorEnlaces
            .DataSource = myDataTableTiposUsuarios
            .ProcedimientoDelete = "up_ArchivosTipos_Identidad_AccesoDenegado_Delete"
            .ProcedimientoInsert = "up_ArchivosTipos_Identidad_AccesoDenegado_Insert"
            .ProcedimientoUpdate = "up_ArchivosTipos_Identidad_AccesoDenegado_Update"
            ' In this table @IdIdentidad is taken from each row's column, so the current identity
            ' is sent as @IdIdentidadModificacion instead.
            .Add("IdArchivoTipoIdentidadAccesoDenegado", "@IdArchivoTipoIdentidadAccesoDenegado", True)
            .ParametrosExtra.Add("@IdArchivoTipo", Me.Id)
            .ParametrosExtra.Add("@IdIdentidadModificacion", Recursos.GLOBAL_IdIdentidad)
            .Add("IdIdentidad", "@IdIdentidad")
            .Actualiza()
        End With
        With New Recursos.Comun.Datos.GestorEnlaces
            .DataSource = myDataTableTiposPropietariosConAcceso
            .ProcedimientoDelete = "up_ArchivosTipos_TiposPropietario_ConAcceso_Delete"
            .ProcedimientoInsert = "up_ArchivosTipos_TiposPropietario_ConAcceso_Insert"
            .ProcedimientoUpdate = "up_ArchivosTipos_TiposPropietario_ConAcceso_Update"
            .Add("IdArchivoTipoTipoPropietarioConAcceso", "@IdArchivoTipoTipoPropietarioConAcceso", True)
            .ParametrosExtra.Add("@IdArchivoTipo", Me.Id)
            .Add("IdTipoPropietario", "@IdTipoPropietario")
            .ParametrosExtra.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)
            .Actualiza()
        End With
        With New Recursos.Comun.Datos.GestorEnlaces
            .DataSource = myDataTablePlantillas
            .ProcedimientoDelete = "up_ArchivosTipos_PlantillasDestinatarios_Delete"
            .ProcedimientoInsert = "up_ArchivosTipos_PlantillasDestinatarios_Insert"
            .ProcedimientoUpdate = "up_ArchivosTipos_PlantillasDestinatarios_Update"
            .Add("IdArchivoTipoPlantillaDestinatario", "@IdArchivoTipoPlantillaDestinatario", True)
            .ParametrosExtra.Add("@IdArchivoTipo", Me.Id)
            .Add("IdPlantillaDestinatario", "@IdPlantillaDestinatario")
            .ParametrosExtra.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)
            .Actualiza()
        End With
    End Sub
    Private Sub uxbtnAgregarTipoUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAgregarTipoUsuario.Click
        Try
            Dim myDataRow As System.Data.DataRow
            Dim myDataGridViewRow As System.Windows.Forms.DataGridViewRow
            ' A finder value of 0 means no user was picked.
            If uxfndUsuario.Valor = 0 Then
                uxErrorProvider.SetError(uxfndUsuario, "Por favor, introduzca un usuario.")
                Exit Sub
            Else
                uxErrorProvider.SetError(uxfndUsuario, String.Empty)
            End If
            ' Comprobar si no ha añadido ya el mismo usuario
            For Each myDataGridViewRow In uxgrd.Rows
                If CType(Comun.Datos.IsNullOrNothing(myDataGridViewRow.Cells("uxColumnIdIdentidad").Value, 0), Integer) = uxfndUsuario.Valor Then
                    uxErrorProvider.SetError(uxfndUsuario, "El usuario que ha elegido ya está añadido.")
                    Exit Sub
                End If
            Next myDataGridViewRow
            ' Añadir al grid y DataTable
            myDataRow = myDataTableTiposUsuarios.NewRow()
            myDataRow("IdArchivoTipo") = Id
            myDataRow("IdIdentidad") = uxfndUsuario.Valor
            myDataRow("Usuario") = uxfndUsuario.TextoTextBox
            myDataTableTiposUsuarios.Rows.Add(myDataRow)
            ' The grid is reloaded from the table so that the new row appears.
            Comun.ControlUX.CargaGrid(myDataTableTiposUsuarios, uxgrd, False, Comun.ControlUX.MetodoFormato.Concatenar)
            ' Clears the finder so that the next pick starts empty.
            Comun.ControlUX.PonerValor(0, "", uxfndUsuario)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxbtnEliminarTipoUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarTipoUsuario.Click
        Comun.ControlUX.EliminarRegistro(uxgrd)
    End Sub
    ' Documentos con acceso
    Private Sub uxgrdTiposPropietario_CellContentClick(ByVal sender As Object, _
                                                       ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                                       Handles uxgrdTiposPropietario.CellContentClick
        Try
            ' Only the access check column reacts; the cell is toggled first so that the follow-up
            ' call reads the new value.
            If e.ColumnIndex = uxColumnConAcceso.Index Then
                PonerCheckCelda(uxgrdTiposPropietario.Rows(e.RowIndex).Cells(e.ColumnIndex))
                AñadirEliminarRegistroConAcceso(uxgrdTiposPropietario.Rows(e.RowIndex))
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Carga los checks para tipos de propietarios con acceso al tipo de archivo
    ''' </summary>
    Private Sub CargaChecks()
        Try
            ' For each owner type, a row filter looks for a matching access row; when one exists,
            ' the check box is toggled from empty to 1. The filter is left set on DefaultView
            ' after the loop and does not alter Rows.
            For Each myDataGridViewRow As System.Windows.Forms.DataGridViewRow In uxgrdTiposPropietario.Rows
                myDataTableTiposPropietariosConAcceso.DefaultView.RowFilter = "IdTipoPropietario= " & CStr(myDataGridViewRow.Cells(uxColumnIdTipoPropietario.Name).Value)
                If myDataTableTiposPropietariosConAcceso.DefaultView.ToTable.Rows.Count > 0 Then
                    PonerCheckCelda(myDataGridViewRow.Cells(uxColumnConAcceso.Name))
                End If
            Next myDataGridViewRow
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub PonerCheckCelda(ByVal cell As DataGridViewCell)
        ' Toggles between 1 and 0: a 1 becomes 0, and anything else, null included, becomes 1.
        cell.Value = IIf(CType(Comun.Datos.IsNullOrNothing(cell.Value, 0), Integer) = 1, 0, 1)
        ' Copies the value into the access column of the same row, so a cell from any column still
        ' drives the check mark.
        uxgrdTiposPropietario.Rows(cell.RowIndex).Cells(uxColumnConAcceso.Name).Value = cell.Value
    End Sub
    Private Sub uxSeleccionarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionarTodo.Click
        Try
            ' Clears every current access row before granting all owner types, so no owner type
            ' ends up with two live rows.
            For Each rowDataTable As DataRow In myDataTableTiposPropietariosConAcceso.Rows()
                If Not rowDataTable.RowState = DataRowState.Deleted And Not rowDataTable.RowState = DataRowState.Detached Then
                    ' AcceptChanges turns an added row into an unchanged one, so Delete then marks
                    ' it Deleted and it stays in Rows instead of being removed mid-loop.
                    rowDataTable.AcceptChanges()
                    rowDataTable.Delete()
                End If
            Next
            ' Each grid row is set to 1 and gets one fresh access row, which the insert procedure
            ' will save.
            For Each myDataGridViewRow As System.Windows.Forms.DataGridViewRow In uxgrdTiposPropietario.Rows
                myDataGridViewRow.Cells(uxColumnConAcceso.Name).Value = 1
                AñadirEliminarRegistroConAcceso(myDataGridViewRow)
            Next myDataGridViewRow
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxbtnQuitarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnQuitarTodo.Click
        ' Setting every cell to 0 makes each call remove that owner type's access row, if any.
        For Each myDataGridViewRow As System.Windows.Forms.DataGridViewRow In uxgrdTiposPropietario.Rows
            myDataGridViewRow.Cells(uxColumnConAcceso.Name).Value = 0
            AñadirEliminarRegistroConAcceso(myDataGridViewRow)
        Next myDataGridViewRow
    End Sub
    ''' <summary>
    ''' Reads the row's check cell: a 1 appends a new access row, and anything else deletes the
    ''' first live access row for that owner type. The add branch does not check for an existing
    ''' row; select-all clears the table first.
    ''' </summary>
    Private Sub AñadirEliminarRegistroConAcceso(ByVal myDataGridViewRow As System.Windows.Forms.DataGridViewRow)
        If CType(Comun.Datos.IsNullOrNothing(myDataGridViewRow.Cells(uxColumnConAcceso.Name).Value, 0), Integer) = 1 Then
            Dim myDataRow As System.Data.DataRow
            myDataRow = myDataTableTiposPropietariosConAcceso.NewRow()
            myDataRow("IdArchivoTipoTipoPropietarioConAcceso") = 0
            myDataRow("IdArchivoTipo") = Id
            myDataRow("IdTipoPropietario") = myDataGridViewRow.Cells(uxColumnIdTipoPropietario.Name).Value
            myDataTableTiposPropietariosConAcceso.Rows.Add(myDataRow)
        Else
            For Each rowDataTable As DataRow In myDataTableTiposPropietariosConAcceso.Rows()
                ' The access table column is found through the grid column's DataPropertyName, so
                ' the two must share a column name.
                If Not rowDataTable.RowState = DataRowState.Deleted AndAlso
                        CInt(rowDataTable(uxColumnIdTipoPropietario.DataPropertyName)) = CInt(myDataGridViewRow.Cells(uxColumnIdTipoPropietario.Name).Value) Then
                    rowDataTable.Delete()
                    ' Stops after the first match; deleting an added row removes it from Rows, so
                    ' the loop must not go on.
                    Exit For
                End If
            Next rowDataTable
        End If
    End Sub

    Private Sub uxfndPlantillaDestinatario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPlantillaDestinatario.ClickBoton
        ' Each click builds a new form instance and links it to the finder.
        Dim myAvisosPlantillasDestinatariosForm = New AvisosPlantillasDestinatariosForm
        uxfndPlantillaDestinatario.ControlEnlazado = myAvisosPlantillasDestinatariosForm
    End Sub
    Private Sub uxbtnAgregarPlantilla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAgregarPlantilla.Click
        Try
            Dim myDataRow As System.Data.DataRow
            Dim myDataGridViewRow As System.Windows.Forms.DataGridViewRow
            If uxfndPlantillaDestinatario.Valor = 0 Then
                uxErrorProvider.SetError(uxfndPlantillaDestinatario, "Por favor, introduzca una plantilla.")
                Exit Sub
            Else
                uxErrorProvider.SetError(uxfndPlantillaDestinatario, String.Empty)
            End If
            ' Comprobar si no ha añadido ya la misma plantilla
            For Each myDataGridViewRow In uxgrdPlantillasDestinatarios.Rows
                If CType(Comun.Datos.IsNullOrNothing(myDataGridViewRow.Cells("uxColumnIdPlantillaDestinatario").Value, 0), Integer) = uxfndPlantillaDestinatario.Valor Then
                    uxErrorProvider.SetError(uxfndPlantillaDestinatario, "La plantilla de destinatario que ha elegido ya se ha añadido.")
                    Exit Sub
                End If
            Next myDataGridViewRow
            ' Añadir al grid y DataTable
            myDataRow = myDataTablePlantillas.NewRow()
            myDataRow("IdPlantillaDestinatario") = uxfndPlantillaDestinatario.Valor
            myDataRow("PlantillaDestinatario") = uxfndPlantillaDestinatario.TextoTextBox
            myDataTablePlantillas.Rows.Add(myDataRow)
            Comun.ControlUX.PonerValor(0, "", uxfndPlantillaDestinatario)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxbtnEliminarPlantilla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarPlantilla.Click
        Try
            Comun.ControlUX.EliminarRegistro(uxgrdPlantillasDestinatarios)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
