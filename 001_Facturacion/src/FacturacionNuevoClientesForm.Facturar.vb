' Handles the invoicing actions of the form: creating invoice headers and lines for a billing
' period, deleting or amending them, and editing an invoice amount in the lower grid. Creation
' reads the form's period fields (sAñoFacturacion, iMesFacturacion, sAñoFormacion,
' iIdTipoPeriodoFormacion, sPeriodoFormacion), the detail table myDataTableDetalle and
' myDataTableCentroFormacion, all filled elsewhere in the class. It first routes to an export form
' if any entity still needs exporting, and only otherwise writes invoices through stored
' procedures. Every action that changes data finishes by calling Busqueda so both grids reload
' from the database. The amount edit relies on CellBeginEdit storing dImporteFacturaAnterior
' before CellEndEdit compares against it.
Partial Public Class FacturacionNuevoClientesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    ''' <summary>
    ''' Runs in a fixed order: check the period, check for existing invoices, check which entities
    ''' still need exporting, then create invoices. Each check can end the method early, and the
    ''' export branch and the creation branch never both run in one click.
    ''' </summary>
    Private Sub uxbtnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnFacturar.Click
        Dim myRowEntrada As DataRow
        Dim myDataTableComprobacion As DataTable
        Try
            ' With no billing year or a month of 0 nothing is created; only the cursor is reset.
            If sAñoFacturacion = String.Empty Or iMesFacturacion = 0 Then
                Cursor = Cursors.Default
            Else
                ' The duplicate-period check runs only for entity types other than 74. For type
                ' 74, repeats are filtered per detail row through ExisteRegistroFactura further
                ' down.
                If iIdTipoEntidad <> 74 Then
                    ' Comprobar si ya se han creado las facturas del periodo seleccionado.
                    Dim myParametros As New Recursos.Comun.Datos.GestorParametros()
                    myParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                    myParametros.Add("@AnoFormacion", sAñoFormacion)
                    myParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                    ' Any row returned for this period, year and entity type counts as an earlier
                    ' run, and the whole click is abandoned.
                    Dim myDataTableFacturaciones As DataTable = Recursos.Comun.Datos.Select("up_cf_FacturacionBPyme_Select", myParametros)
                    If Not myDataTableFacturaciones Is Nothing Then
                        If myDataTableFacturaciones.Rows.Count > 0 Then
                            MsgBox("Las facturas del período seleccionado ya fueron creadas.", MsgBoxStyle.Information, "Información")
                            Cursor = Cursors.Default
                            Return
                        End If
                    End If
                End If

                ' Loads the entity records for every IdEntidad in the detail table, passed as one
                ' comma-separated list.
                Dim myDataTableEntidades As DataTable = Recursos.Comun.Datos.Select("up_cf_Entidades_Select", "@IdsEntidades", Recursos.Comun.Datos.CogeCadenaValores(myDataTableDetalle, "IdEntidad", ","c))
                ' Walks backwards so that RemoveAt does not shift the rows still to be visited.
                ' After the loop, only entities whose EntidadExisteEnGlobe text is "1" or "2"
                ' remain, and a null flag reads as text that matches neither.
                For i As Integer = myDataTableEntidades.Rows.Count - 1 To 0 Step -1
                    myRowEntrada = myDataTableEntidades.Rows(i)
                    If Recursos.Comun.Datos.CogeTextoSinNulos(myRowEntrada("EntidadExisteEnGlobe")) <> "1" AndAlso Recursos.Comun.Datos.CogeTextoSinNulos(myRowEntrada("EntidadExisteEnGlobe")) <> "2" Then
                        ' Si el cliente no existe en Globe no hay que exportación las facturas de ese cliente y no se crean las facturas.
                        myDataTableEntidades.Rows.RemoveAt(i)
                    End If
                Next
                ' Commits the removals so the table handed to the export form carries no pending
                ' row states.
                myDataTableEntidades.AcceptChanges()

                ' A false result from this shared check stops the click before any export form
                ' opens or any invoice is written.
                If Not RecursosCF.ComunCF.Datos.ComprobarDatosExportacionGlobe() Then
                    Return
                End If

                ' Antes de crear las facturas se comprueba si el CAU y el AE de la entidad existen en Globe.
                myDataTableComprobacion = myDataTableEntidades

                ' If even one entity remains after filtering, no invoices are created on this
                ' click. The user is sent to the export form instead and must click again
                ' afterwards.
                If Not myDataTableComprobacion Is Nothing AndAlso myDataTableComprobacion.Rows.Count > 0 Then
                    ' Se llama a la funcion para exportar los clientes/proveedores que faltan. Como los clientes están guardados
                    ' en una DataTable, la función espera a una DataGridView, por eso antes hay que convertir.
                    If iIdTipoEntidad = 74 Then
                        MsgBox("Hay clientes que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                    Else
                        MsgBox("Hay proveedores que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                    End If
                    ' Builds a throwaway grid to feed the export form. IdEntidad is bound but
                    ' hidden, and NombreComercial is the only visible column; both are bound by
                    ' DataPropertyName to the filtered table.
                    Dim myDataGridViewAux As New DataGridView
                    myDataGridViewAux.Columns.Add("uxColumnIdEntidad", "IdEntidad")
                    myDataGridViewAux.Columns(myDataGridViewAux.ColumnCount - 1).Visible = False
                    myDataGridViewAux.Columns(myDataGridViewAux.ColumnCount - 1).DataPropertyName = "IdEntidad"
                    myDataGridViewAux.Columns.Add("uxColumnNombreComercial", "Nombre comercial")
                    myDataGridViewAux.Columns(myDataGridViewAux.ColumnCount - 1).Visible = True
                    myDataGridViewAux.Columns(myDataGridViewAux.ColumnCount - 1).DataPropertyName = "NombreComercial"
                    Recursos.Comun.ControlUX.CargaGrid(myDataTableComprobacion, myDataGridViewAux)

                    ' Se abre el formulario de impresion en fichero para generar el fichero con los clientes que faltan.
                    myInformesImpresion2FormClientes = New General.InformesImpresion2Form
                    ' A fresh ImpresionInformes object is attached on every click, so no settings
                    ' carry over from a previous export.
                    myInformesImpresion2FormClientes.ImpresionInformes = New General.ImpresionInformes
                    myInformesImpresion2FormClientes.TextoImprimir = "Exportar"
                    myInformesImpresion2FormClientes.TextoTipoImpresion = "Tipo de exportación"
                    ' Entity type 74 uses origin 50 and the clients title; every other type uses
                    ' origin 51 and the suppliers title.
                    If iIdTipoEntidad = 74 Then
                        myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 50
                        myInformesImpresion2FormClientes.Text = "Generación de XML de clientes"
                    Else
                        myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 51
                        myInformesImpresion2FormClientes.Text = "Generación de XML de proveedores"
                    End If

                    ' The export form receives the same filtered table that fills the grid, keyed
                    ' by IdEntidad for both the value and the identifier.
                    myInformesImpresion2FormClientes.ImpresionInformes.DataTableElementosOrigen = myDataTableComprobacion
                    myInformesImpresion2FormClientes.ImpresionInformes.CampoValorId = "IdEntidad"
                    myInformesImpresion2FormClientes.ImpresionInformes.CampoIdentificador = "IdEntidad"
                    myInformesImpresion2FormClientes.DataGridView = myDataGridViewAux
                    myInformesImpresion2FormClientes.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    ' Opened modeless as an MDI child, so the click handler ends here while the
                    ' form stays open.
                    myInformesImpresion2FormClientes.Show()
                Else
                    ' For type 74 each ungrouped detail row (NivelAgrupado 0) becomes its own
                    ' invoice with one line. For example, an entity with three such rows, one
                    ' already invoiced, gets two invoices.
                    If iIdTipoEntidad = 74 Then
                        ' Se hace una copia del detalle para identificar los clientes con más de una linea de detalle
                        Dim myDataTableDetalleAux As DataTable = myDataTableDetalle.Copy
                        ' Only group rows (NivelAgrupado 2) start the work. Their IdEntidad
                        ' selects the entity's rows from the copy, so filtering the copy's view
                        ' never disturbs the table being iterated.
                        For Each myDataRow As DataRow In myDataTableDetalle.Rows
                            If CInt(myDataRow("NivelAgrupado")) = 2 Then
                                ' Builds a numeric filter such as "IdEntidad = 15", so IdEntidad
                                ' must convert to plain number text.
                                myDataTableDetalleAux.DefaultView.RowFilter = "IdEntidad = " & CStr(myDataRow("IdEntidad"))
                                ' ToTable returns only the rows the filter lets through, including
                                ' the group row itself, which the NivelAgrupado 0 test below
                                ' skips.
                                Dim myDataTableDetalleDistinctAux As DataTable = myDataTableDetalleAux.DefaultView.ToTable
                                For Each myDataRowFilter As DataRow In myDataTableDetalleDistinctAux.Rows
                                    If CInt(myDataRowFilter("NivelAgrupado")) = 0 Then
                                        ' Se comprueba que no exista una factura con la misma fecha, el mismo contrato y el mismo mes.
                                        If CInt(myDataRowFilter("ExisteRegistroFactura")) = 1 Then Continue For

                                        Dim myParametros As New Recursos.Comun.Datos.GestorParametros
                                        Dim sDescripcion As String
                                        ' The period id picks the header description: 105 to 108
                                        ' give the period wording, and 93 to 104 add the contract
                                        ' and student. For any other id neither branch assigns
                                        ' sDescripcion, and it is passed unassigned.
                                        If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                                            ' Si es bimestre, trimestre o cuatrimestre el litaral será: 
                                            ' Facturación de la formación correspondiente al bimestre XXX de año 20XX.
                                            sDescripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                                        ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                                            ' SI es mensual poner: 
                                            ' FOrmación correspondiente al mes de XXX de YYY del contrato ZZZZ, alumno: XXXXX
                                            sDescripcion = "Formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion &
                                                                    " del contrato " & CStr(myDataRowFilter("Contrato")) & ", alumno: " & CStr(myDataRowFilter("NombreAlumno"))
                                        End If

                                        ' Se crea el registro de la cabecera de Facturación.
                                        myParametros.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                                        myParametros.Add("@IdEntidad", myDataRow("IdEntidad"))
                                        myParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                                        ' The invoice date is always day 1 of the billing month,
                                        ' written day-first as text. For example, month 3 gives
                                        ' "01/3/" followed by the year text.
                                        myParametros.Add("@FechaFactura", "01/" & iMesFacturacion & "/" & sAñoFacturacion)
                                        ' The amount comes from the individual detail row, not
                                        ' from the group row.
                                        myParametros.Add("@Importe", myDataRowFilter("Importe"))
                                        myParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                                        myParametros.Add("@AnoFormacion", sAñoFormacion)
                                        myParametros.Add("@Descripcion", sDescripcion)
                                        ' The insert fills the InputOutput parameter with the new
                                        ' header id. The line insert below depends on that value.
                                        Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", myParametros)

                                        ' Se guarda el id de la cabezera de BPyme para hacer referencia en el segundo inserte.
                                        Dim idFacturacionBPyme As Integer = CInt(myParametros.Item("@IdFacturacionBPyme").Value)

                                        ' Construccion del texto de la factura de BPyme
                                        myParametros = New Recursos.Comun.Datos.GestorParametros
                                        Dim sDescripcionLineaFactura As String
                                        ' The line text is multi-line, each part ending in vbCrLf.
                                        ' Null fields come out as empty text through
                                        ' CogeTextoSinNulos.
                                        sDescripcionLineaFactura = "Formación Teórica: " & Recursos.Comun.Datos.CogeTextoSinNulos(myDataRowFilter("OcupacionProfesional")) & "."
                                        ' An EsoAlumno value of 0 adds the secondary-education
                                        ' phrase after the occupation.
                                        If CInt(myDataRowFilter("EsoAlumno")) = 0 Then
                                            sDescripcionLineaFactura += " Preparación para la Obtención del Título de Graduado en Educación Secundaria Obligatoria (ESO)"
                                        End If
                                        sDescripcionLineaFactura += vbCrLf
                                        sDescripcionLineaFactura += "Alumno: " & Recursos.Comun.Datos.CogeTextoSinNulos(myDataRowFilter("NombreApellidosAlumno")) & vbCrLf
                                        ' The centre name and its representative are always read
                                        ' from the first row of myDataTableCentroFormacion, so
                                        ' that table needs at least one row here.
                                        sDescripcionLineaFactura += "Centro: " & Recursos.Comun.Datos.CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("RazonSocial")) & vbCrLf
                                        sDescripcionLineaFactura += "Horas Teóricas: " & Recursos.Comun.Datos.CogeTextoSinNulos(myDataRowFilter("HorasPeriodo")) & vbCrLf
                                        sDescripcionLineaFactura += "Fechas: " & Recursos.Comun.Datos.CogeTextoSinNulos(myDataRowFilter("Fechas")) & vbCrLf
                                        sDescripcionLineaFactura += "Responsable Centro: " & Recursos.Comun.Datos.CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("Representante")) & vbCrLf
                                        sDescripcionLineaFactura += "Periodo: " & Recursos.Comun.Datos.CogeTextoSinNulos(myDataRowFilter("NombrePeriodo")) & vbCrLf

                                        ' Se crean las lineas del detalle de la factura de BPyme.
                                        myParametros.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)
                                        ' Links the line to the header just created in this same
                                        ' pass.
                                        myParametros.Add("@IdFacturacionBPyme", idFacturacionBPyme)
                                        myParametros.Add("@IdContratoFormacion", myDataRowFilter("IdContratoFormacion"))
                                        myParametros.Add("@Dias", myDataRowFilter("DiasPeriodo")) ' Días de asistencia del mes
                                        ' When EsoAlumno is 0 and VersionContrato is not 3, the
                                        ' line is sent as 1 hour at the row's Tarifa. Otherwise it
                                        ' uses HorasPeriodo, so 20 period hours are sent as 20 at
                                        ' the same Tarifa.
                                        If CInt(myDataRowFilter("EsoAlumno")) = 0 AndAlso CInt(myDataRowFilter("VersionContrato")) <> 3 Then
                                            myParametros.Add("@Horas", 1) ' Horas de formación (Importe/tarifa).
                                            myParametros.Add("@Tarifa", myDataRowFilter("Tarifa")) ' Horas de formación (Importe/tarifa).
                                        Else
                                            myParametros.Add("@Horas", myDataRowFilter("HorasPeriodo")) ' Horas de formación (Importe/tarifa).
                                            myParametros.Add("@Tarifa", myDataRowFilter("Tarifa")) ' Horas de formación (Importe/tarifa).
                                        End If
                                        myParametros.Add("@Descripcion", sDescripcionLineaFactura)
                                        Recursos.Comun.Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", myParametros)
                                    End If
                                Next
                            End If
                        Next
                    Else
                        ' For other entity types the rows are read in their stored order. A group
                        ' row creates a header, and the ungrouped rows after it become lines of
                        ' that header, so one invoice per group.
                        For Each myDataRow As DataRow In myDataTableDetalle.Rows
                            Dim myParametros As New Recursos.Comun.Datos.GestorParametros
                            ' A Dim without an initializer inside a VB loop keeps its value
                            ' between iterations. That is how the header id from a group row
                            ' reaches the following detail rows.
                            Dim idFacturacionBPyme As Integer
                            ' The group row supplies the header's entity and amount, and its
                            ' description carries no contract or student.
                            If CInt(myDataRow("NivelAgrupado")) = 2 Then
                                Dim sDescripcion As String
                                If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                                    ' Si es bimestre, trimestre o cuatrimestre el litaral será: 
                                    ' Facturación de la formación correspondiente al bimestre XXX de año 20XX.
                                    sDescripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                                ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                                    ' SI es mensual poner: 
                                    ' Facturación de la formación correspondiente al mes de XXX de año 20XX
                                    sDescripcion = "Facturación de la formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion
                                End If

                                ' Se crea el registro de la cabecera de Facturación.
                                myParametros.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                                ' The header uses the group row's IdEntidad and Importe.
                                myParametros.Add("@IdEntidad", myDataRow("IdEntidad"))
                                myParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                                myParametros.Add("@FechaFactura", "01/" & iMesFacturacion & "/" & sAñoFacturacion)
                                myParametros.Add("@Importe", myDataRow("Importe"))
                                myParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                                myParametros.Add("@AnoFormacion", sAñoFormacion)
                                myParametros.Add("@Descripcion", sDescripcion)
                                ' The id returned here stays in idFacturacionBPyme until the next
                                ' group row replaces it.
                                Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", myParametros)

                                ' Se guarda el id de la cabezera de BPyme para hacer referencia en el segundo inserte.
                                idFacturacionBPyme = CInt(myParametros.Item("@IdFacturacionBPyme").Value)

                            ElseIf CInt(myDataRow("NivelAgrupado")) = 0 AndAlso idFacturacionBPyme > 0 Then
                                Dim sDescripcionLineaFactura As String
                                ' Student, contract and month make up the line text. The days of
                                ' training are added only outside the EsoAlumno 0 / non-version-3
                                ' case, the same case that sends 1 hour.
                                If CInt(myDataRow("EsoAlumno")) = 0 AndAlso CInt(myDataRow("VersionContrato")) <> 3 Then
                                    sDescripcionLineaFactura = CStr(myDataRow("NombreAlumno")) & " " & CStr(myDataRow("Contrato")) & ". " & CStr(myDataRow("Mes"))
                                Else
                                    sDescripcionLineaFactura = CStr(myDataRow("NombreAlumno")) & " " & CStr(myDataRow("Contrato")) & ". Días de formación: " & CStr(myDataRow("DiasPeriodo")) & ". " & CStr(myDataRow("Mes"))
                                End If

                                ' Se crean las lineas del detalle de la factura de BPyme.
                                myParametros.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)
                                myParametros.Add("@IdFacturacionBPyme", idFacturacionBPyme)
                                myParametros.Add("@IdContratoFormacion", myDataRow("IdContratoFormacion"))
                                myParametros.Add("@Dias", myDataRow("DiasPeriodo")) ' Días de asistencia del mes
                                ' Same hours rule as for type 74: 1 hour in the EsoAlumno 0 /
                                ' non-version-3 case, otherwise HorasPeriodo, both at the row's
                                ' Tarifa.
                                If CInt(myDataRow("EsoAlumno")) = 0 AndAlso CInt(myDataRow("VersionContrato")) <> 3 Then
                                    myParametros.Add("@Horas", 1) ' Horas de formación (Importe/tarifa).
                                    myParametros.Add("@Tarifa", myDataRow("Tarifa")) ' Horas de formación (Importe/tarifa).
                                Else
                                    myParametros.Add("@Horas", myDataRow("HorasPeriodo")) ' Horas de formación (Importe/tarifa).
                                    myParametros.Add("@Tarifa", myDataRow("Tarifa")) ' Horas de formación (Importe/tarifa).
                                End If
                                myParametros.Add("@Descripcion", sDescripcionLineaFactura)
                                Recursos.Comun.Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", myParametros)
                            End If
                        Next
                    End If
                    ' Reached only after all inserts finish without an exception; the exception
                    ' handler skips this message and the refresh.
                    MsgBox("Se han realizado los cálculos para generar las facturas, a continuación puede realizar la exportación.", MsgBoxStyle.Information, "Atención")

                    ' Se pone este flag a verdadero para que, en el grid inferior, esté seleccionado el filtrado " Facturas sin XML" para que el usuario pueda generar los 
                    ' XMLs de las facturas recien creadas.
                    If iIdTipoEntidad = 74 Then bLlamarAGenerarXMLFacturas = True

                    ' Reloads both grids so the new invoices appear.
                    Busqueda()
                End If
            End If
        Catch ex As Exception
            ' Any failure, including one part-way through the inserts, is logged here. Headers and
            ' lines already written stay in the database.
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnFacturar_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Deletion is all-or-nothing over the selection. If any selected invoice already has an XML
    ''' generation date, none is deleted.
    ''' </summary>
    Private Sub uxbtnDesfacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesfacturar.Click
        Try
            Dim bSePuedeDesfacturar As Boolean = True
            ' The action needs ComprobarContraseña to return True; otherwise nothing happens.
            If ComprobarContraseña() Then
                Cursor = Cursors.WaitCursor
                Dim myListDataRow As List(Of DataRow) = Recursos.Comun.ControlUX.CogeListaRegistrosSeleccionados(uxgrdFacturacionReal)
                ' Nothing here means no selection, and the method shows a message without
                ' refreshing.
                If myListDataRow Is Nothing Then
                    MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Atención")
                Else
                    For Each myRow As DataRow In myListDataRow
                        ' Re-reads each invoice from the database, so the XML date test uses the
                        ' stored value rather than the grid's copy.
                        Dim myRowFacturaBPyme As DataRow = Recursos.Comun.Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", "@IdFacturacionBPyme", myRow("IdFacturacionBPyme"))
                        If Not myRowFacturaBPyme.IsNull("FechaGeneracionXML") Then
                            bSePuedeDesfacturar = False
                            Exit For
                        End If
                    Next

                    If bSePuedeDesfacturar Then
                        ' The second pass runs only after every selected invoice has passed the
                        ' check above.
                        For Each myRow As DataRow In myListDataRow
                            Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Delete_Globe", "@IdFacturacionBPyme", myRow("IdFacturacionBPyme"))
                        Next
                    End If

                    If Not bSePuedeDesfacturar Then
                        MsgBox("No se han podido eliminar las facturas porque algunas tienen fecha de generación de XML.", MsgBoxStyle.Information, "Atención")
                    Else
                        MsgBox("Facturas eliminadas.", MsgBoxStyle.Information, "Atención")
                    End If

                    ' The refresh runs whether or not anything was deleted.
                    Busqueda()
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnDesfacturar_Click]")
        Finally
            ' Resets the cursor on every path, including after an error.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Edits only the invoice date and the supplier invoice number of the current row, and only
    ''' while it has no XML generation date.
    ''' </summary>
    Private Sub uxbtnModificarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarFactura.Click
        Dim myRowFacturacionReal As DataRow
        Dim myFormModificarFactura As ModificarFacturacionRealForm
        Try
            myRowFacturacionReal = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdFacturacionReal)
            If myRowFacturacionReal Is Nothing Then
                MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
            ElseIf Not myRowFacturacionReal.IsNull("FechaGeneracionXML") Then
                MsgBox("No se puede modificar la factura porque tiene fecha de generación de XML.", MsgBoxStyle.Information, "Informes")
            Else
                myFormModificarFactura = New ModificarFacturacionRealForm
                myFormModificarFactura.Fecha = myRowFacturacionReal("FechaFactura")
                myFormModificarFactura.NumeroFacturaProveedor = Recursos.Comun.Datos.CogeTextoSinNulos(myRowFacturacionReal("NumFacturaProveedorGlobe"))
                ' Modal, so Guardar, Fecha and NumeroFacturaProveedor are read back only after the
                ' dialog closes.
                myFormModificarFactura.ShowDialog()

                ' Guardar tells a confirmed dialog from a cancelled one. On cancel nothing is
                ' written and the grid is not reloaded.
                If myFormModificarFactura.Guardar Then
                    Dim myParametros As New Recursos.Comun.Datos.GestorParametros()
                    myParametros.Add("@IdFacturacionBPyme", myRowFacturacionReal("IdFacturacionBPyme"))
                    myParametros.Add("@FechaFactura", myFormModificarFactura.Fecha)
                    myParametros.Add("@NumFacturaProveedorGlobe", myFormModificarFactura.NumeroFacturaProveedor)
                    Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Update_Corto", myParametros)
                    MsgBox("Se actualizaron los datos de la factura de proveedor.", MsgBoxStyle.Information, "Información")
                    Busqueda()
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnModificarFactura_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grids each time the invoice export form closes, so rows exported there show
    ''' their new state.
    ''' </summary>
    Private Sub myInformesImpresion2FormFacturas_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesImpresion2FormFacturas.FormClosed
        Busqueda()
    End Sub

    ''' <summary>
    ''' Repaints the upper grid after every sort, since sorting reorders its rows.
    ''' </summary>
    Private Sub uxgrdContratosAFacturar_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContratosAFacturar.Sorted
        PintaGridSuperior()
    End Sub


    ''' <summary>
    ''' Allows editing only of the Importe column. For other columns the edit is cancelled, so
    ''' CellEndEdit does not run for them.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrdFacturacionReal.CellBeginEdit
        Try
            ' No dejar modificar las columnas que no sean la de Importe
            If e.ColumnIndex <> uxColumnImporteFR.Index Then
                e.Cancel = True
            End If

            ' Guardar el Importe original por si no se quiere modificar
            dImporteFacturaAnterior = Recursos.Comun.Datos.IsNull(uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrdFacturacionReal_CellBeginEdit]")
        End Try
    End Sub

    ''' <summary>
    ''' Writes a new amount only when it differs from the stored one and the user answers Yes.
    ''' Otherwise the old amount goes back into the cell.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdFacturacionReal.CellEndEdit
        Try
            ' An emptied cell reads as 0. For example, clearing an amount of 100 prompts to change
            ' it to 0.
            Dim nuevoImporte As Decimal = Recursos.Comun.Datos.IsNull(uxgrdFacturacionReal.Rows(e.RowIndex).Cells(uxColumnImporteFR.Name).Value, 0)

            ' AndAlso skips the question when the amount did not change. If 100 is edited to 120
            ' and the user answers No, the cell shows 100 again.
            If nuevoImporte <> dImporteFacturaAnterior AndAlso MsgBox("Atención. Se va a modificar el importe de la factura, desea continuar?", MsgBoxStyle.YesNo, "Modificar importe de factura") = MsgBoxResult.Yes Then
                ' The update uses the hidden IdFacturacionBPyme cell of the same row.
                Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Update_Importe", "@IdFacturacionBPyme", uxgrdFacturacionReal.Rows(e.RowIndex).Cells(uxColumnIdFacturacionBPyme.Name).Value, "@Importe", nuevoImporte)
                uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = nuevoImporte
            Else
                uxgrdFacturacionReal.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dImporteFacturaAnterior
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrdFacturacionReal_CellEndEdit]")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's default error dialog with a short message, for example when text that is
    ''' not a number is typed into Importe.
    ''' </summary>
    Private Sub uxgrdFacturacionReal_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles uxgrdFacturacionReal.DataError
        MsgBox("Atención. Valor incorrecto.")
    End Sub

End Class
