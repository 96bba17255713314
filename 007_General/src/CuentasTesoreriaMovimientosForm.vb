' Lists treasury account movements for one company and lets the user mark, edit and delete them
' and manage their accounting entries. The public properties preset the search filters;
' PostInicializacion applies them to the filter controls and runs a search when any of them is
' given. The toolbar buttons get their handlers through each button's Tag. The marking actions
' write each change through up_Transacciones_ModificarMarcado and then recolour the rows with
' PintaFilasGrid. Deleting a movement first checks it against the accounting rules and, in
' automatic mode, deletes its linked entry. ActualizaGrid clears the verified flag on rows dated
' on or after a changed record and re-sorts the grid by date, newest first.
Imports System.Data.SqlClient
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports General.ComunGeneral.Otros

Public Class CuentasTesoreriaMovimientosForm
    Inherits GalvaraFormBusqueda20
    ' Puedes obtener el codigo estandar a utilizar en un formulario en la carpeta "Accesos directos a formularios" del apartado @@Varios del Resumen del proyecto.


#Region " Propiedades "
    ''' <summary>
    ''' Copied into InformacionArchivos by myBotonPanelArchivos_Click, together with the next
    ''' property, before the attached-files panel opens.
    ''' </summary>
    Public Property TipoPropietario As Integer
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    ''' <summary>
    ''' Owner type that every accounting call in this form passes alongside a transaction id; a
    ''' caller may replace the default before the form loads.
    ''' </summary>
    Public Property IdTipoPropietarioContabilidad As Integer = 17

    ''' <summary>
    ''' The properties from here down are filter presets read once by PostInicializacion; zero, an
    ''' empty string or an unset date means no preset.
    ''' </summary>
    Public Property IdSociedad As Integer
    Public Property IdTesoreria As Integer
    Public Property Mes As Integer
    Public Property Año As Integer
    Public Property FechaHasta As Date
    Public Property IdTipoPropietarioMovimiento As Integer
    Public Property CadenaIdsPropietarioMovimiento As String
    Public Property NombresPropietarioMovimiento As String

#End Region

#Region " Metodos anulados "

    ''' <summary>
    ''' The order of the blocks matters. The owner block unlocks and unchecks the treasury and year
    ''' filters, even if IdTesoreria locked the treasury filter just before. A later Año preset
    ''' checks the year filter again.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try

            ' The current year is filled in as a default even when the year filter ends up
            ' unchecked.
            uxfltAno.Valor = Date.Today.Year
            If IdSociedad > 0 Then
                uxfltSociedad.Valor = IdSociedad
                uxfltSociedad.Enabled = False
            End If

            If IdTesoreria > 0 Then
                uxfltTesoreria.Checked = True
                uxfltTesoreria.Valor = IdTesoreria
                uxfltTesoreria.Enabled = False
            End If
            If IdTipoPropietarioMovimiento > 0 Then
                uxfltTipo.Checked = True
                ' The list is cleared first so that only the preset type stays selected.
                uxfltTipo.ListBox.SelectedItems.Clear()
                ' SelectedValue matches IdTipoPropietarioMovimiento against the value of each loaded
                ' item, so the position of the type in the list does not matter.
                uxfltTipo.ListBox.SelectedValue = IdTipoPropietarioMovimiento
                uxfltTipo.Enabled = False
            End If
            If Not String.IsNullOrEmpty(CadenaIdsPropietarioMovimiento) Then
                uxfltPropietario.Visible = True
                uxfltPropietario.Valor = NombresPropietarioMovimiento
                uxfltTesoreria.Enabled = True
                uxfltTesoreria.Checked = False
                uxfltAno.Enabled = True
                uxfltAno.Checked = False

            End If
            If Mes > 0 Then
                uxfltMesTrimestre.Mes = Mes
                uxfltMesTrimestre.Checked = True
            End If
            If Año > 0 Then
                uxfltAno.Checked = True
                uxfltAno.Valor = Año
            End If

            ' An unset Date equals Nothing, which is Date.MinValue, so this test is true only when
            ' a date was assigned. Only the upper bound of the range is enabled.
            If FechaHasta > Nothing Then
                uxfltFecha.Checked = True
                uxfltFecha.DateCheckedDesde = False
                uxfltFecha.DateCheckedHasta = True
                uxfltFecha.DateTimePickerHasta.Value = FechaHasta

            End If
            ' A search runs automatically when any preset is given; for example, Mes = 3 alone
            ' gives a sum of 3 and the search runs. Len of a Nothing string is 0. IdSociedad is
            ' not part of the sum, so a preset company alone does not start a search.
            If IdTesoreria + IdTipoPropietarioMovimiento + Mes + Año + Len(CadenaIdsPropietarioMovimiento) > 0 Or FechaHasta > Nothing Then
                Buscar(Nothing, Nothing)
            End If


        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try



    End Sub

    ''' <summary>
    ''' Each button's Tag holds the EventHandler for that action, including the form's own marking
    ''' and accounting actions.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)

        uxToolStripButtonPunteoParcial.Tag = New EventHandler(AddressOf Me.PunteoParcial)
        uxToolStripButtonNoPunteoParcial.Tag = New EventHandler(AddressOf Me.NoPunteoParcial)
        uxToolStripButtonVerificado.Tag = New EventHandler(AddressOf Me.Verificado)
        uxToolStripButtonNoVerificado.Tag = New EventHandler(AddressOf Me.NoVerificado)


        ''Contabilidad
        uxToolStripButtonVerAsiento.Tag = New EventHandler(AddressOf Me.VerAsiento)
        uxToolStripButtonGenerarAsiento.Tag = New EventHandler(AddressOf Me.GenerarAsiento)
        uxToolStripButtonEliminarAsiento.Tag = New EventHandler(AddressOf Me.EliminarAsiento)

    End Sub
#End Region

#Region "Metodos sobreescritos"
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            ' Cargamos el filtro que depende de la sociedad activa
            uxfltTesoreria.ParametrosSelect.Parametros("@IdSociedad").Value = uxfltSociedad.Valor
            uxfltTesoreria.CargaDatosAhora()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try


    End Sub
    ''' <summary>
    ''' Editing is allowed only when a row is selected and its manual column is 1; any other case
    ''' shows a message and stops before the base edit runs.
    ''' </summary>
    Public Overrides Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim row As DataRow = CogeRegistroActual(uxgrd)

            If row Is Nothing OrElse CInt(row.Item("manual")) <> 1 Then
                MessageBox.Show("Sólo se pueden modificar las transacciones manuales no bloqueadas.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            MyBase.Modificar(sender, e)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Steps in order: lock check, selected row, in-use check, accounting permission, optional
    ''' deletion of the linked entry, grid update, database delete, then removal of the local row.
    ''' </summary>
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim r As DataRow
        Dim g As New GestorParametros
        Dim ResultadoComprobacionModificacionRegistro As ContabilidadPermitirModificacionRegistroResultado = Nothing
        Dim asiento As New ContabilidadAsiento
        Dim MsgResultado As String

        Try

            If bComprobarBloqueoRegistros Then
                If ComprobarBloqueo(TipoAccionEstandarFormulario.Eliminar) Then
                    Exit Sub
                End If
            End If

            r = CogeRegistroActual(uxgrd)
            If r Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else
                If Me.AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", r) Then Exit Sub

                ' Permission depends on the company, the year of the movement date and the
                ' transaction id. A null Fecha is replaced by a fixed fallback date so that the
                ' conversion still succeeds.
                ResultadoComprobacionModificacionRegistro = ContabilidadPermitirModificacionRegistro(CInt(r.Item("IdSociedad")), CType(IsNullOrNothing(r.Item("Fecha"), "01/01/1900"), Date).Year, ContabilidadPermitirModificacionRegistroTipoAccion.Eliminar, 0, 0, IdTipoPropietarioContabilidad, CInt(r.Item("IdTransaccion")), CType(IsNullOrNothing(r.Item("Fecha"), "01/01/1900"), Date), Nothing)
                If Not ResultadoComprobacionModificacionRegistro.bPermitirModificacion Then
                    MsgBox(ResultadoComprobacionModificacionRegistro.sCausa, MsgBoxStyle.Information, "Eliminar")
                    Exit Sub
                End If

                asiento = ContabilidadCargarAsiento(IdTipoPropietarioContabilidad, CInt(r.Item("IdTransaccion")))
                ' The warning text changes only when an entry exists and it was generated
                ' automatically; only that combination makes the entry be deleted below.
                If asiento.iIdAsiento > 0 And asiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                    MsgResultado = "El registro seleccionado tiene un asiento relacionado. Al eliminarlo se eliminará también el asiento. ¿Confirma la eliminación del registro?"
                Else
                    MsgResultado = "¿Confirma la eliminación del registro?"
                End If

                If MsgBox(MsgResultado, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                    ' ComprobacionEliminar applies the manual-only rule again, so non-manual rows
                    ' are refused only after the user has confirmed.
                    If ComprobacionEliminar() Then
                        Me.Cursor = Cursors.WaitCursor

                        ' Eliminamos el registro
                        If asiento.iIdAsiento > 0 And asiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                            ' The entry is deleted before the transaction.
                            Execute("up_cb_Asientos_Delete", "@IdAsiento", asiento.iIdAsiento, "@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                        End If

                        ' Must run while the row is still in myDataTable: ActualizaGrid looks the
                        ' row up by id to find its date, then clears the verified flag on rows
                        ' dated on or after it.
                        ActualizaGrid(CInt(r.Item(NombreIdRegistro)))

                        Execute(ProcDelete, NombreId, r.Item(NombreIdRegistro), "@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                        ' Delete only marks the row; AcceptChanges then removes it from the table
                        ' for good, so it is not kept as a pending change.
                        r.Delete()
                        myDataTable.AcceptChanges()

                        ' Actualizamos el numero de registros
                        ActualizaContador()

                        PintaFilasGrid()

                        ' Restauramos el cursor
                        Me.Cursor = Cursors.Default
                    End If
                End If
            End If
        Catch ex As Exception
            ' Restores the cursor that was set to wait before the failing step.
            Me.Cursor = Cursors.Default
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "No se ha podido borrar el registro.")
        End Try

    End Sub

    ''' <summary>
    ''' Adds only the owner ID list; cadenaFiltrado is left unchanged.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        If Not String.IsNullOrEmpty(CadenaIdsPropietarioMovimiento) Then
            parametros.Add("@CadenaIdsPropietario", CadenaIdsPropietarioMovimiento)
        End If
    End Sub
    ''' <summary>
    ''' Every action type gets the same edit form, given the company chosen in the filter and the
    ''' preset IdTesoreria, which is 0 when none was given.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim myFormModi As CuentasTesoreriaMovimientosModiForm

        myFormModi = New CuentasTesoreriaMovimientosModiForm
        myFormModi.IdSociedad = CInt(uxfltSociedad.Valor)
        myFormModi.IdTesoreria = IdTesoreria

        Return myFormModi
    End Function
    ''' <summary>
    ''' After the base refresh, the row matching id is looked up; when it is found, its date is used
    ''' to reset verification on later movements.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        Try
            MyBase.ActualizaGrid(id)
            Dim r1 As DataRow
            r1 = CompruebaValorRegistro(myDataTable, Me.NombreIdRegistro, CStr(id))


            ' Comprobamos si estamos creando un nuevo registro
            If r1 IsNot Nothing Then
                Dim fecha As Date
                fecha = CDate(r1.Item(uxColumnFecha.DataPropertyName))
                For Each r2 As DataRow In myDataTable.Rows
                    Dim fecha2 As Date
                    fecha2 = CDate(r2.Item(uxColumnFecha.DataPropertyName))
                    ' A row loses its verified flag if it is dated after the changed row, or on
                    ' the same date with an id equal or higher. Example: changed row id 50 dated
                    ' D; a row id 48 dated D keeps its flag, while id 52 dated D and any row dated
                    ' after D are reset. This happens in memory only.
                    If (fecha2 > fecha Or (fecha2 = fecha And CInt(r2.Item(Me.NombreIdRegistro)) >= id)) Then
                        ' desmarcamos como verificado
                        r2.Item(uxColumnVerificado.DataPropertyName) = 0
                    End If
                Next
            End If
            With uxgrd
                ' Sorting newest first is what Verificado and NoVerificado depend on: in this
                ' order, higher row indexes hold earlier dates.
                .Sort(uxColumnFecha, System.ComponentModel.ListSortDirection.Descending)
            End With
            PintaFilasGrid()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns Nothing for every id; no single record is loaded here.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs after each load so that row colours and totals match the rows just loaded.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        PintaFilasGrid()
        CargaTotales()
    End Sub

    ''' <summary>
    ''' Returns False, after showing a message, when no row is selected or the row is not manual;
    ''' otherwise True.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim bDevolver As Boolean

        Try
            bDevolver = True

            Dim r As DataRow
            r = CogeRegistroActual(uxgrd)
            If r Is Nothing OrElse CInt(r.Item("manual")) <> 1 Then
                MessageBox.Show("Sólo se pueden eliminar las transacciones manuales no bloqueadas.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                bDevolver = False
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        Return bDevolver
    End Function

#End Region

#Region "Metodos privados"

    ''' <summary>
    ''' Colour order: verified first, then partially checked, otherwise pending. The colours come
    ''' from the BackColor of the three picture boxes, so changing those boxes changes the grid
    ''' colours.
    ''' </summary>
    Private Sub PintaFilasGrid()

        Try

            uxgrd.SuspendLayout()
            For Each row As DataGridViewRow In uxgrd.Rows
                If CInt(row.Cells(uxColumnVerificado.Name).Value) = 1 Then
                    PintarFilaGrid(row, uxPictureBoxVerificado.BackColor, TipoColor.Fondo)
                ElseIf CInt(row.Cells(uxColumnPunteoParcial.Name).Value) = 1 Then
                    PintarFilaGrid(row, uxPictureBoxPunteada.BackColor, TipoColor.Fondo)
                Else
                    PintarFilaGrid(row, uxPictureBoxComprobar.BackColor, TipoColor.Fondo)
                End If
            Next
            uxgrd.ResumeLayout()
            ' Gives focus back to the grid after the row colours are applied.
            uxgrd.Select()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Sums the rows currently in the grid, counting null amounts as 0. Example: expenses 100 and
    ''' 40 with income 250 show a balance of 110. Format "N" uses the current culture's number
    ''' format.
    ''' </summary>
    Private Sub CargaTotales()
        Dim total_ingresos As Decimal
        Dim total_gastos As Decimal
        Try

            For Each row As DataGridViewRow In uxgrd.Rows
                total_gastos += CDec(IIf(IsDBNull(row.Cells(uxColumnGasto.Name).Value), 0, row.Cells(uxColumnGasto.Name).Value))
                total_ingresos += CDec(IIf(IsDBNull(row.Cells(uxColumnIngreso.Name).Value), 0, row.Cells(uxColumnIngreso.Name).Value))
            Next

            uxlblTotalGastos.Valor = Format(total_gastos, "N")
            uxlblTotalIngresos.Valor = Format(total_ingresos, "N")

            uxlblTotalSaldo.Valor = Format(total_ingresos - total_gastos, "N")
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the lowest row index among the selected cells, or -1 when nothing is selected.
    ''' Selecting cells in rows 7 and 3 returns 3.
    ''' </summary>
    Private Function PrimerIndiceSeleccionado() As Integer
        Dim MenorIndice As Integer
        Try
            MenorIndice = Integer.MaxValue

            ' Without this test, an empty selection would return Integer.MaxValue, and callers
            ' check only for -1.
            If uxgrd.SelectedCells.Count = 0 Then
                Return -1
            End If
            ' Recorremos todas las celdas seleccionadas
            For Each cell As DataGridViewCell In uxgrd.SelectedCells
                If cell.RowIndex < MenorIndice Then
                    MenorIndice = cell.RowIndex
                End If
            Next

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        ' Devolvemos el primer indice seleccionado
        Return MenorIndice

    End Function

    Private Sub PunteoParcial(ByVal sender As Object, ByVal e As EventArgs)
        Dim r As DataRow
        Dim g As New GestorParametros
        Try
            ' Rellenamos la lista de parámetros que necesita el procedimiento
            g.Add("@IdTransaccion", 0)
            g.Add("@PunteoParcial", 1)
            ' Recuperamos la lista de transacciones
            For Each r In CogeListaRegistrosSeleccionados(uxgrd)
                ' The same parameter set is reused; only the transaction id changes on each pass.
                g.Item("@IdTransaccion").Value = CInt(r.Item(uxColumnIdTransaccion.DataPropertyName))
                Recursos.Comun.Datos.Execute("up_Transacciones_ModificarMarcado", g.Clonar, False)
                r.Item(uxColumnPunteoParcial.DataPropertyName) = 1
            Next
            PintaFilasGrid()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same as PunteoParcial but writes 0, removing the partial-check mark from each selected
    ''' transaction.
    ''' </summary>
    Private Sub NoPunteoParcial(ByVal sender As Object, ByVal e As EventArgs)
        Dim r As DataRow
        Dim g As New GestorParametros
        Try
            ' Rellenamos la lista de parámetros que necesita el procedimiento
            g.Add("@IdTransaccion", 0)
            g.Add("@PunteoParcial", 0)
            ' Recuperamos la lista de transacciones
            For Each r In CogeListaRegistrosSeleccionados(uxgrd)
                g.Item("@IdTransaccion").Value = CInt(r.Item(uxColumnIdTransaccion.DataPropertyName))
                Recursos.Comun.Datos.Execute("up_Transacciones_ModificarMarcado", g.Clonar, False)
                r.Item(uxColumnPunteoParcial.DataPropertyName) = 0
            Next
            PintaFilasGrid()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only the topmost selected row counts. Starting there, all consecutive rows with the same
    ''' date are saved as verified. Every row below that, which holds earlier dates when sorted
    ''' newest first, is flagged in the grid only. Example: selected row 2 dated D, row 3 also D,
    ''' rows 4 and 5 earlier; rows 2 and 3 are saved, rows 4 and 5 only change on screen.
    ''' </summary>
    Private Sub Verificado(ByVal sender As Object, ByVal e As EventArgs)
        Dim Indice As Integer
        Dim fecha As Date
        Dim g As New GestorParametros
        Dim J As Integer
        Try
            ' Recuperamos el primer indice
            Indice = PrimerIndiceSeleccionado()

            ' Comprobamos si es una celda valida
            If Indice > -1 Then

                ' Rellenamos la lista de parámetros que necesita el procedimiento
                g.Add("@IdTransaccion", 0)
                g.Add("@Verificado", 1)

                ' Recuperamos la fecha
                fecha = CDate(uxgrd.Rows(Indice).Cells("uxColumnFecha").Value)
                ' Buscamos los registros anteriores
                While Indice < uxgrd.Rows.Count AndAlso CDate(uxgrd.Rows(Indice).Cells("uxColumnFecha").Value) = fecha

                    g.Item("@IdTransaccion").Value = uxgrd.Rows(Indice).Cells("uxColumnIdTransaccion").Value

                    uxgrd.Rows(Indice).Cells("uxColumnVerificado").Value = 1

                    ' Guardamos el valor de verificado
                    Recursos.Comun.Datos.Execute("up_Transacciones_ModificarMarcado", g.Clonar, False)

                    ' Incrementamos el indice
                    Indice += 1
                End While

                ' Indice now points at the first row with a different date; these rows are not
                ' sent to the stored procedure.
                For J = Indice To uxgrd.Rows.Count - 1
                    uxgrd.Rows(J).Cells("uxColumnVerificado").Value = 1
                Next
                PintaFilasGrid()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of Verificado, walking upward toward row 0, which holds later dates: the same-date
    ''' block around the first selected row is saved as not verified, and every row above it is
    ''' cleared in the grid only.
    ''' </summary>
    Private Sub NoVerificado(ByVal sender As Object, ByVal e As EventArgs)
        Dim Indice As Integer
        Dim fecha As Date
        Dim g As New GestorParametros
        Dim I As Integer
        Try


            ' Recuperamos el primer indice
            Indice = PrimerIndiceSeleccionado()

            ' Comprobamos si es una celda valida
            If Indice > -1 Then

                ' Rellenamos la lista de parámetros que necesita el procedimiento
                g.Add("@IdTransaccion", 0)
                g.Add("@Verificado", 0)
                ' Recuperamos la fecha
                fecha = CDate(uxgrd.Rows(Indice).Cells("uxColumnFecha").Value)
                ' Buscamos los registros anteriores
                While Indice >= 0 AndAlso CDate(uxgrd.Rows(Indice).Cells("uxColumnFecha").Value) = fecha

                    g.Item("@IdTransaccion").Value = uxgrd.Rows(Indice).Cells("uxColumnIdTransaccion").Value
                    uxgrd.Rows(Indice).Cells("uxColumnVerificado").Value = 0

                    ' Guardamos el valor de verificado
                    Recursos.Comun.Datos.Execute("up_Transacciones_ModificarMarcado", g.Clonar, False)

                    ' Decrementamos el indice
                    Indice -= 1
                End While
                ' Starts just above the same-date block and clears the flag on screen only,
                ' without calling the stored procedure.
                For I = Indice To 0 Step -1
                    uxgrd.Rows(I).Cells("uxColumnVerificado").Value = 0
                Next

                PintaFilasGrid()
            End If





        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Points the file panel at this form's owner type and file-type field before the base handler
    ''' opens it.
    ''' </summary>
    Public Overrides Sub myBotonPanelArchivos_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'Hay que cambiar en el movimiento de tesoreria el id del propietario en el select
        Me.InformacionArchivos.IdTipoPropietario = TipoPropietario
        Me.InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
        MyBase.myBotonPanelArchivos_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Builds a comma-separated list of the selected transaction ids, turns it into the list of
    ''' their accounting entry ids, and opens those entries.
    ''' </summary>
    Private Sub VerAsiento(ByVal sender As Object, ByVal e As EventArgs)
        Dim CadenaIdTransacciones As String = String.Empty
        Dim CadenaIdsAsientos As String = String.Empty

        Try
            CadenaIdTransacciones = ControlUX.CreaListaEnteros(uxgrd, Me.NombreIdRegistro, ",", True)
            CadenaIdsAsientos = ContabilidadCrearCadenaAsientos(Me.IdTipoPropietarioContabilidad, CadenaIdTransacciones)

            ContabilidadVerAsientos(CadenaIdsAsientos, True)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Creates or updates the entries for all selected transactions. Then only those rows are
    ''' reloaded through ProcSelect with the same ID list, so the grid shows their new entry data.
    ''' </summary>
    Private Sub GenerarAsiento(ByVal sender As Object, ByVal e As EventArgs)
        Dim CadenaIdTransacciones As String

        Try

            ' Creamos una cadena donde van todos los registros seleccionados
            CadenaIdTransacciones = ControlUX.CreaListaEnteros(uxgrd, Me.NombreIdRegistro, ",", True)

            ' Generamos el asiento/asientos relacionados
            ContabilidadGenerarModificarAsientos(Me, Me.IdTipoPropietarioContabilidad, CadenaIdTransacciones, True, True)

            ' Actualizamos el grid con los registros que tenemos seleccionados
            ControlUX.ActualizaGridVariosRegistros(uxgrd, Me.ProcSelect, Me.NombreIdRegistro, "@CadenaIdsTransacciones", CadenaIdTransacciones)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the entries named in the IdAsiento column of the selected rows, then reloads those
    ''' transactions so the grid no longer shows the removed entries.
    ''' </summary>
    Private Sub EliminarAsiento(ByVal sender As Object, ByVal e As EventArgs)
        Dim CadenaIdTransacciones As String
        Try
            ContabilidadEliminarAsientos(uxgrd, "IdAsiento", True)

            ' Creamos una cadena donde van todos los registros seleccionados
            CadenaIdTransacciones = ControlUX.CreaListaEnteros(uxgrd, Me.NombreIdRegistro, ",", True)

            ' Actualizamos el grid con los registros que tenemos seleccionados
            ControlUX.ActualizaGridVariosRegistros(uxgrd, Me.ProcSelect, Me.NombreIdRegistro, "@CadenaIdsTransacciones", CadenaIdTransacciones)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
