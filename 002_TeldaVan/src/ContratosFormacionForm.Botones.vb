' Handles the toolbar and menu buttons of the training-contract search form, which is a partial
' class built on GalvaraFormBusqueda. Most handlers start from the grid's current row, obtained
' through CogeRegistroActual. They then open an MDI child window under the main form, record the
' contract ids in ColeccionIds and attach FinGuardado and FormClosed handlers, so that saving
' refreshes the affected grid rows. Other handlers call stored procedures directly to delete,
' extend a contract or load exams, and then update myDataTable or the grid in place. The print
' handlers open report windows filtered by the selected ids, using the iTrimestre and iAño values
' shared with the quarterly communication window.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FirstDayOfWeek
Imports Microsoft.VisualBasic.FirstWeekOfYear
Imports Microsoft.VisualBasic.DateInterval
Imports Microsoft.VisualBasic
Imports Recursos
Imports General
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Constantes
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.TrataFechas
Imports Recursos.Comun.ControlUX
Partial Public Class ContratosFormacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region " Diálogos de Modificación "
#End Region

#Region " Declaraciones "
#End Region

#Region " Botones y Barra "
    ''' <summary>
    ''' Lanzamos Modificación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub Ver(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the edit window in read-only mode. No FinGuardado handler is attached, so closing
        ' this window never triggers a grid refresh, only ModiForm_FormClosed.
        Try
            ' CogeRegistroActual returns Nothing when the grid has no current row. Every
            ' single-contract handler stops at this point with a message, so no child window is
            ' ever opened without an id.
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            ' The myModiForm field is overwritten on every call, so it always points at the newest
            ' window. Windows opened earlier stay open and keep their own handlers.
            myModiForm = New ContratosFormacionModiForm
            AddHandler myModiForm.FormClosed, AddressOf ModiForm_FormClosed
            myModiForm.Id = dr.Item(NombreIdRegistro)
            myModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ' ModoVer is set before Show, so the window knows it is view-only when it loads.
            myModiForm.ModoVer = True
            ' The id is recorded in ColeccionIds before the window is shown. Every child window
            ' opened from this list follows this pattern, always paired with the
            ' ModiForm_FormClosed handler.
            ColeccionIds.Add(myModiForm.Id)
            myModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Lanzamos Modificación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            myModiForm = New ContratosFormacionModiForm
            ' ModiForm_FinGuardado_Modi is shared by Modificar, ModificarBaja, Documentos and
            ' Eventos, so saving in any of these windows goes through the same grid-update path.
            AddHandler myModiForm.FinGuardado, AddressOf ModiForm_FinGuardado_Modi
            AddHandler myModiForm.FormClosed, AddressOf ModiForm_FormClosed
            myModiForm.Id = dr.Item(NombreIdRegistro)
            myModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ColeccionIds.Add(myModiForm.Id)
            myModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Eliminar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            ' The in-use check runs before the confirmation prompt, so the user is never asked to
            ' confirm a deletion that will then be refused. When AvisoEnUso returns True, nothing
            ' is deleted.
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", dr) Then
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor

                ' Borramos el registro.
                Execute(ProcDelete, NombreId, dr.Item(NombreIdRegistro))

                ' The local row is removed only after the delete procedure has returned. If
                ' Execute throws, the row stays in the grid. Calling AcceptChanges right after
                ' Delete removes the row from myDataTable instead of leaving it as a pending
                ' deletion, and ActualizaContador then recounts the remaining rows.
                dr.Delete()
                myDataTable.AcceptChanges()
                ActualizaContador()
                Me.Cursor = Cursors.Default
            End If

        Catch ex As SqlClient.SqlException
            ' SQL errors raised with severity 16 have their message shown to the user as a notice.
            ' Any other SQL error is logged. In both branches the cursor goes back to the default.
            If ex.Class = 16 Then
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                Me.Cursor = Cursors.Default
            Else
                Me.Cursor = Cursors.Default
                Log(ex, Me)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Salir.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub Salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Filtrar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Passes the filter group box and the contracts grid to AlternarFiltros, with Nothing as
        ' the third argument.
        AlternarFiltros(uxGroupBoxFiltros, uxgrdContratos, Nothing)
    End Sub

    ''' <summary>
    ''' Busqueda por filtros.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)
        Busqueda()
        ' Filtrar is called again only when the search came from a toolbar button while the filter
        ' panel is visible. A search started from any other sender leaves the panel as it is.
        If uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then
            Filtrar(Me, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Prorrogar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub Prorrogar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim globalParam As New GestorParametros
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            If MsgBox("¿Seguro que desea prorrogar el contrato seleccionado?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' The contract id is sent as InputOutput, so the procedure can write a different
                ' id back into the same parameter.
                globalParam.Add("@IdContratoFormacion", dr.Item("IdContratoFormacion"), ParameterDirection.InputOutput)
                globalParam.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                globalParam.Add("@IdTipoOrigenInsert", TipoOrigen.Manual)

                Execute("up_cf_ContratosFormacion_Insert_Prorroga", globalParam)

                ' The grid is updated with the value read back from @IdContratoFormacion after
                ' Execute, not with the selected row's id. Whatever id the procedure leaves in the
                ' parameter is the one passed to ActualizaGrid.
                ActualizaGrid(globalParam("@IdContratoFormacion").Value)

                Me.Cursor = Cursors.Default
                MsgBox("Se ha creado la prórroga del contrato seleccionado con algunos datos por defecto," & vbNewLine & _
                        "por ejemplo, las fechas de inicio y fin y la de celebración. Se aconseja revisar estos datos.", MsgBoxStyle.OkOnly, "Atención")
            End If
            ' This line runs whether or not the user confirmed, so the counter and the cursor are
            ' reset even after answering No.
            ActualizaContador()
            Me.Cursor = Cursors.Default
        Catch ex As SqlClient.SqlException
            ' This follows the same rule as in Eliminar: severity 16 errors are shown as a
            ' message, and other SQL errors are logged.
            If ex.Class = 16 Then
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                Me.Cursor = Cursors.Default
            Else
                Me.Cursor = Cursors.Default
                Log(ex, Me)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Modificar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 23/02/2022.
    ''' </remarks>
    Private Sub ModificarBaja(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            ' A missing end date counts as -1. Otherwise DateDiff gives the days from today to the
            ' end date. For example, an end date of yesterday gives -1 and triggers the prompt,
            ' while today gives 0 and does not. A null end date also triggers the prompt.
            ' Answering No cancels, and answering Yes goes on to open the window.
            If If(dr.Item("FechaFinContratoDate") Is DBNull.Value, -1, DateDiff(Microsoft.VisualBasic.DateInterval.Day, Date.Today, dr.Item("FechaFinContratoDate"))) < 0 Then
                If MsgBox("La fecha de fin del contrato seleccionado ya ha vencido. ¿Seguro que desea darlo de baja?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.No Then Exit Sub
            End If

            ' Opens the termination window with the same wiring as Modificar, so saving goes
            ' through the shared ModiForm_FinGuardado_Modi handler.
            myBajaModiForm = New ContratosFormacionBajaModiForm
            AddHandler myBajaModiForm.FinGuardado, AddressOf ModiForm_FinGuardado_Modi
            AddHandler myBajaModiForm.FormClosed, AddressOf ModiForm_FormClosed
            myBajaModiForm.Id = dr.Item(NombreIdRegistro)
            myBajaModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ColeccionIds.Add(myBajaModiForm.Id)
            myBajaModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Modificar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 01/12/2021.
    ''' </remarks>
    Private Sub Documentos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            ' The documents window is wired exactly like the edit window: one id, the shared save
            ' handler, and an entry in ColeccionIds.
            myDocumentosModiForm = New ContratosFormacionDocumentosModiForm
            AddHandler myDocumentosModiForm.FinGuardado, AddressOf ModiForm_FinGuardado_Modi
            AddHandler myDocumentosModiForm.FormClosed, AddressOf ModiForm_FormClosed
            myDocumentosModiForm.Id = dr.Item(NombreIdRegistro)
            myDocumentosModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ColeccionIds.Add(myDocumentosModiForm.Id)
            myDocumentosModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Modificar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 02/12/2021.
    ''' </remarks>
    Private Sub Eventos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            ' The events window follows the same single-id pattern as Documentos.
            myEventosModiForm = New ContratosFormacionEventosModiForm
            AddHandler myEventosModiForm.FinGuardado, AddressOf ModiForm_FinGuardado_Modi
            AddHandler myEventosModiForm.FormClosed, AddressOf ModiForm_FormClosed
            myEventosModiForm.Id = dr.Item(NombreIdRegistro)
            myEventosModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ColeccionIds.Add(myEventosModiForm.Id)
            myEventosModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Crear comunicación a todos los alumnos de los contratos seleccionados
    ''' en el trimestre y año activos.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 28/02/2022.
    ''' </remarks>
    Private Sub ModificarComunicacionAlumnosTrimestre(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The current-row check only ensures that at least one row exists. The ids actually
            ' processed come from the grid selection below.
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            myComunicacionAlumnosTrimestreModiForm = New ContratosFormacionComunicacionAlumnosTrimestreModiForm
            AddHandler myComunicacionAlumnosTrimestreModiForm.FinGuardado, AddressOf myComunicacionAlumnosTrimestreModiForm_FinGuardado
            AddHandler myComunicacionAlumnosTrimestreModiForm.FormClosed, AddressOf ModiForm_FormClosed
            ' CreaListaEnteros builds a comma-separated string of IdContratoFormacion values from
            ' the grid, for example "12,15". The same string is later used by the save handler to
            ' refresh those rows.
            myComunicacionAlumnosTrimestreModiForm.CadenaIdsContratosFormacion = CreaListaEnteros(uxgrdContratos, "IdContratoFormacion", ",")
            myComunicacionAlumnosTrimestreModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia

            ' Every selected contract id is added to ColeccionIds, not just the current row's id,
            ' so the collection holds all the contracts handled by this window.
            Dim drLista As List(Of DataRow) = CogeListaRegistrosSeleccionados(uxgrdContratos)
            For Each drModificado As DataRow In drLista
                ColeccionIds.Add(drModificado.Item("IdContratoFormacion"))
            Next

            ' The current quarter and year values are passed to the window unchanged.
            ' ImprimirComunicacionAlumnosEnTrimestre reads the same two fields when building its
            ' report filter.
            myComunicacionAlumnosTrimestreModiForm.Trimestre = iTrimestre
            myComunicacionAlumnosTrimestreModiForm.Año = iAño
            myComunicacionAlumnosTrimestreModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub myComunicacionAlumnosTrimestreModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Refreshes only the rows whose ids were sent to the window. It reads the list from the
        ' form field, so it uses the list of the most recently opened communication window.
        ActualizaGridVariosRegistros("@sIdsContratosFormacion", myComunicacionAlumnosTrimestreModiForm.CadenaIdsContratosFormacion)
    End Sub

    ''' <summary>
    ''' Modificar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 04/01/2022.
    ''' </remarks>
    Private Sub ModificarComunicacionBaja(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            myComunicacionBajaModiForm = New ContratosFormacionComunicacionBajaModiForm
            AddHandler myComunicacionBajaModiForm.FinGuardado, AddressOf myComunicacionBajaModiForm_FinGuardado
            AddHandler myComunicacionBajaModiForm.FormClosed, AddressOf ModiForm_FormClosed
            ' Takes the same comma-separated id list as the quarterly communication window.
            ' myComunicacionBajaModiForm_FinGuardado reads it back after saving.
            myComunicacionBajaModiForm.CadenaIdsContratosFormacion = CreaListaEnteros(uxgrdContratos, "IdContratoFormacion", ",")
            myComunicacionBajaModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia

            Dim drLista As List(Of DataRow) = CogeListaRegistrosSeleccionados(uxgrdContratos)
            For Each drModificado As DataRow In drLista
                ColeccionIds.Add(drModificado.Item("IdContratoFormacion"))
            Next
            myComunicacionBajaModiForm.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub myComunicacionBajaModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Refreshes the grid rows whose ids are listed in the termination communication window's
        ' id string.
        ActualizaGridVariosRegistros("@sIdsContratosFormacion", myComunicacionBajaModiForm.CadenaIdsContratosFormacion)
    End Sub

    ''' <summary>
    ''' Imprimir comunicación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 20/01/2022.
    ''' </remarks>
    Private Sub ImprimirComunicacionBaja(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.AppStarting
            ' When myDataTable is Nothing or has no IdContratoFormacion column, nothing is printed
            ' and no message is shown. Only the cursor is reset.
            If Not myDataTable Is Nothing AndAlso myDataTable.Columns.Contains("IdContratoFormacion") Then
                Dim sListaRegs As String = CreaListaEnteros(uxgrdContratos, "IdContratoFormacion", ",")
                ' An empty id list means no rows are selected, so no report window is opened.
                If String.IsNullOrEmpty(sListaRegs) Then
                    MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Atención")
                Else
                    Dim myForm As New ReportExternoPlantillaForm
                    With myForm
                        .Ruta = Recursos.Declaraciones.GLOBAL_Ruta & "\Listados\rptComunicacionSeguimientoBajaFinContrato.rpt"
                        ' The filter is a Crystal Reports selection formula. With a list of
                        ' "12,15" it becomes {vw_cf_ContratosFormacion.IdContratoFormacion} IN
                        ' [12,15].
                        .Filtro = "{vw_cf_ContratosFormacion.IdContratoFormacion} IN [" & sListaRegs & "]"
                        .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                        .Show()
                    End With
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Imprimir comunicación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 20/01/2022.
    ''' </remarks>
    Private Sub ImprimirComunicacionAlumnosEnTrimestre(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.AppStarting
            If Not myDataTable Is Nothing AndAlso myDataTable.Columns.Contains("IdContratoFormacion") Then
                Dim sListaRegs As String = CreaListaEnteros(uxgrdContratos, "IdContratoFormacion", ",")
                If String.IsNullOrEmpty(sListaRegs) Then
                    MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Atención")
                Else
                    Dim myForm As New ReportExternoPlantillaForm
                    With myForm
                        .Ruta = Recursos.Declaraciones.GLOBAL_Ruta & "\Listados\rptComunicacionSeguimientoAlumnosEnTrimestre.rpt"
                        ' The quarterly report filter combines the id list with two more
                        ' conditions. The view's Trimestre field is compared with iTrimestre minus
                        ' 104, and Ano with iAño unchanged, so the report follows the form's
                        ' current quarter and year settings.
                        .Filtro = "{vw_cf_ContratosFormacion_Trimestral.IdContratoFormacion} IN [" & sListaRegs & "]" & _
                            " AND {vw_cf_ContratosFormacion_Trimestral.Trimestre} = " & (iTrimestre - 104) & _
                            " AND {vw_cf_ContratosFormacion_Trimestral.Ano} = " & iAño

                        .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                        .Show()
                    End With
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Lanzamos Tarifas.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 05/11/2021.
    ''' </remarks>
    Private Sub TarifasPeriodos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            ' The rates window receives the id through IdContratoFormacion. It is not added to
            ' ColeccionIds and has no save handler, so changes made there do not refresh this
            ' grid.
            Dim tForm As New Facturacion.ContratosFormacionPeriodosFacturacionModiForm
            With tForm
                .IdContratoFormacion = dr.Item(NombreIdRegistro)
                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me, True, "[TarifasPeriodos]")
        End Try
    End Sub

    ''' <summary>
    ''' Lanzamos Cargar Exámenes.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 15/02/2022.
    ''' </remarks>
    Private Sub CargarExamenes(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim globalParam As New GestorParametros
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrdContratos)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            If MsgBox("Atención. Se van a cargar los exámenes para el contrato seleccionado. ¿Desea continuar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                ' @IdExamenContratoFormacion is sent as 0. The procedure receives the contract id
                ' and the current user's identity along with it.
                globalParam.Add("@IdExamenContratoFormacion", 0)
                globalParam.Add("@IdContratoFormacion", dr.Item(NombreIdRegistro))
                globalParam.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                ' No grid refresh or counter update follows this call. Errors, including SQL
                ' errors, are logged under the [CargarExamenes] tag instead of being shown by
                ' severity.
                Execute("up_cf_ExamenesContratosFormacion_Insert", globalParam)
                MsgBox("Se han cargado los exámenes correctamente.", MsgBoxStyle.Information, "Cargar exámenes")
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[CargarExamenes]")
        End Try
    End Sub
    ''' <summary>
    ''' Ver matriz de archivos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Creado 30/04/2022.
    ''' </remarks>
    Private Sub VerMatrizArchivos(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The file matrix window does not depend on the grid selection. It only receives the owner
        ' type from InformacionArchivos, so it opens even when the list is empty.
        Dim tform As New General.MatrizArchivosForm

        Try
            With tform
                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .IdTipoPropietario = InformacionArchivos.IdTipoPropietario
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub
#End Region

#Region " Variables Propiedad "
#End Region

End Class
