' A form that lists the checklists assigned to one owner of a given owner type, lets the user add
' or delete those assignments, and opens a checklist so it can be filled in. The owner fields and
' the several-owners flag must be set before Load runs, because Load uses them to read the
' assignments into a DataTable that feeds the grid. Adding a checklist puts one row into that
' table and then inserts an assignment record, either for the single owner or for each id in the
' comma-separated owner list. If any of those steps throws, the new row is taken back out of the
' table. When a fill-in form opened from the grid reports a save, the checklist name is read again
' and copied into the matching grid rows.
Imports Recursos
Imports Recursos.Comun

Public Class CheckListAsignacionModiForm

#Region " Declaraciones "

    Private iIdTipoPropietario As Integer
    Private iIdPropietario As Integer

    ''' <summary>
    ''' When True, Load hides the delete button and the fill-in column and loads the list with owner
    ''' id 0, and adding a checklist saves it against the ids in sCadenaIdsPropietarios instead of
    ''' iIdPropietario.
    ''' </summary>
    Private bAsignarVariosPropietarios As Boolean = False
    ''' <summary>
    ''' A comma-separated list of owner ids, read only when bAsignarVariosPropietarios is True; for
    ''' example "4,7" leads to one check and one insert for owner 4, then for owner 7.
    ''' </summary>
    Private sCadenaIdsPropietarios As String = ""

    ''' <summary>
    ''' The table behind uxgrdAsignados, set in Load; the add handler filters it for duplicates and
    ''' adds new rows to it, so it must already be loaded when Add is clicked.
    ''' </summary>
    Private myDataTableCheckLists As DataTable
    ''' <summary>
    ''' Declared WithEvents so that FinGuardado from the form last opened from the grid reaches
    ''' myCheckListCubrirModiform_FinGuardado; opening another form replaces the instance whose
    ''' event is handled.
    ''' </summary>
    Private WithEvents myCheckListCubrirModiform As CheckListCubrirModiForm

#End Region

#Region " Propiedades "

    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

    Public Property AsignarVariosPropietarios() As Boolean
        Get
            Return bAsignarVariosPropietarios
        End Get
        Set(ByVal value As Boolean)
            bAsignarVariosPropietarios = value
        End Set
    End Property

    Public Property CadenaIdsPropietarios() As String
        Get
            Return sCadenaIdsPropietarios
        End Get
        Set(ByVal value As String)
            sCadenaIdsPropietarios = value
        End Set
    End Property

#End Region

#Region " Funciones "

    Private Sub CheckListAsignacionModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ControlUX.CargaIconos(Me)

            If bAsignarVariosPropietarios Then
                uxbtnEliminar.Visible = False
                uxColumnCubrir.Visible = False
                ' With several owners the assignment list is requested with owner id 0 rather than
                ' a single owner's id.
                myDataTableCheckLists = Datos.Select("up_MCL_CheckLists_Propietarios_Select", "@IdTipoPropietario", iIdTipoPropietario, "@IdPropietario", 0)
            Else
                uxColumnCubrir.Image = Declaraciones.GLOBAL_ResourceManager.GetObject("BlocLapiz16")
                myDataTableCheckLists = Datos.Select("up_MCL_CheckLists_Propietarios_Select", "@IdTipoPropietario", iIdTipoPropietario, "@IdPropietario", iIdPropietario)
            End If
            ControlUX.CargaGrid(myDataTableCheckLists, uxgrdAsignados)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxfndMaestro_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCheckList.ClickBoton
        Dim buscar As New CheckListsForm
        Try
            ' The finder button only links a new CheckListsForm as the search form; the chosen id
            ' and name are read back later through Valor and TextoTextBox.
            uxfndCheckList.ControlEnlazado = buscar
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            ' A null or empty finder value is treated as 0, which stops the add and shows an error
            ' next to the finder.
            If CInt(Datos.IsNullOrNothing(uxfndCheckList.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxfndCheckList, "Por favor, introduzca un checklist.")
                Exit Sub
            Else
                uxErrorProvider.SetError(uxfndCheckList, String.Empty)
                ' Comprobar que no exista el checklist
                myDataTableCheckLists.DefaultView.RowFilter = "IdCheckList = " & CStr(Datos.IsNullOrNothing(uxfndCheckList.Valor, 0))
                ' The RowFilter narrows the default view to rows with the chosen IdCheckList, so a
                ' count above 0 means it is already assigned; the filter is cleared on both
                ' branches so the grid shows every row again.
                If Not myDataTableCheckLists Is Nothing AndAlso myDataTableCheckLists.DefaultView.Count > 0 Then
                    uxErrorProvider.SetError(uxfndCheckList, "Este checklist ya está añadido.")
                    myDataTableCheckLists.DefaultView.RowFilter = Nothing
                    Exit Sub
                Else
                    uxErrorProvider.SetError(uxfndCheckList, String.Empty)
                    myDataTableCheckLists.DefaultView.RowFilter = Nothing
                End If

                ' Reads the checklist master only to copy its Fecha; if no row comes back, Fecha
                ' is set to an empty string.
                Dim dataTable As DataTable = Datos.Select("up_MCL_CheckLists_Select", "@IdCheckList", uxfndCheckList.Valor)
                ' Acceder al datatable del grid y añadirle esta fila
                Dim dataTableRow As DataRow = myDataTableCheckLists.NewRow()
                With dataTableRow
                    .Item("IdCheckList") = uxfndCheckList.Valor
                    .Item("Nombre") = uxfndCheckList.TextoTextBox
                    .Item("Estado") = "No cubierto"
                    .Item("FechaAsignacion") = Today
                    If Not dataTable Is Nothing AndAlso dataTable.Rows.Count > 0 Then
                        .Item("Fecha") = dataTable.Rows(0).Item("Fecha")
                    Else
                        .Item("Fecha") = String.Empty
                    End If

                End With
                ' The row is added before the database insert so that the insert's returned id can
                ' be written into its IdCheckListPropietario column.
                myDataTableCheckLists.Rows.Add(dataTableRow)

                Try
                    If bAsignarVariosPropietarios Then
                        ' Each owner id is checked with ValidarChecklistPropietario first, so
                        ' owners who already have the checklist are skipped; the grid row keeps
                        ' the id from the last insert that ran.
                        Dim idsPropietarios() As String = Split(sCadenaIdsPropietarios, ",", , CompareMethod.Binary)
                        If idsPropietarios.Length > 0 Then
                            For Each id As String In idsPropietarios
                                If ValidarChecklistPropietario(uxfndCheckList.Valor, Datos.IsNullOrNothing(id, 0)) Then
                                    dataTableRow("IdCheckListPropietario") = GuardarCheckListPropietario(uxfndCheckList.Valor, Datos.IsNullOrNothing(id, 0))
                                End If
                            Next
                        End If
                    Else
                        ' Guardar el checklist
                        dataTableRow("IdCheckListPropietario") = GuardarCheckListPropietario(uxfndCheckList.Valor, iIdPropietario)
                    End If
                Catch
                    ' On any exception from the inserts, only the grid row is taken back; the
                    ' exception is rethrown to the outer Catch, which logs it.
                    myDataTableCheckLists.Rows.Remove(dataTableRow)
                    Throw
                End Try


                ' Clearing the finder after a successful add leaves it empty for the next add.
                ControlUX.PonerValor(DBNull.Value, String.Empty, uxfndCheckList)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            Dim dataRowEliminar As DataRow = ControlUX.CogeRegistroActual(uxgrdAsignados)
            If dataRowEliminar Is Nothing Then
                MsgBox("Seleccione un checklist", MsgBoxStyle.Information, "Eliminar checklist")
            Else
                ' The database record is deleted by its IdCheckListPropietario (0 when null)
                ' before the grid row is removed, so if the delete throws, the row stays in the
                ' grid.
                EliminarCheckListPropietario(Datos.IsNullOrNothing(dataRowEliminar("IdCheckListPropietario"), 0))
                ControlUX.EliminarRegistro(uxgrdAsignados)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Guarda los cambios de los checklists del propietario.
    ''' </summary>
    ''' <returns>Devuelve el identificador del registro guardado.</returns>
    Private Function GuardarCheckListPropietario(ByVal idCheckList As Integer, ByVal idPropietarioGuardar As Integer) As Integer
        Dim parameters As New Datos.GestorParametros

        Try
            Dim idCheckListPropietario As Integer = 0
            With parameters
                ' The output parameter carries the new record's id back after the stored procedure
                ' runs; it is read as 0 when null.
                .Add("@IdCheckListPropietario", 0, ParameterDirection.Output)
                .Add("@IdTipoPropietario", iIdTipoPropietario)
                .Add("@IdPropietario", idPropietarioGuardar)
                .Add("@IdCheckList", idCheckList)
                .Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
            End With
            Datos.Execute("up_MCL_CheckLists_Propietarios_Insert", parameters)
            idCheckListPropietario = Datos.IsNullOrNothing(parameters("@IdCheckListPropietario").Value, 0)

            Return idCheckListPropietario
        Catch ex As Exception
            ' A failed insert is passed on to the caller, which logs it.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Elimina un checklist.
    ''' </summary>
    ''' <param name="idCheckListPropietario">Identificador del registro en la BD de la replicación del maestro de check-list.</param>
    Private Sub EliminarCheckListPropietario(ByVal idCheckListPropietario As Integer)
        Try
            ' Errors are rethrown, so the delete handler logs them and skips removing the grid
            ' row.
            Datos.Execute("up_MCL_CheckLists_Propietarios_Delete", "@IdCheckListPropietario", idCheckListPropietario)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region " Cubrir checklist "

    ''' <summary>
    ''' Muestra el formulario para cubrir un checklist.
    ''' </summary>
    Private Sub uxgrdAsignados_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdAsignados.CellContentClick
        Try
            ' Only clicks in the fill-in column open the form; it gets the clicked row's
            ' IdCheckList and this form's owner type and owner id.
            If e.ColumnIndex = uxColumnCubrir.Index Then
                myCheckListCubrirModiform = New CheckListCubrirModiForm()
                With myCheckListCubrirModiform
                    .Id = Datos.IsNullOrNothing(uxgrdAsignados.Rows(e.RowIndex).Cells(uxColumnIdCheckList.Name).Value, 0)
                    .IdTipoPropietario = iIdTipoPropietario
                    .IdPropietario = iIdPropietario
                    .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    .Show()
                End With
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Valida que el checklist que se esta asignando, no se encuentre ya asignado.
    ''' </summary>
    ''' <param name="idCheckList">Identificador del checklist.</param>
    ''' <param name="idPropietarioGuardar">Identificador del propietario.</param>
    Private Function ValidarChecklistPropietario(ByVal idCheckList As Integer, ByVal idPropietarioGuardar As Integer) As Boolean
        Dim parameters As New Datos.GestorParametros
        Dim dataTableMaestro As DataTable

        Try
            ' Returns True unless the select finds an existing assignment for this owner type,
            ' owner and checklist. If the query throws, the error is logged here and False is
            ' returned, so the caller skips the insert for that owner.
            ValidarChecklistPropietario = True
            With parameters
                .Add("@IdTipoPropietario", iIdTipoPropietario)
                .Add("@IdPropietario", idPropietarioGuardar)
                .Add("@IdCheckList", idCheckList)
            End With
            dataTableMaestro = Datos.Select("up_MCL_Checklists_Propietarios_Select", parameters)
            If Not dataTableMaestro Is Nothing AndAlso dataTableMaestro.Rows.Count > 0 Then
                ValidarChecklistPropietario = False
            End If
        Catch ex As Exception
            ValidarChecklistPropietario = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Se ejecuta cuando se guarda el checklist, para actualizar el grid.
    ''' </summary>
    Private Sub myCheckListCubrirModiform_FinGuardado() Handles myCheckListCubrirModiform.FinGuardado
        Try
            ' Reads the saved checklist's current name and writes it into every grid row whose
            ' IdCheckList equals the fill-in form's Id; for example, saving checklist 12 updates
            ' each row showing checklist 12.
            Dim dataTable As DataTable = Datos.Select("up_MCL_CheckLists_Select", "@IdCheckList", myCheckListCubrirModiform.Id)
            Dim dataGridViewRow As DataGridViewRow
            For Each dataGridViewRow In uxgrdAsignados.Rows
                If CInt(Datos.IsNullOrNothing(dataGridViewRow.Cells("uxColumnIdCheckList").Value, 0)) = myCheckListCubrirModiform.Id Then
                    dataGridViewRow.Cells("uxColumnNombre").Value = dataTable.Rows(0).Item("Nombre")
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#End Region

End Class
