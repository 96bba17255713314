' Edits the per-supplier percentages of one billing tariff type and the general percentage for
' that type. Choosing the type in the combo loads the general percentage and the supplier lines
' into the grid. The add, modify and delete buttons and grid selection work only on that in-memory
' table. GuardarOtrosDatos later writes the table through the insert, update and delete
' procedures, then stores the general percentage separately.
Imports Recursos
Public Class FacturacionTarifasNuevoModiForm

#Region "Declaraciones"
    ''' <summary>
    ''' After a tariff type is chosen this holds the same DataTable instance as myDataTable, so
    ''' lines edited here are the rows GuardarOtrosDatos saves.
    ''' </summary>
    Private myTableLineas As DataTable
    ''' <summary>
    ''' Nuevo runs the duplicate-entity check and appends a row; Modificar overwrites the row
    ''' currently selected in the grid.
    ''' </summary>
    Private Enum TipoAccionLinea
        Nuevo = 0
        Modificar = 1
    End Enum

#End Region

#Region "Propiedades"

    Public Property IdTipoTarifa As Integer

#End Region

#Region "Metodos"


#Region "Inicializacion y Validacion"

    Public Overrides Sub PostInicializacion()
        Try
            ' A positive IdTipoTarifa preselects the tariff type and locks the combo so the form
            ' edits only that type; zero or less leaves the choice to the user.
            If IdTipoTarifa > 0 Then
                PonerValor(IdTipoTarifa, uxcmbTipoEntidad)
                uxcmbTipoEntidad.Enabled = False
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[PostInicialización]")
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Return True
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
    End Sub

    ''' <summary>
    ''' Both saves share one Try, so if the line update throws, the general percentage is not stored
    ''' and the error is logged instead.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try

            ' The binder is built on myDataTable, which the line buttons have been editing through
            ' myTableLineas.
            Dim Enlaces As New Comun.Datos.GestorEnlaces(myDataTable)

            Enlaces.ProcedimientoInsert = "up_cf_TarifasFacturacionProveedores_Insert"
            Enlaces.ProcedimientoUpdate = "up_cf_TarifasFacturacionProveedores_Update"
            Enlaces.ProcedimientoDelete = "up_cf_TarifasFacturacionProveedores_Delete"

            '_________________________________
            'AÑADIMOS PARAMETROS DEL OBJETO
            Enlaces.Add("IdTarifaFacturacionProveedor", "@IdTarifaFacturacionProveedor", True)
            Enlaces.Add("IdTipoTarifaFacturacion", "@IdTipoTarifaFacturacion")
            Enlaces.Add("IdEntidad", "@IdEntidad")
            Enlaces.Add("Porcentaje", "@Porcentaje")

            '_________________________________
            'AÑADIMOS PARAMETROS EXTRAS SINO VIENEN EN EL OBJETO TABLA
            Enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            Enlaces.Actualiza()
            Enlaces = Nothing

            'Actualizar PorcentajeGeneral
            Using myGestor As New Comun.Datos.GestorParametros
                myGestor.Add("@IdTipoTarifaFacturacion", uxcmbTipoEntidad.Valor)
                myGestor.Add("@Porcentaje", uxnudPorcentajeGeneral.Valor)
                myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                Execute("up_cf_TarifasFacturacionProveedores_InsertYUpdate_PorcentajeGeneral", myGestor)

            End Using

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub uxcmbTipoTarifa_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoEntidad.SelectedValueChanged
        Try

            ' The same procedure serves two queries: @EsGeneral 1 returns the single general row,
            ' and @EsGeneral 0 returns the supplier lines.
            Dim myDataRow As DataRow = Comun.Datos.SelectRegistro(
                "up_cf_TarifasFacturacionProveedores_Select", _
                "@IdTipoTarifaFacturacion", uxcmbTipoEntidad.Valor, _
                "@EsGeneral", 1)

            'Actualizamos el porcentaje ya que aqui solo cargamos las lineas en el grid
            If Not myDataRow Is Nothing Then
                PonerValor(myDataRow("Porcentaje"), uxnudPorcentajeGeneral)
            Else
                ' A type with no general row yet shows 100 as its general percentage.
                PonerValor(100, uxnudPorcentajeGeneral)
            End If

            ' Replacing the table drops any unsaved line edits made for the previously selected
            ' type.
            myDataTable = Comun.Datos.Select(
                "up_cf_TarifasFacturacionProveedores_Select", _
                "@IdTipoTarifaFacturacion", uxcmbTipoEntidad.Valor, _
                "@EsGeneral", 0)

            myTableLineas = myDataTable

            CargaGrid(myTableLineas, uxgrd)

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipoTarifa_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfndEntidad_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndEntidad.ClickBoton
        Try
            ' TeldaVan's list of supplier entities, loaded by name at run time, picks the line's entity.
            Dim oObjeto As Object = Nothing
            Dim myType As Type = Nothing
            ' The form type is resolved by name from an assembly loaded at run time, so its
            ' properties are set by reflection rather than typed calls.
            CogerObjetosParaInvocacion(System.Reflection.Assembly.Load("TeldaVan"), oObjeto, myType, "EntidadesForm", Nothing)
            ' If either property name is missing, GetProperty returns Nothing, SetValue throws,
            ' and the error is logged.
            CType(oObjeto, Form).MdiParent = GLOBAL_FormularioPrincipalInstancia
            myType.GetProperty("Tipo").SetValue(oObjeto, RecursosCF.ComunCF.Datos.TipoEntidad.Proveedor, Nothing)
            myType.GetProperty("TipoDefinicion").SetValue(oObjeto, RecursosCF.ComunCF.Datos.TipoDefinicion.EmpresasProveedoras, Nothing)
            uxfndEntidad.ControlEnlazado = oObjeto
        Catch ex As Exception
            Log(ex, Me, True, "[uxfndEntidad_ClickBoton]")
        End Try
    End Sub

    Private Sub uxbtnAñadir_Click(sender As Object, e As EventArgs) Handles uxbtnAñadir.Click
        Try
            If Not ValidacionLinea(TipoAccionLinea.Nuevo) Then
                ' Resets the cursor when validation fails so the form does not stay in a busy
                ' state.
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            GuardarDatosLinea(TipoAccionLinea.Nuevo)
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub

    Private Sub uxbtnModificar_Click(sender As Object, e As EventArgs) Handles uxbtnModificar.Click
        Try
            If Not ValidacionLinea(TipoAccionLinea.Modificar) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            GuardarDatosLinea(TipoAccionLinea.Modificar)
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnModificar_Click]")
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(sender As Object, e As EventArgs) Handles uxbtnEliminar.Click
        Try
            ' Nothing selected means there is nothing to remove, so the user is told and no
            ' confirmation is asked.
            Dim myDataRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)

            If myDataRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.DefaultButton1 Or MsgBoxStyle.Critical Or _
                      MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then

                ControlUX.EliminarRegistro(uxgrd)

            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub

#End Region

#Region "Metodos Personalizados Vistos en Clase"

    Private Function ValidacionLinea(ByVal myTipoAccionLinea As TipoAccionLinea) As Boolean
        Try
            ValidacionLinea = True

            ' The comparison yields a nullable Boolean: no entity gives Nothing, which defaults to
            ' False; 0 gives False; 42 gives True. Only a positive id passes.
            If Not (uxfndEntidad.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxfndEntidad, "Atención, seleccione una entidad proveedora.")
                ValidacionLinea = False
            Else
                ' Clears an earlier error message once a valid entity is picked.
                uxErrorProvider.SetError(uxfndEntidad, String.Empty)
            End If

            If ValidacionLinea Then

                If myTipoAccionLinea = TipoAccionLinea.Nuevo AndAlso _
                    myTableLineas.Select("IdEntidad=" & uxfndEntidad.Valor).Length > 0 Then
                    uxErrorProvider.SetError(uxfndEntidad, "Atención, el registro ya existe.")
                    ValidacionLinea = False
                Else
                    If myTipoAccionLinea = TipoAccionLinea.Modificar Then
                        Dim myDataRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)
                        If myDataRow Is Nothing Then
                            ' Modifying with no selected row fails quietly, without setting an
                            ' error message.
                            Return False
                        End If
                    End If
                End If

            End If


        Catch ex As Exception
            ValidacionLinea = False
            Log(ex, Me, True, "[ValidacionLinea]")
        End Try
    End Function

    Private Sub GuardarDatosLinea(ByVal myTipoAccionLinea As TipoAccionLinea)
        Try
            Dim myDataRow As DataRow
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then

                ' The new row is only attached to the table after its values are filled in.
                myDataRow = myTableLineas.NewRow()

            Else
                myDataRow = ControlUX.CogeRegistroActual(uxgrd)
            End If

            ' Column names come from the grid columns' DataPropertyName, so the row fields and the
            ' grid columns stay aligned.
            myDataRow(uxColumnIdTipoTarifaFacturacion.DataPropertyName) = uxcmbTipoEntidad.Valor
            myDataRow(uxColumnIdEntidad.DataPropertyName) = uxfndEntidad.Valor
            myDataRow(uxColumnEntidad.DataPropertyName) = uxfndEntidad.TextoTextBox
            myDataRow(uxColumnPorcentaje.DataPropertyName) = uxnudPorcentaje.Valor

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                ' A modified row already belongs to the table, so only new rows are added.
                myTableLineas.Rows.Add(myDataRow)
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try
    End Sub

    Private Sub CargarDatosLinea()
        Try
            Dim myDataRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)

            ' Skips loading when nothing is selected or before any tariff type has loaded a table.
            If myDataRow IsNot Nothing AndAlso myTableLineas IsNot Nothing Then

                ' The entity finder is given both the id and its display text, with 0 passed as
                ' the fallback for an empty id.
                ControlUX.PonerValor(Comun.Datos.IsNullOrNothing(myDataRow("IdEntidad"), 0), _
                                     myDataRow("Entidad").ToString, uxfndEntidad)

                ControlUX.PonerValor(myDataRow("Porcentaje"), uxnudPorcentaje)
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[CargarDatosLinea]")
        End Try
    End Sub

    Private Sub uxgrd_SelectionChanged(sender As Object, e As EventArgs) Handles uxgrd.SelectionChanged
        ' Every selection change copies the selected line into the editors, so Modificar starts
        ' from the current values.
        CargarDatosLinea()
    End Sub

#End Region

#End Region

End Class
