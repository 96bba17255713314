' Edits a contact classification record together with its list of associated owner types. This
' form sets the single-associates flag from the main record in myDataTable, then loads the child
' rows by Id into myDataTableAsociados. It writes those rows back through insert and delete
' procedures. The two option buttons decide whether the child list is used: choosing the
' all-associates option marks every child row deleted and locks the add and remove controls. Add,
' remove and cell selection change only the in-memory table, which is written to the database when
' GuardarOtrosDatos runs.
Imports Recursos
Imports System.Data.SqlClient
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones
Imports Recursos.Localizar

Public Class ContactosClasificacionesModiForm
    Inherits GalvaraFormModi20
#Region "Declaraciones"
    ''' <summary>
    ''' Child rows linking this classification to owner types. The field stays Nothing until
    ''' PostInicializacion loads it, and the grid handlers and GuardarOtrosDatos all work on this
    ''' same table.
    ''' </summary>
    Private myDataTableAsociados As DataTable
#End Region
#Region "Sobrecargados"
    Public Overrides Function CargarDatos() As DataTable
        Return New System.Data.DataTable()
    End Function
    Public Overrides Sub CargarControles()
    End Sub
    Public Overrides Sub PostInicializacion()
        If myDataTable IsNot Nothing Then
            If myDataTable.Rows.Count > 0 Then
                ' A null flag counts as 0, so a record without a value opens with the
                ' all-associates option. Setting either option here raises the CheckedChanged
                ' handler while myDataTableAsociados is still Nothing, so that handler deletes no
                ' rows.
                If CInt(IsNullOrNothing(myDataTable.Rows(0).Item("ValidoSoloAsociadosIndicados"), 0)) = 0 Then
                    Me.uxoptValidoParaTodosAsociados.Checked = True
                Else
                    Me.uxoptValidoAsociadosSeleccionados.Checked = True
                End If
            End If
        End If
        ' Child rows are loaded only after the option is set, so the option change above cannot
        ' clear them.
        myDataTableAsociados = [Select]("up_ContactosClasificaciones_ContactosTiposPropietarios_Select", "@IdContactoClasificacion", Id)
        CargaGrid(myDataTableAsociados, Me.uxgrdAsociados)
    End Sub
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
                Exit Function
            Else
                ' Clearing the error when a name is present removes a message left by an earlier
                ' failed attempt.
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If
        Catch Exc As Exception
            ValidarDatos = False
            Log(Exc, Me)
        End Try
    End Function
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Selected-associates maps to 1 and all-associates to 0, the same values
        ' PostInicializacion reads back.
        If Me.uxoptValidoAsociadosSeleccionados.Checked Then
            enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 1)
        Else
            enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 0)
        End If
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub
    Public Overrides Sub GuardarOtrosDatos()
        Dim Enlace As New Recursos.Comun.Datos.GestorEnlaces

        With Enlace
            .DataSource = myDataTableAsociados
            ' Only insert and delete procedures are set, matching the handlers, which only add or
            ' delete rows. @IdContactoClasificacion comes from Id, so the parent key must be known
            ' when this runs.
            .ProcedimientoInsert = "up_ContactosClasificaciones_ContactosTiposPropietarios_Insert"
            .ProcedimientoDelete = "up_ContactosClasificaciones_ContactosTiposPropietarios_Delete"
            .Add("IdContactoClasificacionContactoTipoPropietario", "@IdContactoClasificacionContactoTipoPropietario", True)
            .Add("IdContactoTipoPropietario", "@IdContactoTipoPropietario")

            .ParametrosExtra.Add("@IdContactoClasificacion", Id)
            .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            .Actualiza()
        End With
    End Sub
#End Region
#Region "Eventos"
    Private Sub uxoptValidoParaTodosAsociados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxoptValidoParaTodosAsociados.CheckedChanged
        Dim dtroAsociado As DataRow
        Try
            ' Selecting the other option unchecks this one and raises this event too, so the else
            ' branch is what enables the controls again.
            If Me.uxoptValidoParaTodosAsociados.Checked = True AndAlso Me.myDataTableAsociados IsNot Nothing Then 'Para todos
                For Each dtroAsociado In Me.myDataTableAsociados.Rows
                    If dtroAsociado.RowState <> DataRowState.Deleted Then
                        ' AcceptChanges first turns an Added row into Unchanged, so Delete marks
                        ' it Deleted instead of removing it from Rows, which would break the For
                        ' Each enumeration. Deleted rows then reach the delete procedure in
                        ' GuardarOtrosDatos.
                        dtroAsociado.AcceptChanges()
                        dtroAsociado.Delete()
                    End If
                Next
                PonerValor(DBNull.Value, Me.uxcmbAsociado)
                Me.uxcmbAsociado.Enabled = False
                Me.uxbtnAñadir.Enabled = False
                Me.uxbtnEliminar.Enabled = False
            Else
                If Me.uxoptValidoAsociadosSeleccionados.Checked = True Then
                    Me.uxcmbAsociado.Enabled = True
                    Me.uxbtnAñadir.Enabled = True
                    Me.uxbtnEliminar.Enabled = True
                End If
            End If
        Catch Exc As Exception
            Log(Exc, Me)
        End Try
    End Sub
    Private Sub uxbtnAñadir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Dim Registro As DataRow
        Try
            If ValidarTipoPropietario() = False Then
                Exit Sub
            End If
            Registro = Me.myDataTableAsociados.NewRow

            With Registro
                ' The key is left null because the row is not yet in the database; TipoPropietario
                ' keeps the combo text so the grid can show a name.
                .Item("IdContactoClasificacionContactoTipoPropietario") = DBNull.Value
                .Item("IdContactoTipoPropietario") = Me.uxcmbAsociado.Valor
                .Item("TipoPropietario") = Me.uxcmbAsociado.ComboBox.Text
            End With

            'y añadimos el registro a la tabla
            Me.myDataTableAsociados.Rows.Add(Registro)
            PonerValor(DBNull.Value, Me.uxcmbAsociado)
        Catch Exc As Exception
            Log(Exc, Me)
        End Try
    End Sub
    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Dim Registro As DataRow
        Try
            Registro = CogeRegistroActual(Me.uxgrdAsociados)

            ' When CogeRegistroActual gives Nothing, the user is asked to select an associate and
            ' nothing is removed.
            If Registro Is Nothing Then
                MsgBox("Debe seleccionar un asociado.", MsgBoxStyle.Information, "Eliminar asociado")
                Exit Sub
            End If
            EliminarRegistro(Me.uxgrdAsociados)

            PonerValor(DBNull.Value, Me.uxcmbAsociado)
        Catch Exc As Exception
            Log(Exc, Me)
        End Try
    End Sub
    Private Sub uxgrdAsociados_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdAsociados.CellEnter
        Dim Registro As DataRow
        Try
            Registro = CogeRegistroActual(Me.uxgrdAsociados)

            With Registro
                ' Entering a cell copies that row's owner type into the combo box, keeping the
                ' combo in step with the grid selection.
                PonerValor(.Item("IdContactoTipoPropietario"), Me.uxcmbAsociado)
            End With
        Catch Exc As Exception
            Log(Exc, Me)
        End Try
    End Sub
#End Region
#Region "Funciones"
    Private Function ValidarTipoPropietario() As Boolean
        Try
            ValidarTipoPropietario = True
            ' The error is cleared first so a previous message does not linger when this check now
            ' passes.
            uxErrorProvider.SetError(Me.uxcmbAsociado, String.Empty)

            ' A null or 0 value means no associate was chosen; an empty combo gives 0 and fails
            ' here.
            If CInt(IsNullOrNothing(uxcmbAsociado.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(Me.uxcmbAsociado, "Por favor, introduzca un asociado.")
                ValidarTipoPropietario = False
                Exit Function
            End If

            ' With Valor 3 the filter is "IdContactoTipoPropietario = 3". A separate view shows
            ' current rows only, so a kind deleted from the grid can be added again.
            Dim dvAsociados As New DataView(Me.myDataTableAsociados)
            dvAsociados.RowFilter = "IdContactoTipoPropietario = " & CStr(Me.uxcmbAsociado.Valor)

            ' Any match among current rows, such as adding type 3 a second time, blocks the add.
            If dvAsociados.Count > 0 Then
                uxErrorProvider.SetError(Me.uxcmbAsociado, "Este tipo de propietario ya se asigno.")
                ValidarTipoPropietario = False
                Exit Function
            End If
        Catch Exc As Exception
            ValidarTipoPropietario = False
            Log(Exc, Me)
        End Try
    End Function
#End Region

End Class
