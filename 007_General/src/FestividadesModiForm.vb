''' <summary>
''' Edits the places attached to a festivity, held in a DataTable that PostInicializacion loads for
''' the current Id and shows in uxgrdLugares. The uxcmbTipo value (102, 103 or 104) decides which
''' lookup procedure and form the finder uxfndLugar uses, and which id column a new place row fills.
''' The two buttons add and remove places in the in-memory table only. GuardarOtrosDatos then sends
''' the pending rows through a GestorEnlaces to the insert and delete procedures. PostInicializacion
''' has to run before the add handler, otherwise NewRow fails on Nothing and the error is only
''' logged.
''' </summary>
Public Class FestividadesModiForm
    Dim myDataTableLugares As DataTable

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    Public Overrides Sub PostInicializacion()
        ' The table stays shared by the grid, the add and delete handlers and GuardarOtrosDatos,
        ' so its row states carry the pending changes until save.
        myDataTableLugares = Recursos.Comun.Datos.Select("up_Festividades_Lugares_Select", "@IdFestividad", Id)
        Recursos.Comun.ControlUX.CargaGrid(myDataTableLugares, uxgrdLugares)
    End Sub
    Private Sub uxcmbTipo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipo.SelectedValueChanged
        Try
            ' Each case points the finder at a different procedure and value column, for example
            ' 104 reads IdLocalidad from up_Localidades_Select. Any other value leaves the
            ' previous configuration, but the places below are still cleared.
            Select Case Recursos.Comun.Datos.IsNullOrNothing(uxcmbTipo.Valor, 0)
                Case 102
                    uxfndLugar.Texto = "Pais"
                    uxfndLugar.ProcSelect = "up_Paises_Select"
                    uxfndLugar.MiembroMostrar = "Nombre"
                    uxfndLugar.MiembroValor = "IdPais"
                    uxfndLugar.NombreParametroFiltrado = "@Nombre"
                Case 103
                    uxfndLugar.Texto = "Comunidad"
                    uxfndLugar.ProcSelect = "up_Comunidades_Select"
                    uxfndLugar.MiembroMostrar = "Nombre"
                    uxfndLugar.MiembroValor = "IdComunidad"
                    uxfndLugar.NombreParametroFiltrado = "@Nombre"
                Case 104
                    uxfndLugar.Texto = "Localidad"
                    uxfndLugar.ProcSelect = "up_Localidades_Select"
                    uxfndLugar.MiembroMostrar = "Nombre"
                    uxfndLugar.MiembroValor = "IdLocalidad"
                    uxfndLugar.NombreParametroFiltrado = "@Nombre"
            End Select
            If myDataTableLugares IsNot Nothing AndAlso myDataTableLugares.Rows.Count > 0 Then
                Dim myDataDataRow As DataRow
                For Each myDataDataRow In myDataTableLugares.Rows

                    If myDataDataRow.RowState <> DataRowState.Deleted Then
                        ' AcceptChanges turns an Added row into Unchanged, so Delete marks it
                        ' Deleted instead of removing it from Rows. This keeps the For Each
                        ' enumeration valid. Rows that are already Deleted are skipped, because
                        ' AcceptChanges would drop them from the collection.
                        myDataDataRow.AcceptChanges()
                        myDataDataRow.Delete()
                    End If
                Next
            End If
            ' Clearing the finder stops a place picked under the old type from being added under
            ' the new one.
            uxfndLugar.TextBox.Text = ""
            uxfndLugar.Valor = 0
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxfndLugar_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndLugar.ClickBoton
        Try
            ' Only the three known types get a browse form. Any other value keeps whatever
            ' ControlEnlazado was set before.
            Select Case Recursos.Comun.Datos.IsNullOrNothing(uxcmbTipo.Valor, 0)
                Case 102
                    uxfndLugar.ControlEnlazado = New PaisesForm
                Case 103
                    uxfndLugar.ControlEnlazado = New ComunidadesForm
                Case 104
                    uxfndLugar.ControlEnlazado = New LocalidadesForm
            End Select
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxbtnSociedadNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSociedadNuevo.Click
        Try
            'Asignar Valores
            Dim myDataDataRow As DataRow
            ' A finder value of 0 counts as no place chosen.
            If Recursos.Comun.Datos.IsNullOrNothing(uxfndLugar.Valor, 0) = 0 Then
                MsgBox("Debe selecionar un lugar", MsgBoxStyle.Information, "Añadir lugar") : Exit Sub
            End If
            myDataDataRow = myDataTableLugares.NewRow
            With myDataDataRow
                .Item("Nombre") = uxfndLugar.TextoTextBox
                ' Only the id column for the current type is set, so a row carries one kind of
                ' place. Nombre is copied for display in the grid.
                Select Case Recursos.Comun.Datos.IsNullOrNothing(uxcmbTipo.Valor, 0)
                    Case 102
                        .Item("IdPais") = uxfndLugar.Valor
                    Case 103
                        .Item("IdComunidadAutonoma") = uxfndLugar.Valor
                    Case 104
                        .Item("IdLocalidad") = uxfndLugar.Valor
                End Select

            End With
            myDataTableLugares.Rows.Add(myDataDataRow)
            ' Resetting to 0 and empty text means the next add again needs a fresh selection.
            Recursos.Comun.ControlUX.PonerValor(0, "", uxfndLugar)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxbtnSociedadEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSociedadEliminar.Click
        Try
            Dim myDatarow As DataRow
            myDatarow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdLugares)
            If myDatarow Is Nothing Then
                MsgBox("Debe selecionar un lugar", MsgBoxStyle.Information, "Eliminar lugar") : Exit Sub
            End If
            ' The row is only marked in the table; the delete procedure runs at save time.
            Recursos.Comun.ControlUX.EliminarRegistro(uxgrdLugares)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Public Overrides Sub GuardarOtrosDatos()
        Dim myLink As New Recursos.Comun.Datos.GestorEnlaces
        With myLink
            .DataSource = myDataTableLugares
            .Add("IdFestividadLugar", "@IdFestividadLugar", True)

            ' Only the current type's id column is mapped. Changing the type marks every earlier
            ' row Deleted, so the pending inserts all share that column.
            Select Case Recursos.Comun.Datos.IsNullOrNothing(uxcmbTipo.Valor, 0)
                Case 102
                    .Add("IdPais", "@IdPais")
                Case 103
                    .Add("IdComunidadAutonoma", "@IdComunidadAutonoma")
                Case 104
                    .Add("IdLocalidad", "@IdLocalidad")
            End Select

            ' Every insert and delete call also receives the owning festivity id.
            .ParametrosExtra.Add("@IdFestividad", Id)
            .ProcedimientoDelete = "up_Festividades_Lugares_Delete"
            .ProcedimientoInsert = "up_Festividades_Lugares_Insert"
            .Actualiza()
        End With
    End Sub

    Public Overrides Sub CargarControles()

    End Sub

    ''' <summary>
    ''' Returns an empty table, since this form's data comes from PostInicializacion instead.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
    End Sub

    ''' <summary>
    ''' Only the description is required. Its error mark is set or cleared on each call, and an
    ''' exception is logged and counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim valida As Boolean = True
            If String.IsNullOrEmpty(uxtxtDescripcion.Valor) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Por favor, introduzca un nombre.")
                valida = False
            Else
                uxErrorProvider.SetError(uxtxtDescripcion, String.Empty)
            End If
            Return valida

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function
End Class
