' Builds invoices for the training-billing screen and lets the user undo them, edit them and
' correct their amounts. The invoice button reads shared form state: the billing year and month,
' the entity type, the training period, and the detail table `myDataTableDetalle`. It first sends
' entities that still need a Globe export to an export form. Only when none remain does it insert
' invoice headers and lines through stored procedures. Every action that changes data ends by
' calling `Busqueda()` so the grids are reloaded. Undoing or editing an invoice is refused once
' its XML generation date is set.
Imports RecursosCF
Imports Recursos.Comun

Partial Public Class FacturacionNuevoEmpresasColaboradorasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    ' Tabla con las líneas asociadas a la factura.

    Private Sub uxbtnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnFacturar.Click

        ' Every step runs inside one Try, so a failing query or insert stops the whole run at that
        ' point and is only logged. Invoices already inserted earlier in the run stay in the
        ' database.
        Try
            Dim iIdFacturacionBPyme As Integer

            ' Without a billing year and month, no invoice date can be built, so the handler does
            ' nothing.
            If (sAñoFacturacion = String.Empty OrElse iMesFacturacion = 0) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Primero, comprobar si se ha realizado el cálculo para la facturación seleccionada.
            If (iIdTipoEntidad <> 74) Then
                Dim gestorParametros As New Datos.GestorParametros
                gestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                gestorParametros.Add("@AnoFormacion", sAñoFormacion)
                gestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)

                Dim myDataTableFacturas As DataTable
                ' Any returned row counts as already invoiced. A Nothing result means there are no
                ' invoices, so the run continues.
                myDataTableFacturas = Datos.Select("up_cf_FacturacionBPyme_Select", gestorParametros)
                If (Not myDataTableFacturas Is Nothing _
                            AndAlso myDataTableFacturas.Rows.Count > 0) Then
                    MsgBox("Las facturas del período seleccionado ya fueron creadas.", MsgBoxStyle.Information, "Información")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            ' Solo hay que enviar para su exportación las entidades para las clientes y proveedores para los que no se han generado las facturas.
            Dim myDataTable As DataTable
            ' The entity ids in the detail table are joined into one comma-separated list. All
            ' entities are fetched in a single query.
            myDataTable = Datos.Select("up_cf_Entidades_Select", _
                                       "@IdsEntidades", Datos.CogeCadenaValores(myDataTableDetalle, "IdEntidad", ","c))

            ' The loop runs from the last index down to 0. `RemoveAt` then only shifts rows that
            ' have already been visited, so no row is skipped.
            For iIndice = myDataTable.Rows.Count - 1 To 0 Step -1
                Dim myDataRowEntidad As DataRow = myDataTable.Rows(iIndice)

                ' Borrar de la tabla las entidades que se pueden enviar automáticamente.
                If (Datos.CogeTextoSinNulos(myDataRowEntidad("EntidadExisteEnGlobe")) <> "1" AndAlso _
                    Datos.CogeTextoSinNulos(myDataRowEntidad("EntidadExisteEnGlobe")) <> "2") Then
                    myDataTable.Rows.RemoveAt(iIndice)
                End If
            Next
            ' `AcceptChanges` commits the removals, so the table handed to the grid and the export
            ' form holds only the remaining rows.
            myDataTable.AcceptChanges()

            ' If this check fails, the run ends before any invoice is written.
            If (Not ComunCF.Datos.ComprobarDatosExportacionGlobe()) Then
                Exit Sub
            End If

            ' Any kept entity blocks invoicing for this run. The user is sent to the export form
            ' instead, and must press the button again once those entities are exported.
            If (Not myDataTable Is Nothing AndAlso myDataTable.Rows.Count > 0) Then
                If (iIdTipoEntidad = 74) Then
                    MsgBox("Hay clientes que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                Else
                    MsgBox("Hay proveedores que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                End If

                ' Hay proveedores que no se exportaron a Globe. En ese caso no se puede continuar.
                Dim myDataGridView As New DataGridView
                ' The grid is built in code with a hidden `IdEntidad` column and a visible name
                ' column. Each column's `DataPropertyName` binds it to the matching field of the
                ' entity table.
                myDataGridView.Columns.Add("uxColumnIdEntidad", "IdEntidad")
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).Visible = False
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).DataPropertyName = "IdEntidad"
                myDataGridView.Columns.Add("uxColumnNombreComercial", "Nombre comercial")
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).Visible = True
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).DataPropertyName = "NombreComercial"
                ControlUX.CargaGrid(myDataTable, myDataGridView)

                ' The export form is stored in a form-level field and not in a local variable. Its
                ' `ImpresionInformes` object receives the entity table and uses `IdEntidad` both
                ' as the value field and as the identifier field.
                myInformesImpresion2FormClientes = New General.InformesImpresion2Form
                myInformesImpresion2FormClientes.ImpresionInformes = New General.ImpresionInformes
                myInformesImpresion2FormClientes.TextoImprimir = "Exportar"
                myInformesImpresion2FormClientes.TextoTipoImpresion = "Tipo de exportación"
                ' Entity type 74 selects the client XML export. Every other type selects the
                ' supplier XML export, and the form title follows the same choice.
                If (iIdTipoEntidad = 74) Then
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = General.ImpresionInformes.enuInformesImpresion.GeneracionXMLClientes
                    myInformesImpresion2FormClientes.Text = "Generación de XML de clientes"
                Else
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = General.ImpresionInformes.enuInformesImpresion.GeneracionXMLProveedores
                    myInformesImpresion2FormClientes.Text = "Generación de XML de proveedores"
                End If
                myInformesImpresion2FormClientes.ImpresionInformes.DataTableElementosOrigen = myDataTable
                myInformesImpresion2FormClientes.ImpresionInformes.CampoValorId = "IdEntidad"
                myInformesImpresion2FormClientes.ImpresionInformes.CampoIdentificador = "IdEntidad"
                myInformesImpresion2FormClientes.DataGridView = myDataGridView
                myInformesImpresion2FormClientes.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                ' `Show` opens the export form as a non-modal MDI child. The handler continues
                ' straight to `Exit Sub` without waiting for the form to close.
                myInformesImpresion2FormClientes.Show()

                Exit Sub
            End If

            ' Sólo en el caso de clientes, insertar una factura y varias líneas asociadas por cada alumno del centro de formación.
            If (iIdTipoEntidad = 74) Then
                ' The copy gives a separate table whose `DefaultView` can be filtered for each
                ' entity. The filter does not touch `myDataTableDetalle` while it is being
                ' enumerated.
                Dim myDataTableTemp As DataTable = myDataTableDetalle.Copy
                For Each myDataRow As DataRow In myDataTableDetalle.Rows
                    ' `NivelAgrupado` 2 marks an entity's group row, and 0 marks a student row.
                    ' Each group row selects all student rows of its entity, wherever they sit in
                    ' the table.
                    If (CInt(myDataRow("NivelAgrupado")) = 2) Then
                        ' The id is joined into the filter text without quotes, so the filter
                        ' expects a numeric `IdEntidad`. For example, id 15 gives "IdEntidad =
                        ' 15".
                        myDataTableTemp.DefaultView.RowFilter = "IdEntidad = " & myDataRow("IdEntidad")
                        ' `ToTable` copies only the filtered rows into a new table. Clearing or
                        ' changing the filter later does not alter it.
                        Dim myDataTableAlumnos As DataTable = myDataTableTemp.DefaultView.ToTable
                        For Each myDataRowCentroFormacion As DataRow In myDataTableAlumnos.Rows
                            If (CInt(myDataRowCentroFormacion("NivelAgrupado")) = 0) Then
                                ' Students already marked with an invoice record are skipped. This
                                ' avoids a second invoice for the same student in the same period.
                                If (CInt(myDataRowCentroFormacion("ExisteRegistroFactura")) = 1) Then
                                    Continue For
                                End If

                                ' Insertar una factura.
                                Dim gestorParametros As New Datos.GestorParametros

                                Dim sDescripcion As String
                                ' Period types 105 to 108 get a generic description. Types 93 to
                                ' 104 get a monthly description that also names the contract and
                                ' the student. Any other type leaves `sDescripcion` unassigned.
                                If (iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108) Then
                                    sDescripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion

                                ElseIf (iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104) Then
                                    sDescripcion = "Formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion & _
                                                   " del contrato " & myDataRowCentroFormacion("Contrato") & ", alumno: " & _
                                                   myDataRowCentroFormacion("NombreAlumno")

                                End If

                                ' The id is sent as `InputOutput` with a value of 0. After
                                ' `Execute`, the same parameter holds the id of the new invoice,
                                ' which the line insert needs.
                                gestorParametros.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                                gestorParametros.Add("@IdEntidad", myDataRow("IdEntidad"))
                                gestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                                ' The invoice date is always the first day of the billing month,
                                ' built as text. For example, month 3 gives "01/3/" followed by
                                ' the year, with no zero padding on the month.
                                gestorParametros.Add("@FechaFactura", "01" & "/" & iMesFacturacion & "/" & sAñoFacturacion)
                                ' In the client branch, each student gets a separate invoice. The
                                ' amount comes from the student row and not from the entity's
                                ' group row.
                                gestorParametros.Add("@Importe", myDataRowCentroFormacion("Importe"))
                                gestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                                gestorParametros.Add("@AnoFormacion", sAñoFormacion)
                                gestorParametros.Add("@Descripcion", sDescripcion)

                                Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", gestorParametros)
                                ' Coger el identificador para la línea.
                                iIdFacturacionBPyme = gestorParametros("@IdFacturacionBPyme").Value

                                ' Insertar una línea por fila del detalle.
                                Dim gestorParametrosLinea As New Datos.GestorParametros
                                Dim sDescripcionLinea As String
                                sDescripcionLinea = "Formación Teórica: " & Datos.CogeTextoSinNulos(myDataRowCentroFormacion("OcupacionProfesional")) & "."
                                ' When `EsoAlumno` is 0, the ESO preparation text is appended to
                                ' the line description.
                                If (CInt(myDataRowCentroFormacion("EsoAlumno")) = 0) Then
                                    sDescripcionLinea = sDescripcionLinea & " Preparación para la Obtención del Título de Graduado en Educación Secundaria Obligatoria (ESO)"
                                End If
                                sDescripcionLinea = sDescripcionLinea & ControlChars.NewLine
                                sDescripcionLinea = sDescripcionLinea & "Alumno: " & Datos.CogeTextoSinNulos(myDataRowCentroFormacion("NombreApellidosAlumno")) & ControlChars.NewLine
                                ' The centre name and the centre representative come from the
                                ' first row of `myDataTableCentroFormacion`. That table must hold
                                ' at least one row here.
                                sDescripcionLinea = sDescripcionLinea & "Centro: " & Datos.CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("RazonSocial")) & ControlChars.NewLine
                                sDescripcionLinea = sDescripcionLinea & "Horas Teóricas: " & Datos.CogeTextoSinNulos(myDataRowCentroFormacion("HorasPeriodo")) & ControlChars.NewLine
                                sDescripcionLinea = sDescripcionLinea & "Fechas: " & Datos.CogeTextoSinNulos(myDataRowCentroFormacion("Fechas")) & ControlChars.NewLine
                                sDescripcionLinea = sDescripcionLinea & "Responsable Centro: " & Datos.CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("Representante")) & ControlChars.NewLine
                                sDescripcionLinea = sDescripcionLinea & "Periodo: " & Datos.CogeTextoSinNulos(myDataRowCentroFormacion("NombrePeriodo")) & ControlChars.NewLine

                                gestorParametrosLinea.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)
                                gestorParametrosLinea.Add("@IdFacturacionBPyme", iIdFacturacionBPyme)
                                gestorParametrosLinea.Add("@IdContratoFormacion", myDataRowCentroFormacion("IdContratoFormacion"))
                                gestorParametrosLinea.Add("@Dias", myDataRowCentroFormacion("DiasPeriodo"))
                                ' When `EsoAlumno` is 0 and `VersionContrato` is not 3, the line
                                ' is sent with 1 hour, so the rate stands for the whole period.
                                ' Otherwise the line is sent with the period's hours at the same
                                ' rate.
                                If (CInt(myDataRowCentroFormacion("EsoAlumno")) = 0 AndAlso CInt(myDataRowCentroFormacion("VersionContrato")) <> 3) Then
                                    gestorParametrosLinea.Add("@Horas", 1)
                                    gestorParametrosLinea.Add("@Tarifa", myDataRowCentroFormacion("Tarifa"))
                                Else
                                    gestorParametrosLinea.Add("@Horas", myDataRowCentroFormacion("HorasPeriodo"))
                                    gestorParametrosLinea.Add("@Tarifa", myDataRowCentroFormacion("Tarifa"))
                                End If
                                gestorParametrosLinea.Add("@Descripcion", sDescripcionLinea)

                                ' Exactly one line is inserted for each student invoice, linked
                                ' through the id read back above.
                                Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", gestorParametrosLinea)
                            End If
                        Next
                    End If
                Next
            Else
                ' The non-client branch depends on row order. A group row creates an invoice and
                ' stores its id. The student rows that follow are attached to that id until the
                ' next group row appears.
                For Each myDataRow As DataRow In myDataTableDetalle.Rows
                    ' A new parameter set is created for each row, so the header parameters and
                    ' the line parameters never mix in one call.
                    Dim gestorParametrosLinea1 As New Datos.GestorParametros
                    If (CInt(myDataRow("NivelAgrupado")) = 2) Then
                        Dim sDescripcion As String
                        If (iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108) Then
                            sDescripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                        ElseIf (iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104) Then
                            sDescripcion = "Facturación de la formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion
                        End If

                        gestorParametrosLinea1.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                        gestorParametrosLinea1.Add("@IdEntidad", myDataRow("IdEntidad"))
                        gestorParametrosLinea1.Add("@IdTipoEntidad", iIdTipoEntidad)
                        gestorParametrosLinea1.Add("@FechaFactura", "01" & "/" & iMesFacturacion & "/" & sAñoFacturacion)
                        ' Here the invoice amount is the group row's `Importe`, so there is one
                        ' invoice per entity and not one per student.
                        gestorParametrosLinea1.Add("@Importe", myDataRow("Importe"))
                        gestorParametrosLinea1.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                        gestorParametrosLinea1.Add("@AnoFormacion", sAñoFormacion)
                        gestorParametrosLinea1.Add("@Descripcion", sDescripcion)

                        Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", gestorParametrosLinea1)
                        ' Coger el identificador para la líneas.
                        iIdFacturacionBPyme = gestorParametrosLinea1("@IdFacturacionBPyme").Value

                    ElseIf (CInt(myDataRow("NivelAgrupado")) = 0 AndAlso iIdFacturacionBPyme > 0) Then
                        Dim sDescripcionLinea As String
                        ' The same `EsoAlumno` and `VersionContrato` test decides two things:
                        ' whether the description includes the training days, and whether hours
                        ' are sent as 1 or as `HorasPeriodo`.
                        If (CInt(myDataRow("EsoAlumno")) = 0 AndAlso CInt(myDataRow("VersionContrato")) <> 3) Then
                            sDescripcionLinea = myDataRow("NombreAlumno") & " " & myDataRow("Contrato") & ". " & myDataRow("Mes")
                        Else
                            sDescripcionLinea = myDataRow("NombreAlumno") & " " & myDataRow("Contrato") & ". Días de formación: " & myDataRow("DiasPeriodo") & ". " & myDataRow("Mes")
                        End If

                        gestorParametrosLinea1.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)
                        gestorParametrosLinea1.Add("@IdFacturacionBPyme", iIdFacturacionBPyme)
                        gestorParametrosLinea1.Add("@IdContratoFormacion", myDataRow("IdContratoFormacion"))
                        gestorParametrosLinea1.Add("@Dias", myDataRow("DiasPeriodo"))
                        If (CInt(myDataRow("EsoAlumno")) = 0 AndAlso CInt(myDataRow("VersionContrato")) <> 3) Then
                            gestorParametrosLinea1.Add("@Horas", 1)
                            gestorParametrosLinea1.Add("@Tarifa", myDataRow("Tarifa"))
                        Else
                            gestorParametrosLinea1.Add("@Horas", myDataRow("HorasPeriodo"))
                            gestorParametrosLinea1.Add("@Tarifa", myDataRow("Tarifa"))
                        End If
                        gestorParametrosLinea1.Add("@Descripcion", sDescripcionLinea)

                        ' The line insert reuses the procedure from the client branch. The
                        ' description is a single line of text instead of the multi-line block
                        ' used there.
                        Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", gestorParametrosLinea1)

                    End If
                Next

            End If

            MsgBox("Se han realizado los cálculos para generar las facturas, a continuación puede realizar la exportación.", MsgBoxStyle.Information, "Atención")
            ' For clients, this flag is set so that invoice XML generation is requested later. The
            ' flag is read elsewhere in the class.
            If (iIdTipoEntidad = 74) Then
                bLlamarAGenerarXMLFacturas = True
            End If

            ' Reloading the data refreshes the detail table and the invoice grid, so the rows just
            ' invoiced show their new state.
            Busqueda()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnFacturar_Click]")

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the invoices selected in the invoice grid on an all-or-nothing basis. It requires
    ''' the password, then refuses to delete any invoice if even one of them already has an XML
    ''' generation date.
    ''' </summary>
    Private Sub uxbtnDesfacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesfacturar.Click

        Try
            Dim bPuedoEliminarFacturas As Boolean = True

            ' When the password check fails, the handler leaves before the cursor changes, so
            ' nothing needs restoring.
            If (Not ComprobarContraseña()) Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim LISTmyDataRow = ControlUX.CogeListaRegistrosSeleccionados(uxgrdFacturacionReal)
            ' A Nothing result means no rows are selected. The `Finally` block still resets the
            ' cursor after this `Exit Sub`.
            If (LISTmyDataRow Is Nothing) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            ' Primero, comprobar que ninguna de las facturas haya sido enviada, mediante la fecha de generación del XML.
            For Each myDataRow In LISTmyDataRow
                ' Each invoice is read again from the database instead of trusting the grid. An
                ' XML date set after the grid was loaded is still detected.
                Dim myDataRowFactura As DataRow = Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", _
                                                                       "@IdFacturacionBPyme", myDataRow("IdFacturacionBPyme"))
                If (Not myDataRowFactura.IsNull("FechaGeneracionXML")) Then
                    bPuedoEliminarFacturas = False
                    ' The first invoice with an XML date stops the check, and the flag then blocks
                    ' every deletion in the selection.
                    Exit For
                End If
            Next
            If (bPuedoEliminarFacturas) Then
                For Each myDataRow In LISTmyDataRow
                    ' Deletion happens one call per invoice. An exception partway through leaves
                    ' the earlier invoices deleted and is only logged.
                    Datos.Execute("up_cf_FacturacionBPyme_Delete_Globe", _
                                  "@IdFacturacionBPyme", myDataRow("IdFacturacionBPyme"))
                Next
            End If

            If (Not bPuedoEliminarFacturas) Then
                MsgBox("No se han podido eliminar las facturas porque algunas tienen fecha de generación de XML.", MsgBoxStyle.Information, "Atención")
            Else
                MsgBox("Facturas eliminadas.", MsgBoxStyle.Information, "Atención")
            End If

            Busqueda()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnDesfacturar_Click]")

        Finally
            ' The cursor is reset in `Finally`, so it returns to normal on success, on an early
            ' exit and on an error.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Edits the date and supplier invoice number of the current invoice through a modal dialog.
    ''' The change is saved only when the dialog reports `Guardar`.
    ''' </summary>
    Private Sub uxbtnModificarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarFactura.Click

        Try
            Dim myDataRowFactura As DataRow = ControlUX.CogeRegistroActual(uxgrdFacturacionReal)
            If (myDataRowFactura Is Nothing) Then
                MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If
            ' This check reads the XML date from the grid row as it was last loaded. It does not
            ' query the database again.
            If (Not myDataRowFactura.IsNull("FechaGeneracionXML")) Then
                MsgBox("No se puede modificar la factura porque tiene fecha de generación de XML.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            Dim myModificarFacturacionRealForm As New ModificarFacturacionRealForm
            ' The dialog starts with the current values. When the user confirms, the update sends
            ' whatever values the dialog then holds.
            myModificarFacturacionRealForm.Fecha = myDataRowFactura("FechaFactura")
            myModificarFacturacionRealForm.NumeroFacturaProveedor = Datos.CogeTextoSinNulos(myDataRowFactura("NumFacturaProveedorGlobe"))
            myModificarFacturacionRealForm.ShowDialog()
            If (myModificarFacturacionRealForm.Guardar) Then
                Dim gestorParametros As New Datos.GestorParametros
                gestorParametros.Add("@IdFacturacionBPyme", myDataRowFactura("IdFacturacionBPyme"))
                gestorParametros.Add("@FechaFactura", myModificarFacturacionRealForm.Fecha)
                gestorParametros.Add("@NumFacturaProveedorGlobe", myModificarFacturacionRealForm.NumeroFacturaProveedor)
                ' This update sends only the id, the date and the supplier number. All other
                ' invoice fields are left out of the call.
                Datos.Execute("up_cf_FacturacionBPyme_Update_Corto", gestorParametros)
                MsgBox("Se actualizaron los datos de la factura de proveedor.", MsgBoxStyle.Information, "Información")
                Busqueda()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnModificarFactura_Click")

        End Try

    End Sub

    ''' <summary>
    ''' When the invoice export form closes, the grids are reloaded so they show any changes that
    ''' form made.
    ''' </summary>
    Private Sub myInformesImpresion2FormFacturas_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesImpresion2FormFacturas.FormClosed

        Busqueda()

    End Sub

    ''' <summary>
    ''' Sorting reorders the grid rows, so the painting applied by `PintaGridSuperior` is run again
    ''' on the new order.
    ''' </summary>
    Private Sub uxgrdContratosAFacturar_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContratosAFacturar.Sorted

        PintaGridSuperior()

    End Sub

    ''' <summary>
    ''' Only the amount column can be edited, and editing any other cell is cancelled. The cell's
    ''' current value is stored before the edit so `CellEndEdit` can compare against it or restore
    ''' it.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrdFacturacionReal.CellBeginEdit

        Try
            If (e.ColumnIndex <> uxColumnImporteFR.Index) Then
                e.Cancel = True
            End If
            ' The value is stored even when the edit is cancelled. It is read through
            ' `Datos.IsNull` with a default of 0.
            dImporteFacturaAnterior = Datos.IsNull(uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0)

        Catch ex As System.Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdFacturacionReal_CellBeginEdit]")

        End Try
    End Sub

    ''' <summary>
    ''' Compares the edited amount with the value stored at the start of the edit. The amount is
    ''' saved only when it changed and the user confirms.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrdFacturacionReal.CellEndEdit

        Try
            Dim dImporteFactura As Decimal
            dImporteFactura = Datos.IsNull(uxgrdFacturacionReal.Rows(e.RowIndex).Cells(uxColumnImporteFR.Name).Value, 0)
            ' Because of `AndAlso`, the confirmation question is only asked when the amount
            ' actually changed. An unchanged value goes straight to the restore branch.
            If (dImporteFacturaAnterior <> dImporteFactura _
                AndAlso MsgBox("Atención. Se va a modificar el importe de la factura, desea continuar?", MsgBoxStyle.YesNo, "Modificar importe de factura") = MsgBoxResult.Yes) Then
                ' Grabar el importe de la factura.
                Datos.Execute("up_cf_FacturacionBPyme_Update_Importe", _
                              "@IdFacturacionBPyme", uxgrdFacturacionReal.Rows(e.RowIndex).Cells(uxColumnIdFacturacionBPyme.Name).Value, _
                              "@Importe", dImporteFactura)
                ' The saved decimal is written back so the cell shows the same value that was sent
                ' to the database.
                uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dImporteFactura
            Else
                ' Declining the confirmation, or leaving the value unchanged, puts the old amount
                ' back in the cell. The grid and the database then stay in step.
                uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dImporteFacturaAnterior
            End If

        Catch ex As System.Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdFacturacionReal_CellEndEdit]")

        End Try

    End Sub

    ''' <summary>
    ''' Handles values the grid cannot convert for a cell, such as non-numeric text typed into the
    ''' amount column, by showing a message.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles uxgrdFacturacionReal.DataError

        MsgBox("Atención. Valor incorrecto.")

    End Sub

End Class
