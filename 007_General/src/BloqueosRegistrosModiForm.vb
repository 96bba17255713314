' Edits a lock record tied to one company and maintains the users assigned to it, using two
' in-memory DataTables shown in two grids. PostInicializacion loads the assigned users first,
' because the available-users query excludes every IdIdentidad already in the assigned table. The
' assign and remove buttons copy selected rows from one table to the other and delete them from
' the source. ValidarDatos enforces one lock per company. GuardarOtrosDatos then sends the
' assigned table to the insert and delete procedures, but only once the lock has an Id.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Declaraciones

Public Class BloqueosRegistrosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20


#Region "Declaraciones"
    ''' <summary>
    ''' Rebuilt on each search, so rows moved here by the remove button are replaced by fresh query
    ''' results.
    ''' </summary>
    Private myDataTableDisponibles As DataTable
    ''' <summary>
    ''' Holds the saved users of this lock plus any pending additions and deletions, until
    ''' GuardarOtrosDatos sends them.
    ''' </summary>
    Private myDataTableAsignados As DataTable
#End Region

#Region "Overrides"
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
        ' Once the lock is saved, its company is fixed, so the uniqueness check in ValidarDatos
        ' cannot be bypassed by switching companies.
        If Me.Id > 0 Then
            uxcmbSociedad.Enabled = False
        End If
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' The assigned table must exist before CargarGridDisponibles reads its IdIdentidad
            ' values for the exclusion filter.
            CargarGridAsignados()
            CargarGridDisponibles()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overloads Overrides Function ValidarDatos() As Boolean
        Dim resultado As Boolean
        Try
            resultado = True
            If ControlUX.CogeRegistroActual(uxcmbSociedad.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbSociedad, "Por favor, seleccione la sociedad.")
                resultado = False
            Else
                uxErrorProvider.SetError(uxcmbSociedad, String.Empty)
                Dim Sociedad As DataRow = Recursos.Comun.Datos.SelectRegistro(ProcSelect, "@IdSociedad", uxcmbSociedad.Valor)
                ' A row found for the company is accepted only when it is this same lock. For
                ' example, editing lock 7 finds lock 7 and passes, while a new lock (Id 0) that
                ' finds lock 7 fails.
                If Sociedad IsNot Nothing AndAlso CInt(Sociedad("IdBloqueoRegistro")) <> Id Then
                    uxErrorProvider.SetError(uxcmbSociedad, "Ya existe un bloqueo para la sociedad seleccionada.")
                    resultado = False
                Else
                    uxErrorProvider.SetError(uxcmbSociedad, String.Empty)
                End If
            End If
        Catch ex As Exception
            ' Any exception blocks the save instead of letting it continue unchecked.
            resultado = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
        Return resultado
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Dim GE As New Datos.GestorEnlaces(myDataTableAsignados)

        Try

            ' With Id 0 there is no parent key for @IdBloqueoRegistro, so the assigned users are
            ' not sent in this call.
            If Me.Id > 0 Then
                With GE
                    .ProcedimientoInsert = "up_BloqueosRegistros_Usuarios_Insert"
                    .ProcedimientoDelete = "up_BloqueosRegistros_Usuarios_Delete"
                    .Add("IdBloqueoRegistroUsuario", "@IdBloqueoRegistroUsuario", True)
                    .Add("IdUsuario", "@IdUsuario")
                    .Add("IdTipoUsuario", "@IdTipoUsuario")
                    .ParametrosExtra.Add("@IdBloqueoRegistro", Me.Id)
                    .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    .Actualiza()
                End With
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub
#End Region

#Region "Eventos"
    Private Sub uxbtnBuscarUsuarios_Click(sender As Object, e As EventArgs) Handles uxbtnBuscarUsuarios.Click
        Try
            CargarGridDisponibles()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminarTodo_Click(sender As Object, e As EventArgs) Handles uxbtnEliminarTodo.Click

    End Sub

    Private Sub uxbtnEliminar_Click(sender As Object, e As EventArgs) Handles uxbtnEliminar.Click
        Try
            Dim ListaRegistros As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdAsignados)
            If ListaRegistros Is Nothing Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim nuevafila As DataRow
            ' Each moved row keeps only the display and key columns. Calling Delete on a row added
            ' since loading removes it outright, while a row loaded from the database is marked
            ' Deleted so the save can remove it.
            For Each fila As DataRow In ListaRegistros
                nuevafila = myDataTableDisponibles.NewRow
                nuevafila("IdIdentidad") = fila("IdIdentidad")
                nuevafila("IdUsuario") = fila("IdUsuario")
                nuevafila("IdTipousuario") = fila("IdTipousuario")
                nuevafila("Usuario") = fila("Usuario")
                nuevafila("TipoUsuario") = fila("TipoUsuario")
                nuevafila("Nombre") = fila("Nombre")
                myDataTableDisponibles.Rows.Add(nuevafila)
                fila.Delete()
            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAsignar_Click(sender As Object, e As EventArgs) Handles uxbtnAsignar.Click
        Try
            Dim ListaRegistros As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdDisponibles)
            If ListaRegistros Is Nothing Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim nuevafila As DataRow
            Dim rows() As DataRow
            For Each fila As DataRow In ListaRegistros
                ' The filter is built from the row values. For example, user 5 of type 2 gives
                ' "IdUsuario = 5 AND IdTipousuario = 2". A match means the user is already
                ' assigned, and the row stays in the available list.
                rows = myDataTableAsignados.Select("IdUsuario = " & CStr(fila("IdUsuario")) & " AND IdTipousuario = " & CStr(fila("IdTipousuario")))
                If rows.Length = 0 Then
                    nuevafila = myDataTableAsignados.NewRow
                    ' A null key marks the row as new, as opposed to rows loaded from
                    ' up_BloqueosRegistros_Usuarios_Select.
                    nuevafila("IdBloqueoRegistroUsuario") = DBNull.Value
                    nuevafila("IdIdentidad") = fila("IdIdentidad")
                    nuevafila("IdUsuario") = fila("IdUsuario")
                    nuevafila("IdTipousuario") = fila("IdTipousuario")
                    nuevafila("Usuario") = fila("Usuario")
                    nuevafila("TipoUsuario") = fila("TipoUsuario")
                    nuevafila("Nombre") = fila("Nombre")
                    myDataTableAsignados.Rows.Add(nuevafila)
                    fila.Delete()
                End If

            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAsignarTodo_Click(sender As Object, e As EventArgs) Handles uxbtnAsignarTodo.Click

    End Sub
#End Region

#Region "Metodos privados"
    Private Sub CargarGridDisponibles()
        Dim gp As New Recursos.Comun.Datos.GestorParametros
        Dim filtro As String
        filtro = String.Empty
        Try

            ' Each search filter is sent only when its checkbox is ticked; otherwise the parameter
            ' is omitted entirely.
            If uxfltUsuario.Checked Then
                gp.Add("@Usuario", uxfltUsuario.Valor)
            End If

            If uxfltNombre.Checked Then
                gp.Add("@Nombre", uxfltNombre.Valor)
            End If


            ' The exclusion list is built from the in-memory assigned table, so users added but
            ' not yet saved are also left out of the search results.
            filtro = Recursos.Comun.Datos.CogeCadenaValores(myDataTableAsignados, "IdIdentidad", ","c)
            If filtro <> String.Empty Then
                gp.Add("@CadenaIdsIdentidadNotIn", filtro)
            End If

            myDataTableDisponibles = Recursos.Comun.Datos.Select("SeguridadUnificada_Identidad_Select", gp)
            Recursos.Comun.ControlUX.CargaGrid(myDataTableDisponibles, uxgrdDisponibles)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub CargarGridAsignados()
        Try
            ' Passing Id 0 for a new lock loads the table structure that the assign button needs
            ' to add rows.
            myDataTableAsignados = Recursos.Comun.Datos.Select("up_BloqueosRegistros_Usuarios_Select", "@IdBloqueoRegistro", Me.Id)
            Recursos.Comun.ControlUX.CargaGrid(myDataTableAsignados, uxgrdAsignados)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region
   
End Class
