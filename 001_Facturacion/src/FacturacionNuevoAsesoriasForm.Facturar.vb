' Handles the billing actions of the advisory billing form: generating invoice headers and lines
' from the detail table, deleting selected invoices, and editing an invoice's date, supplier
' number or amount. Generating runs in a fixed order: a duplicate check by period, filtering the
' entities still pending export, and then either opening the export form or inserting headers and
' lines through stored procedures. Each action that changes data ends by calling Busqueda to
' reload the grids. The code shares form-level state with its other parts: the billing month and
' year, the training period and year, the entity type, the detail and training-centre tables, and
' the amount held while a cell is being edited.
Imports Recursos.Comun
Imports Recursos.Declaraciones
Imports RecursosCF
Imports System.Collections.Generic

Partial Public Class FacturacionNuevoAsesoriasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region " Declaraciones "

#End Region

#Region " Facturar "

    ''' <summary>
    ''' Generates the invoices for the selected billing month from myDataTableDetalle. It stops
    ''' early if the billing period is missing, if invoices already exist for the period, or if some
    ''' entities still have to be exported. Otherwise it inserts one header per invoice and its
    ''' lines, each header's generated id feeding its lines. Any exception is logged by the Catch
    ''' block, so a failure partway leaves the rows inserted before it in place.
    ''' </summary>
    Private Sub uxbtnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnFacturar.Click
        Try
            ' With no billing year or a month of 0, the handler leaves without a message and only
            ' restores the cursor.
            If sAñoFacturacion = String.Empty OrElse iMesFacturacion = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Only when the entity type is not 74 does an existing invoice for the same training
            ' period, year and entity type block the whole run. For type 74 this check is skipped,
            ' and repeats are avoided per contract through ExisteRegistroFactura further down.
            If iIdTipoEntidad <> 74 Then
                'Si hay facturas creadas (vivas) salimos.

                Dim myGestor As New Recursos.Comun.Datos.GestorParametros()
                myGestor.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                myGestor.Add("@AnoFormacion", sAñoFormacion)
                myGestor.Add("@IdTipoEntidad", iIdTipoEntidad)
                ' Any returned row counts as already billed. A Nothing result is treated the same
                ' as no rows.
                Dim myDatatableFacturas As DataTable = Datos.Select("up_cf_FacturacionBPyme_Select", myGestor)

                If Not myDatatableFacturas Is Nothing AndAlso myDatatableFacturas.Rows.Count > 0 Then
                    MsgBox("Las facturas del período seleccionado ya fueron creadas.", MsgBoxStyle.Information, "Información")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            'Si no están exportados a globe, se quitan de la lista.
            Dim myDTEntidadesAFacturar As DataTable = Recursos.Comun.Datos.Select("up_cf_Entidades_Select", "@IdsEntidades", Recursos.Comun.Datos.CogeCadenaValores(myDataTableDetalle, "IdEntidad", ","c))
            Dim iNumRegistro As Integer = 0

            ' The loop runs backwards so that RemoveAt does not shift the rows still to be
            ' visited. Only rows whose EntidadExisteEnGlobe text is "1" or "2" are kept, and a
            ' null value counts as empty text and is removed.
            For iNumRegistro = myDTEntidadesAFacturar.Rows.Count - 1 To 0 Step -1
                Dim myDRActual As DataRow = myDTEntidadesAFacturar.Rows(iNumRegistro)
                If Datos.CogeTextoSinNulos(myDRActual("EntidadExisteEnGlobe")) <> "1" AndAlso Datos.CogeTextoSinNulos(myDRActual("EntidadExisteEnGlobe")) <> "2" Then
                    myDTEntidadesAFacturar.Rows.RemoveAt(iNumRegistro)
                End If
            Next
            ' AcceptChanges commits the removals, so the table that goes on to the grid and the
            ' export form holds only the rows that were kept.
            myDTEntidadesAFacturar.AcceptChanges()

            ' If this check fails, the handler returns at once. The cursor is not reset here,
            ' unlike the earlier exits.
            If Not ComunCF.Datos.ComprobarDatosExportacionGlobe() Then
                Exit Sub
            End If

            Dim myDTEntidades As DataTable = myDTEntidadesAFacturar
            ' If any entity rows remain after filtering, billing does not go ahead. The user is
            ' shown the export form for those entities, and the button has to be pressed again
            ' once they are exported.
            If Not myDTEntidades Is Nothing AndAlso myDTEntidades.Rows.Count > 0 Then
                If iIdTipoEntidad = 74 Then
                    MsgBox("Hay clientes que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                Else
                    MsgBox("Hay proveedores que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                End If

                ' The grid is built in code with a hidden IdEntidad column and a visible
                ' NombreComercial column, both bound by DataPropertyName. It is then handed to the
                ' export form as the list the user picks from.
                Dim myDataGridView As New DataGridView

                myDataGridView.Columns.Add("uxColumnIdEntidad", "IdEntidad")
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).Visible = False
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).DataPropertyName = "IdEntidad"

                myDataGridView.Columns.Add("uxColumnNombreComercial", "Nombre comercial")
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).Visible = True
                myDataGridView.Columns(myDataGridView.ColumnCount - 1).DataPropertyName = "NombreComercial"

                Recursos.Comun.ControlUX.CargaGrid(myDTEntidades, myDataGridView)

                myInformesImpresion2FormClientes = New General.InformesImpresion2Form
                myInformesImpresion2FormClientes.ImpresionInformes = New General.ImpresionInformes

                myInformesImpresion2FormClientes.TextoImprimir = "Exportar"
                myInformesImpresion2FormClientes.TextoTipoImpresion = "Tipo de exportación"

                ' The origin id and the window title follow the same type-74 split as the message
                ' above: 50 and the client title for type 74, 51 and the supplier title otherwise.
                If iIdTipoEntidad = 74 Then
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 50
                    myInformesImpresion2FormClientes.Text = "Generación de XML de clientes"
                Else
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 51
                    myInformesImpresion2FormClientes.Text = "Generación de XML de proveedores"
                End If

                ' The export form gets the filtered entity table as its source, with IdEntidad
                ' serving as both the value field and the identifier field.
                myInformesImpresion2FormClientes.ImpresionInformes.DataTableElementosOrigen = myDTEntidades
                myInformesImpresion2FormClientes.ImpresionInformes.CampoValorId = "IdEntidad"
                myInformesImpresion2FormClientes.ImpresionInformes.CampoIdentificador = "IdEntidad"
                myInformesImpresion2FormClientes.DataGridView = myDataGridView

                ' The export form opens modeless inside the main MDI window, and the handler
                ' returns without waiting for it to close.
                myInformesImpresion2FormClientes.MdiParent = GLOBAL_FormularioPrincipalInstancia
                myInformesImpresion2FormClientes.Show()

                Exit Sub
            End If


            Dim myGestor1 As Recursos.Comun.Datos.GestorParametros
            Dim sDescripcion, sDescripcionLinea As String
            Dim iIdFacturacionBpyme As Integer
            ' Añadimos las cabeceras

            If iIdTipoEntidad = 74 Then
                ' The copy lets RowFilter be applied without touching the DefaultView of the table
                ' being iterated. Rows with NivelAgrupado 2 are the entity grouping rows, and rows
                ' with 0 are the contract rows.
                Dim myDTContratosPrincipal As DataTable = myDataTableDetalle.Copy
                For Each myDRActual As DataRow In myDataTableDetalle.Rows
                    If CInt(myDRActual("NivelAgrupado")) = 2 Then
                        ' The filter keeps every row of that entity, grouping rows included. Only
                        ' rows at level 0 are then processed.
                        myDTContratosPrincipal.DefaultView.RowFilter = "IdEntidad = " & CStr(myDRActual("IdEntidad"))
                        Dim myDTContratos As DataTable = myDTContratosPrincipal.DefaultView.ToTable
                        For Each myDRContrato As DataRow In myDTContratos.Rows
                            If CInt(myDRContrato("NivelAgrupado")) = 0 Then
                                ' Si ya se ha realizado el registro de factura para este elemento no hacemos el insert
                                If CInt(myDRContrato("ExisteRegistroFactura")) = 1 Then
                                    Continue For
                                End If

                                ' Registro cabecera
                                myGestor1 = New Recursos.Comun.Datos.GestorParametros
                                ' Periods 105 to 108 get the general wording. Periods 93 to 104
                                ' get the "mes de" wording plus the contract and the student's
                                ' name. For any other period, sDescripcion keeps whatever value it
                                ' held before.
                                If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                                    sDescripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                                ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                                    sDescripcion = "Formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion & " del contrato " & CStr(myDRContrato("Contrato")) & ", alumno: " & CStr(myDRContrato("NombreAlumno"))
                                End If
                                ' The id parameter is InputOutput and starts at 0. After Execute
                                ' it holds the id of the new header, which is read back and used
                                ' for the line.
                                myGestor1.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                                myGestor1.Add("@IdEntidad", myDRActual("IdEntidad"))
                                myGestor1.Add("@IdTipoEntidad", iIdTipoEntidad)
                                ' The date is sent as text in day/month/year order, with no zero
                                ' padding. Month 3 gives "01/3/" followed by sAñoFacturacion.
                                myGestor1.Add("@FechaFactura", "01/" & CStr(iMesFacturacion) & "/" & sAñoFacturacion)
                                myGestor1.Add("@Importe", myDRContrato("Importe"))
                                myGestor1.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                                myGestor1.Add("@AnoFormacion", sAñoFormacion)
                                myGestor1.Add("@Descripcion", sDescripcion)
                                Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", myGestor1)
                                iIdFacturacionBpyme = myGestor1("@IdFacturacionBPyme").Value

                                ' Registro linea
                                myGestor1 = New Recursos.Comun.Datos.GestorParametros
                                ' The line description is several CR LF separated lines. The ESO
                                ' sentence is added only when EsoAlumno is 0.
                                sDescripcionLinea = "Formación Teórica: " & Datos.CogeTextoSinNulos(myDRContrato("OcupacionProfesional")) & "."
                                If CInt(myDRContrato("EsoAlumno")) = 0 Then
                                    sDescripcionLinea &= " Preparación para la Obtención del Título de Graduado en Educación Secundaria Obligatoria (ESO)"
                                End If
                                sDescripcionLinea &= Chr(13) & Chr(10)

                                sDescripcionLinea &= "Alumno: " & Datos.CogeTextoSinNulos(myDRContrato("NombreApellidosAlumno")) & Chr(13) & Chr(10)
                                ' The centre name and representative come from the first row of
                                ' myDataTableCentroFormacion. If that table has no rows, an
                                ' exception is raised and caught by the handler's Catch.
                                sDescripcionLinea &= "Centro: " & Datos.CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("RazonSocial")) & Chr(13) & Chr(10)
                                sDescripcionLinea &= "Horas Teóricas: " & Datos.CogeTextoSinNulos(myDRContrato("HorasPeriodo")) & Chr(13) & Chr(10)
                                sDescripcionLinea &= "Fechas: " & Datos.CogeTextoSinNulos(myDRContrato("Fechas")) & Chr(13) & Chr(10)
                                sDescripcionLinea &= "Responsable Centro: " & Datos.CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("Representante")) & Chr(13) & Chr(10)
                                sDescripcionLinea &= "Periodo: " & Datos.CogeTextoSinNulos(myDRContrato("NombrePeriodo")) & Chr(13) & Chr(10)
                                myGestor1.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)

                                myGestor1.Add("@IdFacturacionBPyme", iIdFacturacionBpyme)
                                myGestor1.Add("@IdContratoFormacion", myDRContrato("IdContratoFormacion"))
                                myGestor1.Add("@Dias", myDRContrato("DiasPeriodo"))
                                ' When EsoAlumno is 0 and VersionContrato is not 3, Horas is sent
                                ' as 1 with the contract's Tarifa unchanged. In every other case
                                ' the period's HorasPeriodo is sent. For example, EsoAlumno 0 with
                                ' version 2 sends 1, and the same contract at version 3 sends
                                ' HorasPeriodo.
                                If CInt(myDRContrato("EsoAlumno")) = 0 AndAlso CInt(myDRContrato("VersionContrato")) <> 3 Then
                                    myGestor1.Add("@Horas", 1)
                                    myGestor1.Add("@Tarifa", myDRContrato("Tarifa"))
                                Else
                                    myGestor1.Add("@Horas", myDRContrato("HorasPeriodo"))
                                    myGestor1.Add("@Tarifa", myDRContrato("Tarifa"))
                                End If

                                myGestor1.Add("@Descripcion", sDescripcionLinea)
                                Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", myGestor1)
                            End If
                        Next
                    End If
                Next
            Else
                ' Solo procesamos las lineas
                For Each myDRContrato As DataRow In myDataTableDetalle.Rows
                    myGestor1 = New Recursos.Comun.Datos.GestorParametros
                    If CInt(myDRContrato("NivelAgrupado")) = 2 Then
                        ' Registro cabecera
                        If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                            sDescripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                        ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                            sDescripcion = "Facturación de la formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion
                        End If
                        myGestor1.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                        myGestor1.Add("@IdEntidad", myDRContrato("IdEntidad"))
                        myGestor1.Add("@IdTipoEntidad", iIdTipoEntidad)
                        myGestor1.Add("@FechaFactura", "01/" & CStr(iMesFacturacion) & "/" & sAñoFacturacion)
                        myGestor1.Add("@Importe", myDRContrato("Importe"))
                        myGestor1.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                        myGestor1.Add("@AnoFormacion", sAñoFormacion)
                        myGestor1.Add("@Descripcion", sDescripcion)
                        Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", myGestor1)
                        iIdFacturacionBpyme = myGestor1("@IdFacturacionBPyme").Value
                    ElseIf CInt(myDRContrato("NivelAgrupado")) = 0 AndAlso iIdFacturacionBpyme > 0 Then
                        ' Registro Linea
                        If CInt(myDRContrato("EsoAlumno")) = 0 AndAlso CInt(myDRContrato("VersionContrato")) <> 3 Then
                            ' The line text always has the student, the contract and Mes. The
                            ' days-of-training part is added only in the cases that also send
                            ' HorasPeriodo below.
                            sDescripcionLinea = CStr(myDRContrato("NombreAlumno")) & " " & CStr(myDRContrato("Contrato")) & ". " & CStr(myDRContrato("Mes"))
                        Else
                            sDescripcionLinea = CStr(myDRContrato("NombreAlumno")) & " " & CStr(myDRContrato("Contrato")) & ". Días de formación: " & CStr(myDRContrato("DiasPeriodo")) & ". " & CStr(myDRContrato("Mes"))
                        End If
                        myGestor1.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)
                        myGestor1.Add("@IdFacturacionBPyme", iIdFacturacionBpyme)
                        myGestor1.Add("@IdContratoFormacion", myDRContrato("IdContratoFormacion"))
                        myGestor1.Add("@Dias", myDRContrato("DiasPeriodo"))
                        If CInt(myDRContrato("EsoAlumno")) = 0 AndAlso CInt(myDRContrato("VersionContrato")) <> 3 Then
                            myGestor1.Add("@Horas", 1)
                            myGestor1.Add("@Tarifa", myDRContrato("Tarifa"))
                        Else
                            myGestor1.Add("@Horas", myDRContrato("HorasPeriodo"))
                            myGestor1.Add("@Tarifa", myDRContrato("Tarifa"))
                        End If
                        myGestor1.Add("@Descripcion", sDescripcionLinea)
                        Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", myGestor1)
                    End If
                Next
            End If

            ' This message is shown only once every insert has finished without an exception.
            MsgBox("Se han realizado los cálculos para generar las facturas, a continuación puede realizar la exportación.", MsgBoxStyle.Information, "Atención")

            If iIdTipoEntidad = 74 Then
                ' The flag is set only for type 74, before Busqueda reloads the grids.
                bLlamarAGenerarXMLFacturas = True
            End If
            Busqueda()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnFacturar_Click]")
        End Try
    End Sub

#End Region

#Region " Desfacturar "

    ''' <summary>
    ''' Deletes the invoices selected in uxgrdFacturacionReal on an all-or-nothing basis, and only
    ''' after ComprobarContraseña returns True. The Finally block resets the cursor on every path,
    ''' including the early Exit Sub.
    ''' </summary>
    Private Sub uxbtnDesfacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesfacturar.Click
        Try
            Dim bDesfacturarTodas As Boolean = True

            If ComprobarContraseña() Then
                Me.Cursor = Cursors.WaitCursor

                ' A Nothing result means there is no selection. The handler then shows a message
                ' and exits without deleting anything.
                Dim myListaDataRows As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdFacturacionReal)
                If myListaDataRows Is Nothing Then
                    MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Atención")
                    Exit Sub
                End If

                'Si alguna de las facturas tiene fecha generacionXMl que no se pueda desfacturar ninguna.
                For Each myDRActual As DataRow In myListaDataRows
                    Dim myDRFactura As DataRow = Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", "@IdFacturacionBPyme", myDRActual("IdFacturacionBPyme"))
                    If Not myDRFactura.IsNull("FechaGeneracionXML") Then
                        bDesfacturarTodas = False
                        Exit For
                    End If
                Next

                ' The deletes run one call per invoice. An exception partway leaves the earlier
                ' ones deleted, and the remaining ones are not attempted.
                If bDesfacturarTodas Then
                    For Each myDRActual As DataRow In myListaDataRows
                        Datos.Execute("up_cf_FacturacionBPyme_Delete_Globe", "@IdFacturacionBPyme", myDRActual("IdFacturacionBPyme"))
                    Next
                End If
                If Not bDesfacturarTodas Then
                    MsgBox("No se han podido eliminar las facturas porque algunas tienen fecha de generación de XML.", MsgBoxStyle.Information, "Atención")
                Else
                    MsgBox("Facturas eliminadas.", MsgBoxStyle.Information, "Atención")
                End If
                ' The grids are reloaded whether or not anything was deleted.
                Busqueda()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnDesfacturar_Click]")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " Modificar Factura "

    ''' <summary>
    ''' Edits the date and the supplier invoice number of the current invoice through a modal
    ''' dialog. Invoices that already have FechaGeneracionXML are refused.
    ''' </summary>
    Private Sub uxbtnModificarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarFactura.Click
        Try
            Dim myDRSeleccionado As DataRow = ControlUX.CogeRegistroActual(uxgrdFacturacionReal)
            If myDRSeleccionado Is Nothing Then
                MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If
            If Not myDRSeleccionado.IsNull("FechaGeneracionXML") Then
                MsgBox("No se puede modificar la factura porque tiene fecha de generación de XML.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If
            Dim myForm As New ModificarFacturacionRealForm
            ' The dialog starts from the stored date and the supplier number, with null turned
            ' into empty text. Nothing is saved unless the dialog sets Guardar.
            myForm.Fecha = myDRSeleccionado("FechaFactura")
            myForm.NumeroFacturaProveedor = Datos.CogeTextoSinNulos(myDRSeleccionado("NumFacturaProveedorGlobe"))
            myForm.ShowDialog()

            If myForm.Guardar Then
                Dim myGestor As New Recursos.Comun.Datos.GestorParametros
                myGestor.Add("@IdFacturacionBPyme", myDRSeleccionado("IdFacturacionBPyme"))
                myGestor.Add("@FechaFactura", myForm.Fecha)
                myGestor.Add("@NumFacturaProveedorGlobe", myForm.NumeroFacturaProveedor)
                ' Only the id, the date and the supplier number are sent to the short update
                ' procedure.
                Datos.Execute("up_cf_FacturacionBPyme_Update_Corto", myGestor)

                MsgBox("Se actualizaron los datos de la factura de proveedor.", MsgBoxStyle.Information, "Información")
                Busqueda()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnModificarFactura_Click")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the search when the form tracked in myInformesImpresion2FormFacturas closes, so that
    ''' the grids show any changes it made.
    ''' </summary>
    Private Sub myInformesImpresion2FormFacturas_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesImpresion2FormFacturas.FormClosed
        Busqueda()
    End Sub

#Region " No se pueden ordenar los grids "

    ''' <summary>
    ''' After the user sorts this grid, PintaGridSuperior is called to repaint it.
    ''' </summary>
    Private Sub uxgrdContratosAFacturar_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContratosAFacturar.Sorted
        PintaGridSuperior()
    End Sub

#End Region

#Region " Edición de importe de la factura "

    ''' <summary>
    ''' Stores the cell's current amount before editing starts, with null read as 0, so that
    ''' CellEndEdit can compare against it or restore it. Edits to any column other than the amount
    ''' are cancelled.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrdFacturacionReal.CellBeginEdit
        Try
            'Solo permitir editar la columna importe
            If e.ColumnIndex <> uxColumnImporteFR.Index Then
                e.Cancel = True
            End If

            ' This line also runs when the edit was cancelled. The stored value then comes from
            ' the cell that was clicked, not from the amount column.
            dImporteFacturaAnterior = CDec(Datos.IsNull(uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0))
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdFacturacionReal_CellBeginEdit]")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edited amount only when it differs from the stored one and the user answers Yes.
    ''' Otherwise it writes the stored amount back into the cell. For example, old 100 and new 120
    ''' with Yes saves 120, while No shows 100 again.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdFacturacionReal.CellEndEdit
        Try
            ' The new value is read from the amount column by name, and an empty cell becomes 0.
            Dim dImporteFacturaNuevo As Decimal = CDec(Datos.IsNull(uxgrdFacturacionReal.Rows(e.RowIndex).Cells(uxColumnImporteFR.Name).Value, 0))

            If dImporteFacturaAnterior <> dImporteFacturaNuevo AndAlso
               MsgBox("Atención. Se va a modificar el importe de la factura, desea continuar?", MsgBoxStyle.YesNo, "Modificar importe de factura") = MsgBoxResult.Yes Then
                ' The invoice id is taken from the same grid row, and only the amount is updated
                ' in the database.
                Datos.Execute("up_cf_FacturacionBPyme_Update_Importe",
                              "@IdFacturacionBPyme", uxgrdFacturacionReal.Rows(e.RowIndex).Cells(uxColumnIdFacturacionBPyme.Name).Value,
                              "@Importe", dImporteFacturaNuevo)
                uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dImporteFacturaNuevo
            Else
                uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dImporteFacturaAnterior
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdFacturacionReal_CellEndEdit]")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Handling DataError replaces the grid's default error dialog with a short message. This
    ''' covers cases such as text that cannot be converted to the column's type.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles uxgrdFacturacionReal.DataError
        MsgBox("Atención. Valor incorrecto.")
    End Sub
End Class
