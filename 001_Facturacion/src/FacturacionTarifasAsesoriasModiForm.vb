Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.KeyDown
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Comun.DataGridView
Imports Recursos.Comun.WindowsAPI

Public Class FacturacionTarifasAsesoriasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20
#Region "Variables"
    ''' <summary>
    ''' This holds the tier rows bound to the grid, including Deleted-state rows until they are
    ''' saved.
    ''' </summary>
    Private myTableTramos As DataTable

#End Region

#Region "Inicializacion"

    ''' <summary>
    ''' When True on a new tariff, the tariff is fixed as general.
    ''' </summary>
    Public Property EsTarifaGeneral As Boolean

    ''' <summary>
    ''' When above 0 on a new tariff, the tariff is fixed to this firm as firm-specific.
    ''' </summary>
    Public Property IdEntidadAsesoria As Integer

    ''' <summary>
    ''' The unassigned item lets IVA-included be left empty, which hides and clears the IVA
    ''' percentage.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            ' Añadir elemento sin asignar al selector booleano
            AñadeElementoSinAsignar(uxcmbIvaIncluido.ComboBox)

        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Si es un alta
            If Me.Id = 0 Then
                ' Poner campos por defecto
                PonerValor(Today.Year, uxnudAño)
                ' Es tarifa general
                If EsTarifaGeneral Then
                    PonerValor(1, uxcmbTarifaGeneral.ComboBox)
                    uxcmbTarifaGeneral.Enabled = False
                End If

                ' Es una entidad de asesoría
                If Me.IdEntidadAsesoria > 0 Then
                    ' This runs after the general-tariff branch, so if both properties are set,
                    ' the tariff ends up firm-specific.
                    PonerValor(0, uxcmbTarifaGeneral.ComboBox)
                    uxcmbTarifaGeneral.Enabled = False

                    Dim row As DataRow = SelectRegistro("up_cf_Entidades_Select", "@IdEntidad", Me.IdEntidadAsesoria)
                    PonerValor(Me.IdEntidadAsesoria, row("NombreComercial").ToString, uxfndAsesorias)
                    uxfndAsesorias.Enabled = False
                End If

            Else
                ' Campos están deshabilitados
                uxnudAño.Enabled = False
                ' On an existing tariff the year, dates and firm are locked at load.
                uxpckFechaInicio.Enabled = False
                uxpckFechaFin.Enabled = False
                uxfndAsesorias.Enabled = False
            End If

            ' Tiers are loaded for both new and existing tariffs. Add, delete and save all work on
            ' this table.
            myTableTramos = [Select](“up_cf_FacturacionTarifasAsesorias_Tramos_Select”, “@IdFacturacionTarifaAsesoria”, Me.Id)
            CargaGrid(myTableTramos, uxgrd)

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub
#End Region

#Region "Guardar Datos"
    ''' <summary>
    ''' Every check runs and sets or clears its own error icon, so all problems show at once.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim valido As Boolean = True

            ' Validaciones
            Dim gParametros As New GestorParametros
            ' Tipo tarifa
            gParametros.Add(“@IdTipoTarifa”, uxcmbTipoTarifa.Valor)
            ' Es de tipo general
            gParametros.Add(“@esTarifaGeneral”, uxcmbTarifaGeneral.Valor)
            ' Fecha inicio
            gParametros.Add(“@FechaDesde”, uxpckFechaInicio.Valor)
            ' Fecha fin
            gParametros.Add(“@FechaHasta”, uxpckFechaFin.Valor)

            If Me.Id > 0 Then
                ' This leaves the tariff being edited out of the duplicate search, so it cannot
                ' clash with itself.
                gParametros.Add("@NotInIdsFacturacionTarifaAsesoria", Me.Id)
            End If

            ' Si ha seleccionado tipo es de entidad
            If uxcmbTarifaGeneral.ValorNullableOfInteger = 0 Then
                ' Identidad de la asesoria
                gParametros.Add(“@IdEntidadAsesoria”, uxfndAsesorias.Valor)
            End If

            ' Si ya exste una tarifa...
            If SelectRegistro(“up_cf_FacturacionTarifasAsesorias_Select”, gParametros) IsNot Nothing Then
                ' A match means another tariff of the same type and scope already covers these
                ' dates.
                uxErrorProvider.SetError(uxpckFechaFin, “Error. Ya existe una tarifa de ese tipo en el período de fechas indicado.”)
                valido = False
            Else
                uxErrorProvider.SetError(uxpckFechaFin, String.Empty)
            End If

            ' Si no es tarifa general y no ha seleccionado asesoría
            If uxcmbTarifaGeneral.ValorNullableOfInteger = 0 AndAlso uxfndAsesorias.ValorNullableOfInteger.GetValueOrDefault() = 0 Then
                uxErrorProvider.SetError(uxfndAsesorias, "Por favor, seleccione una asesoría.")
                valido = False
            Else
                uxErrorProvider.SetError(uxfndAsesorias, String.Empty)
            End If

            ' Si la fecha inicio es mayor que la fecha final
            If uxpckFechaInicio.Valor > uxpckFechaFin.Valor Then
                uxErrorProvider.SetError(uxpckFechaInicio, "Atención. La fecha de inicio no puede ser mayor que la de fin.")
                valido = False
            Else
                uxErrorProvider.SetError(uxpckFechaInicio, String.Empty)
            End If

            ' Si es de tipo "Alta por tramos"
            If uxcmbTipoTarifa.ValorNullableOfInteger = 126 AndAlso myTableTramos.Select(String.Empty, String.Empty, DataViewRowState.CurrentRows).Length = 0 Then
                ' A tier tariff needs at least one tier.
                uxErrorProvider.SetError(uxgrd, "Atención. Debe de introducir al menos un tramo de tarifa.")
                valido = False
            Else
                uxErrorProvider.SetError(uxgrd, String.Empty)
            End If

            ' Si es de tipo "Alta por tramos"
            If valido AndAlso uxcmbTipoTarifa.ValorNullableOfInteger = 126 Then
                ' In grid order, each Hasta must be at least the largest one seen so far. Equal
                ' values pass, and Desde is not checked. For example, 10, 50, 30 fails at 30.
                Dim maximoHasta As Decimal = 0
                For Each row As DataGridViewRow In uxgrd.Rows
                    If CDec(row.Cells(uxColumnHasta.Name).Value) < maximoHasta Then
                        valido = False
                    Else
                        maximoHasta = CDec(row.Cells(uxColumnHasta.Name).Value)
                    End If
                Next

                If Not valido Then
                    uxErrorProvider.SetError(uxgrd, “Atención. El orden de los tramos no es correlativo.”)
                Else
                    uxErrorProvider.SetError(uxgrd, String.Empty)
                End If
            End If

            Return valido

        Catch ex As Exception
            Log(ex, Me, True, "[ValidarDatos]")
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try
            ' Añadimos si es una tarifa de asesoria, la entidad que le corresponde
            If uxcmbTarifaGeneral.ValorNullableOfInteger = 0 Then
                ' The firm is sent only for firm-specific tariffs. General tariffs go without
                ' @IdEntidadAsesoria.
                enlaces.ParametrosExtra.Add("@IdEntidadAsesoria", uxfndAsesorias.Valor)
            End If

            ' Al ser una tarifa por tramos, añadimos el año
            If uxcmbTipoTarifa.ValorNullableOfInteger = 126 Then
                ' The year is sent only for tier tariffs. Renovación relies on the dates alone.
                enlaces.ParametrosExtra.Add("@Año", uxnudAño.Valor)
            End If

            ' Añadimos IdIdentidad
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatos]")
        End Try
    End Sub

    ''' <summary>
    ''' Tiers are linked to their tariff through Me.Id, so this relies on Id already holding the
    ''' saved tariff's key.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Si es una tarifa por tramos
            If uxcmbTipoTarifa.ValorNullableOfInteger = 126 Then
                ' Actualiza los tramos de la tarifa
                Dim Enlace As New GestorEnlaces(myTableTramos)
                Enlace.ProcedimientoInsert = "up_cf_FacturacionTarifasAsesorias_Tramos_Insert"
                Enlace.ProcedimientoUpdate = "up_cf_FacturacionTarifasAsesorias_Tramos_Update"
                Enlace.ProcedimientoDelete = "up_cf_FacturacionTarifasAsesorias_Tramos_Delete"
                Enlace.Add("IdFacturacionTarifaAsesoriaTramo", "@IdFacturacionTarifaAsesoriaTramo", True)
                Enlace.Add("Tramo", "@Tramo")
                Enlace.Add("Desde", "@Desde")
                Enlace.Add("Hasta", "@Hasta")
                Enlace.Add("ImporteAlta", "@ImporteAlta")
                Enlace.Add("ImporteRenovacion", "@ImporteRenovacion")
                Enlace.Add("Porcentaje", "@Porcentaje")
                Enlace.ParametrosExtra.Add("@IdFacturacionTarifaAsesoria", Me.Id)
                Enlace.Actualiza()
                Enlace = Nothing
            End If

            Dim gParametros As New GestorParametros
            ' Identificador de la tarifa
            gParametros.Add("@IdFacturacionTarifaAsesoria", Me.Id)
            ' This runs on every save, whatever the tariff type, and asks for contracts already
            ' billed to be updated as well.
            gParametros.Add("@UpdatearFacturados", 1)
            gParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            Execute("up_cf_ContratosFormacion_InsertYUpdate_Facturacion", gParametros)

        Catch ex As Exception
            ' Exceptions here are logged and not rethrown, so the caller is not told that the tier
            ' or contract update failed.
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub
#End Region

#Region "Métodos"

    ''' <summary>
    ''' Evento ocurrido al cambiar el valor del año
    ''' </summary>
    Private Sub uxnudAño_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxnudAño.ValueChanged
        Try
            ' Asigna fecha inicio al 1 de enero del año dado
            PonerValor(New DateTime(Convert.ToInt32(uxnudAño.Valor), 1, 1), uxpckFechaInicio)

            ' Asigna fecha de fin al 31 de diciembre del año dado
            PonerValor(New DateTime(Convert.ToInt32(uxnudAño.Valor), 12, 31), uxpckFechaFin)

        Catch ex As Exception
            Log(ex, Me, True, "[uxnudAño_ValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Evento ocurrido al cambiarse el tipo de tarifa
    ''' </summary>
    Private Sub uxcmbTarifaGeneral_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTarifaGeneral.SelectedValueChanged
        Try
            ' The firm finder is shown only for a firm-specific tariff (0). It is hidden for a
            ' general tariff and when nothing is selected.
            uxfndAsesorias.Visible = (uxcmbTarifaGeneral.ValorNullableOfInteger = 0)

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTarifaGeneral_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Evento ocurrido al cambiarse el tipo de tarifa
    ''' </summary>
    Private Sub uxcmbTipoTarifa_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoTarifa.SelectedValueChanged
        Try
            ' Si es de tipo alta por tramos
            If uxcmbTipoTarifa.ValorNullableOfInteger = 126 Then ' Alta por tramos
                uxgbxPorcentaje.Enabled = False
                uxgbxTramo.Enabled = True
                ' For tier tariffs the dates come from the year, so they are not edited directly.
                uxpckFechaInicio.Enabled = False
                uxpckFechaFin.Enabled = False
                uxnudAño.Enabled = True
                uxnudAño.Visible = True

                ' Si es de tipo Renovación
            ElseIf uxcmbTipoTarifa.ValorNullableOfInteger = 125 Then ' Renovación
                ' This is the Renovación case. It uses a single percentage and free dates, and the
                ' year is hidden. Any other type value leaves the controls as they are.
                uxgbxPorcentaje.Enabled = True
                uxgbxTramo.Enabled = False
                uxpckFechaInicio.Enabled = True
                uxpckFechaFin.Enabled = True
                uxnudAño.Enabled = False
                uxnudAño.Visible = False
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipoTarifa_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Evento ocurrido al cambiarse el atributo incluye o no el iva
    ''' </summary>
    Private Sub uxcmbIvaIncluido_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbIvaIncluido.SelectedValueChanged
        Try
            ' With no IVA-included choice, the IVA percentage is hidden and cleared so no stale
            ' rate is saved.
            If uxcmbIvaIncluido.Valor Is DBNull.Value Then
                uxcmbPorcentaje_Iva.Visible = False
                PonerValor(DBNull.Value, uxcmbPorcentaje_Iva)
            Else
                uxcmbPorcentaje_Iva.Visible = True
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbIvaIncluido_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Evento ocurrido al hacer click en e botón añadir
    ''' </summary>
    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            ' Si la línea no es válida salimos de la función
            If Not ValidacionLinea() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLinea()

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Evento ocurrido al hacer click sobre el botón eliminar
    ''' </summary>
    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            Dim rowSel As DataRow = CogeRegistroActual(uxgrd)

            If rowSel Is Nothing Then
                MsgBox(“Seleccione un registro.”, MsgBoxStyle.Information, “Eliminar”)
                Exit Sub
            End If

            ' After a delete, the remaining tiers are renumbered so their numbers stay
            ' consecutive.
            If MsgBox(“¿Confirma la eliminación del registro seleccionado?”, CType(MsgBoxStyle.YesNo _
                                               + MsgBoxStyle.Question _
                                               + MsgBoxStyle.Critical, MsgBoxStyle), _
                                         “Confirmación”) = MsgBoxResult.Yes Then
                ' Eliminamos la fila seleccionada
                EliminarRegistro(uxgrd)

                ' Actualizamos número de orden
                ActualizarNumeroOrden()
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Actualizmos el número de tramo
    ''' </summary>
    Private Sub ActualizarNumeroOrden()
        Try
            Dim num As Integer = 0
            For Each row As DataGridViewRow In uxgrd.Rows
                Dim rowOrg As DataRow = CogeRegistro(row)
                ' Deleted rows stay in the table until saved so their delete can be sent, and they
                ' must be skipped here. For example, deleting tier 2 of 1, 2, 3 renumbers the rest
                ' to 1, 2.
                If rowOrg.RowState <> DataRowState.Deleted Then
                    num += 1
                    ' Writing only when the number differs keeps untouched rows out of the
                    ' Modified state, so saving does not send needless tier updates.
                    If CInt(rowOrg("Tramo")) <> num Then
                        rowOrg("Tramo") = num
                    End If
                End If
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[ActualizarNumeroOrden]")
        End Try
    End Sub

    ''' <summary>
    ''' Guarda los datos de una línea
    ''' </summary>
    Private Sub GuardarDatosLinea()
        Try
            ' Añadimos nueva fila
            Dim myRow As DataRow
            myRow = myTableTramos.NewRow
            ' Añadimos el númerod e tramo
            myRow(“Tramo”) = uxgrd.RowCount + 1
            ' Desde
            myRow(“Desde”) = uxnudDesde.Valor
            ' Hasta
            myRow(“Hasta”) = uxnudHasta.Valor
            ' Importe alta
            myRow(“ImporteAlta”) = 0
            ' ImporteRenovación
            myRow(“ImporteRenovacion”) = 0
            ' % Renovación
            myRow(“Porcentaje”) = uxnudPorcentajeTramo.Valor
            ' Añade la fila a la tabla
            myTableTramos.Rows.Add(myRow)

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try
    End Sub

    ''' <summary>
    ''' Devuelve true o false indicando si es valido o no los datos introducidos
    ''' </summary>
    Private Function ValidacionLinea() As Boolean
        Try
            Dim valido As Boolean = True

            ' El tramo no debe de ser 0 ni menos
            If (uxnudDesde.Valor >= uxnudHasta.Valor) Then
                uxErrorProvider.SetError(uxnudHasta, “Atención. El tramo introducido no es válido.”)
                valido = False
            Else
                uxErrorProvider.SetError(uxnudHasta, String.Empty)
            End If

            ' Si es válida
            If valido Then
                ' Solapar con tramos anteriores
                For Each row As DataRow In myTableTramos.Rows
                    If row.RowState <> DataRowState.Deleted Then
                        ' The three cases cover a start inside, an end inside, or a range that
                        ' wraps an existing tier. Bounds are inclusive, so after 1–10 the range
                        ' 11–20 is accepted but 10–20 is rejected.
                        If (uxnudDesde.Valor >= CDec(row("Desde")) And uxnudDesde.Valor <= CDec(row("Hasta"))) _
                        OrElse (uxnudHasta.Valor >= CDec(row("Desde")) And uxnudHasta.Valor <= CDec(row("Hasta"))) _
                        OrElse (uxnudDesde.Valor < CDec(row("Desde")) And uxnudHasta.Valor > CDec(row("Hasta"))) Then
                            valido = False
                        End If
                    End If
                Next

                If Not valido Then
                    uxErrorProvider.SetError(uxnudHasta, “Atención. El tramo introducido solapa a uno ya existente.”)
                Else
                    uxErrorProvider.SetError(uxnudHasta, String.Empty)
                End If

            End If

            Return valido

        Catch ex As Exception
            Log(ex, Me, True, "[ValidacionLinea]")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Evento producido al subir el tramo
    ''' </summary>
    Private Sub uxbtnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSubir.Click
        Try
            SubirRegistro(uxgrd, "uxColumnTramo", System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnSubir_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Evento producido al bajar el tramo
    ''' </summary>
    Private Sub uxbtnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBajar.Click
        Try
            BajarRegistro(uxgrd, "uxColumnTramo", System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnBajar_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Botón Buscar asesorias
    ''' </summary>
    Private Sub uxfndAsesorias_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndAsesorias.ClickBoton
        Try
            ' Mostrar formulario para añadir entidades
            Dim formModi As ControlUX.GalvaraFormBusqueda
            Dim oObjeto As Object = Nothing
            Dim myType As Type = Nothing

            ' The search form is loaded by name at run time and set to the advisory-firm type
            ' before being linked to the finder.
            Dim oAssembly As System.Reflection.Assembly = System.Reflection.Assembly.Load("TeldaVan")
            CogerObjetosParaInvocacion(oAssembly, oObjeto, myType, "EntidadesForm", Nothing)

            formModi = TryCast(oObjeto, ControlUX.GalvaraFormBusqueda)
            formModi.MdiParent = GLOBAL_FormularioPrincipalInstancia

            ' These property names must match public properties on EntidadesForm. Otherwise
            ' GetProperty returns Nothing and the call throws, which is only logged.
            myType.GetProperty("Tipo").SetValue(oObjeto, RecursosCF.ComunCF.Datos.TipoEntidad.Asesoria, Nothing)
            myType.GetProperty("TipoDefinicion").SetValue(oObjeto, RecursosCF.ComunCF.Datos.TipoDefinicion.Asesoria, Nothing)

            ' Asigna al control
            uxfndAsesorias.ControlEnlazado = formModi

        Catch ex As Exception
            Log(ex, Me, True, "[uxfndAsesorias_ClickBoton]")
        End Try
    End Sub

#End Region
End Class
