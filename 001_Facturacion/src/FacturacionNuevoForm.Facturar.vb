' Turns the detail rows on the billing form into invoice headers and lines in the database, and
' lets the user delete or edit invoices that have not yet had their XML generated. Facturar first
' refuses to bill a period twice and blocks billing while entities in myDataTableDetalle still
' have EntidadExisteEnGlobe set to "1" or "2". In that case it opens an export form for them
' instead. Otherwise it walks the detail table and creates invoices in one of two ways, chosen by
' iIdTipoEntidad. Every action ends by calling Busqueda so that the grids show the new database
' state.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones

Partial Public Class FacturacionNuevoForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region "Declaraciones"


#End Region

#Region "Base de datos"

#End Region

#Region "Impresión"

#End Region

#Region "WebService"

#End Region

#Region "Eventos controles"

    ''' <summary>
    ''' Requires a chosen billing year and month. After the checks, the iIdTipoEntidad = 74 branch
    ''' (whose messages speak of clients) creates one invoice per detail line. The other branch
    ''' (suppliers) creates one invoice per entity total, with that entity's detail rows as its
    ''' lines.
    ''' </summary>
    Private Sub uxbtnFacturar_Click(sender As Object, e As EventArgs) Handles uxbtnFacturar.Click

        Try
            If sAñoFacturacion = String.Empty OrElse iMesFacturacion = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The duplicate check is skipped for the 74 branch because that branch skips, line by
            ' line, any detail row already flagged ExisteRegistroFactura = 1. The other branch has
            ' no per-row guard, so any existing invoice for the period, year and entity type stops
            ' the whole run.
            If iIdTipoEntidad <> 74 Then
                Dim oGestorParametros As New Comun.Datos.GestorParametros
                oGestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                oGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                oGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                Dim dtFacturas As DataTable = Datos.Select("up_cf_FacturacionBPyme_Select", oGestorParametros)
                If dtFacturas IsNot Nothing AndAlso dtFacturas.Rows.Count > 0 Then
                    MsgBox("Las facturas del período seleccionado ya fueron creadas.", MsgBoxStyle.Information, "Información")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            ' Loads the entities named in the detail table by passing their IdEntidad values as a
            ' single comma-separated string.
            Dim dtDatosAExportar As DataTable = Datos.Select("up_cf_Entidades_Select",
                                                             "@IdsEntidades",
                                                             Comun.Datos.CogeCadenaValores(myDataTableDetalle, "IdEntidad", ","c))

            Dim iIndex As Integer
            Dim drFila As DataRow

            ' Walks backwards so that RemoveAt does not shift the indexes still to be visited. The
            ' rows kept are those whose EntidadExisteEnGlobe is "1" or "2". For example, flags
            ' "0", "1", "2" and null leave two rows.
            For iIndex = dtDatosAExportar.Rows.Count - 1 To 0 Step -1
                drFila = dtDatosAExportar.Rows(iIndex)

                If CogeTextoSinNulos(drFila.Item("EntidadExisteEnGlobe")) <> "1" AndAlso CogeTextoSinNulos(drFila.Item("EntidadExisteEnGlobe")) <> "2" Then
                    dtDatosAExportar.Rows.RemoveAt(iIndex)
                End If

            Next
            ' Commits the removals so that the rows passed to the export form hold no pending
            ' deletions.
            dtDatosAExportar.AcceptChanges()

            ' Stops billing when the shared export-data check fails; it runs before any invoice is
            ' written.
            If Not RecursosCF.ComunCF.Datos.ComprobarDatosExportacionGlobe() Then
                Exit Sub
            End If

            ' Any kept entity means billing is postponed. The export form is opened and the method
            ' exits, so the user must press Facturar again once nothing is left to export.
            If dtDatosAExportar IsNot Nothing AndAlso dtDatosAExportar.Rows.Count > 0 Then
                If iIdTipoEntidad = 74 Then
                    MsgBox("Hay clientes que no fueron exportados a Globe. Puede exportarlos a continuación.",
                           MsgBoxStyle.Information,
                           "Atención")
                Else
                    MsgBox("Hay proveedores que no fueron exportados a Globe. Puede exportarlos a continuación.",
                           MsgBoxStyle.Information,
                           "Atención")
                End If

                ' A grid built in code, never shown on this form, holds a hidden IdEntidad column
                ' and the visible name. It is handed to the export form as its list of elements.
                Dim oDatagridview As New DataGridView
                oDatagridview.Columns.Add("uxColumnIdEntidad", "IdEntidad")
                oDatagridview.Columns(oDatagridview.ColumnCount - 1).Visible = False
                oDatagridview.Columns(oDatagridview.ColumnCount - 1).DataPropertyName = "IdEntidad"
                oDatagridview.Columns.Add("uxColumnNombreComercial", "Nombre comercial")
                oDatagridview.Columns(oDatagridview.ColumnCount - 1).Visible = True
                oDatagridview.Columns(oDatagridview.ColumnCount - 1).DataPropertyName = "NombreComercial"
                Comun.ControlUX.CargaGrid(dtDatosAExportar, oDatagridview)

                myInformesImpresion2FormClientes = New General.InformesImpresion2Form
                myInformesImpresion2FormClientes.ImpresionInformes = New General.ImpresionInformes
                myInformesImpresion2FormClientes.TextoImprimir = "Exportar"
                myInformesImpresion2FormClientes.TextoTipoImpresion = "Tipo de exportación"
                If iIdTipoEntidad = 74 Then
                    ' The origin id and window title depend on the same entity-type branch as the
                    ' messages above.
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 50
                    myInformesImpresion2FormClientes.Text = "Generación de XML de clientes"
                Else
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 51
                    myInformesImpresion2FormClientes.Text = "Generación de XML de proveedores"
                End If
                myInformesImpresion2FormClientes.ImpresionInformes.DataTableElementosOrigen = dtDatosAExportar
                myInformesImpresion2FormClientes.ImpresionInformes.CampoValorId = "IdEntidad"
                myInformesImpresion2FormClientes.ImpresionInformes.CampoIdentificador = "IdEntidad"
                myInformesImpresion2FormClientes.DataGridView = oDatagridview
                ' Opens the form non-modally inside the main MDI window, so this method returns at
                ' once without waiting for the export.
                myInformesImpresion2FormClientes.MdiParent = GLOBAL_FormularioPrincipalInstancia
                myInformesImpresion2FormClientes.Show()

                Exit Sub
            End If

            ' Stays 0 until a header insert returns an id through the InputOutput parameter. The
            ' supplier branch relies on that 0 to skip detail rows seen before any header.
            Dim iIdFacturaBPyme As Integer


            If iIdTipoEntidad = 74 Then
                ' Filtering happens on a copy so that the DefaultView of myDataTableDetalle, which
                ' is being iterated, is not changed.
                Dim dtDetalle As DataTable = myDataTableDetalle.Copy
                Dim dtLineasPorCliente As DataTable

                Dim drFila2 As DataRow

                ' Rows with NivelAgrupado = 2 are the per-entity totals. For each one, the
                ' entity's NivelAgrupado = 0 rows are pulled from the copy, and each becomes its
                ' own invoice.
                For Each drFila In myDataTableDetalle.Rows
                    If CInt(drFila.Item("NivelAgrupado")) = 2 Then
                        dtDetalle.DefaultView.RowFilter = "IdEntidad = " & CStr(drFila.Item("IdEntidad"))
                        dtLineasPorCliente = dtDetalle.DefaultView.ToTable

                        For Each drFila2 In dtLineasPorCliente.Rows
                            If CInt(drFila2.Item("NivelAgrupado")) = 0 Then
                                If CInt(drFila2.Item("ExisteRegistroFactura")) = 1 Then
                                    Continue For
                                End If

                                Dim oGestorParametros As New Comun.Datos.GestorParametros
                                Dim sDescripcionFactura As String
                                ' The period type picks the header wording. Only the 93–104
                                ' wording names the contract and the student, which fits the
                                ' one-invoice-per-line layout of this branch.
                                If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                                    sDescripcionFactura = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                                ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                                    sDescripcionFactura = "Formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion & " del contrato " & CStr(drFila2.Item("Contrato")) & ", alumno: " & CStr(drFila2.Item("NombreAlumno"))
                                End If

                                oGestorParametros.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput) 'He puesto esto para que me de el reultado del id creado
                                oGestorParametros.Add("@IdEntidad", drFila.Item("IdEntidad"))
                                oGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                                ' The date is built as text with no zero padding: month 3 gives
                                ' "01/3/" followed by the year. How it is read depends on the
                                ' stored procedure.
                                oGestorParametros.Add("@FechaFactura", "01/" & iMesFacturacion & "/" & sAñoFacturacion)
                                oGestorParametros.Add("@Importe", drFila2.Item("Importe"))
                                oGestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                                oGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                                oGestorParametros.Add("@Descripcion", sDescripcionFactura)
                                Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", oGestorParametros)
                                ' The new header id is read back here and linked to the line
                                ' inserted just below.
                                iIdFacturaBPyme = oGestorParametros("@IdFacturacionBPyme").Value

                                ' Insertamos las líneas de la factura
                                oGestorParametros = New Comun.Datos.GestorParametros

                                ' Builds a multi-line description ending in CrLf. The ESO sentence
                                ' is added only when EsoAlumno is 0.
                                Dim sMesEnEspañol As String = "Formación Teórica: " & CogeTextoSinNulos(drFila2.Item("OcupacionProfesional")) & "."

                                If CInt(drFila2.Item("EsoAlumno")) = 0 Then
                                    sMesEnEspañol &= " Preparación para la Obtención del Título de Graduado en Educación Secundaria Obligatoria (ESO)"
                                End If
                                sMesEnEspañol &= ControlChars.CrLf

                                sMesEnEspañol &= "Alumno: " & CogeTextoSinNulos(drFila2.Item("NombreApellidosAlumno")) & ControlChars.CrLf
                                ' The centre name and representative come from the first row of
                                ' myDataTableCentroFormacion, so that table must hold at least one
                                ' row here.
                                sMesEnEspañol &= "Centro: " & CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0).Item("RazonSocial")) & ControlChars.CrLf
                                sMesEnEspañol &= "Horas Teóricas: " & CogeTextoSinNulos(drFila2.Item("HorasPeriodo")) & ControlChars.CrLf
                                sMesEnEspañol &= "Fechas: " & CogeTextoSinNulos(drFila2.Item("Fechas")) & ControlChars.CrLf
                                sMesEnEspañol &= "Responsable Centro: " & CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0).Item("Representante")) & ControlChars.CrLf
                                sMesEnEspañol &= "Periodo: " & CogeTextoSinNulos(drFila2.Item("NombrePeriodo")) & ControlChars.CrLf

                                oGestorParametros.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput) 'He puesto esto para que me de el reultado del id creado
                                oGestorParametros.Add("@IdFacturacionBPyme", iIdFacturaBPyme)
                                oGestorParametros.Add("@IdContratoFormacion", drFila2.Item("IdContratoFormacion"))
                                oGestorParametros.Add("@Dias", drFila2.Item("DiasPeriodo"))
                                ' Real hours go to the line only for ESO students or contract
                                ' version 3. In every other case Horas is 1 and the tariff is
                                ' passed unchanged. The supplier branch uses the same rule.
                                If CInt(drFila2.Item("EsoAlumno")) <> 0 OrElse CInt(drFila2.Item("VersionContrato")) = 3 Then
                                    oGestorParametros.Add("@Horas", drFila2.Item("HorasPeriodo"))
                                    oGestorParametros.Add("@Tarifa", drFila2.Item("Tarifa"))
                                Else
                                    oGestorParametros.Add("@Horas", 1)
                                    oGestorParametros.Add("@Tarifa", drFila2.Item("Tarifa"))
                                End If
                                oGestorParametros.Add("@Descripcion", sMesEnEspañol)

                                Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", oGestorParametros)

                            End If
                        Next
                    End If
                Next
            Else
                Dim oGestorParametros As Comun.Datos.GestorParametros
                ' This branch depends on row order: each total row (NivelAgrupado 2) must come
                ' before its detail rows, because iIdFacturaBPyme carries the id of the last
                ' header inserted. Rows with any other NivelAgrupado are ignored.
                For Each drFila In myDataTableDetalle.Rows

                    ' A new parameter set is made for every row because one set cannot be reused
                    ' across Execute calls that hold different parameters.
                    oGestorParametros = New Comun.Datos.GestorParametros

                    If CInt(drFila.Item("NivelAgrupado")) = 2 Then
                        ' Si es el total por proveedor:
                        Dim sDescripcionFactura As String
                        If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                            sDescripcionFactura = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                        ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                            sDescripcionFactura = "Facturación de la formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion
                        End If

                        oGestorParametros.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput) 'He puesto esto para que me de el reultado del id creado
                        oGestorParametros.Add("@IdEntidad", drFila.Item("IdEntidad"))
                        oGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                        oGestorParametros.Add("@FechaFactura", "01/" & iMesFacturacion & "/" & sAñoFacturacion)
                        oGestorParametros.Add("@Importe", drFila.Item("Importe"))
                        oGestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                        oGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                        oGestorParametros.Add("@Descripcion", sDescripcionFactura)
                        Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", oGestorParametros)
                        ' Later detail rows attach to this id until the next total row replaces
                        ' it.
                        iIdFacturaBPyme = oGestorParametros("@IdFacturacionBPyme").Value
                    ElseIf CInt(drFila.Item("NivelAgrupado")) = 0 AndAlso iIdFacturaBPyme > 0 Then
                        ' Si es el detalle de una factura:
                        ' Insertamos las líneas de la factura
                        Dim sMesEnEspañol As String
                        ' The description includes the days only under the same condition that
                        ' sends real hours. For example, a non-ESO student on version 2 gets name,
                        ' contract and month only.
                        If CInt(drFila.Item("EsoAlumno")) = 0 AndAlso CInt(drFila.Item("VersionContrato")) <> 3 Then
                            sMesEnEspañol = CStr(drFila.Item("NombreAlumno")) & " " & CStr(drFila.Item("Contrato")) & ". " & CStr(drFila.Item("Mes"))
                        Else
                            sMesEnEspañol = CStr(drFila.Item("NombreAlumno")) & " " & CStr(drFila.Item("Contrato")) & ". Días de formación: " & CStr(drFila.Item("DiasPeriodo")) & ". " & CStr(drFila.Item("Mes"))
                        End If

                        oGestorParametros.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput) 'He puesto esto para que me de el reultado del id creado
                        oGestorParametros.Add("@IdFacturacionBPyme", iIdFacturaBPyme)
                        oGestorParametros.Add("@IdContratoFormacion", drFila.Item("IdContratoFormacion"))
                        oGestorParametros.Add("@Dias", drFila.Item("DiasPeriodo"))
                        If CInt(drFila.Item("EsoAlumno")) <> 0 OrElse CInt(drFila.Item("VersionContrato")) = 3 Then
                            oGestorParametros.Add("@Horas", drFila.Item("HorasPeriodo"))
                            oGestorParametros.Add("@Tarifa", drFila.Item("Tarifa"))
                        Else
                            oGestorParametros.Add("@Horas", 1)
                            oGestorParametros.Add("@Tarifa", drFila.Item("Tarifa"))
                        End If
                        oGestorParametros.Add("@Descripcion", sMesEnEspañol)

                        Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", oGestorParametros)
                    End If
                Next
            End If

            MsgBox("Se han realizado los cálculos para generar las facturas, a continuación puede realizar la exportación.",
                   MsgBoxStyle.Information,
                   "Atención")

            ' Only the 74 branch raises this flag; the supplier branch leaves it unchanged.
            If iIdTipoEntidad = 74 Then
                bLlamarAGenerarXMLFacturas = True
            End If

            ' Refreshes the form so the invoices just created appear.
            Busqueda()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected invoices only if none of them has an XML generation date. The rule is
    ''' all-or-nothing.
    ''' </summary>
    Private Sub uxbtnDesfacturar_Click(sender As Object, e As EventArgs) Handles uxbtnDesfacturar.Click

        Dim bSePuedenEliminar As Boolean = True

        Try
            ' The password check runs before the wait cursor is set, so a refusal leaves the
            ' cursor untouched.
            If Not ComprobarContraseña() Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim ldrRegistrosSeleccionados As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrdFacturacionReal)

            ' The helper returning Nothing is treated as "no selection".
            If ldrRegistrosSeleccionados Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            Dim drFacturaSeleccionada As DataRow
            For Each drFila As DataRow In ldrRegistrosSeleccionados
                ' Each invoice is read again from the database, so the XML date checked is the
                ' stored one and not the possibly stale value in the grid.
                drFacturaSeleccionada = Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", "@IdFacturacionBPyme", drFila.Item("IdFacturacionBPyme"))
                If Not drFacturaSeleccionada.IsNull("FechaGeneracionXML") Then
                    ' One invoice with a generated XML is enough to stop the check and keep the
                    ' whole selection from being deleted.
                    bSePuedenEliminar = False
                    Exit For
                End If
            Next

            ' Deletion happens in a second pass, only after every selected invoice has passed the
            ' check.
            If bSePuedenEliminar Then
                For Each drFila As DataRow In ldrRegistrosSeleccionados
                    Datos.Execute("up_cf_FacturacionBPyme_Delete_Globe", "@IdFacturacionBPyme", drFila.Item("IdFacturacionBPyme"))
                Next
            End If

            If Not bSePuedenEliminar Then
                MsgBox("No se han podido eliminar las facturas porque algunas tienen fecha de generación de XML.",
                       MsgBoxStyle.Information Or MsgBoxStyle.OkOnly,
                       "Atención")
            Else
                MsgBox("Facturas eliminadas.",
                       MsgBoxStyle.Information Or MsgBoxStyle.OkOnly,
                       "Atención")
            End If

            ' Refreshes the grid whether or not anything was deleted.
            Busqueda()

        Catch ex As Exception
            Log(ex, Me)
        Finally
            ' The wait cursor is reset in Finally, so early exits and logged exceptions also
            ' restore it.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Edits the date and supplier invoice number of the current invoice through a modal dialog,
    ''' and only while no XML has been generated for it.
    ''' </summary>
    Private Sub uxbtnModificarFactura_Click(sender As Object, e As EventArgs) Handles uxbtnModificarFactura.Click

        Try
            Dim drFacturaSeleccionada As DataRow = ControlUX.CogeRegistroActual(uxgrdFacturacionReal)
            If drFacturaSeleccionada Is Nothing Then
                MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            ' Unlike deletion, this check uses the grid row's own FechaGeneracionXML value and
            ' does not read the database again.
            If Not drFacturaSeleccionada.IsNull("FechaGeneracionXML") Then
                MsgBox("No se puede modificar la factura porque tiene fecha de generación de XML.",
                       MsgBoxStyle.Information,
                       "Informes")
                Exit Sub
            End If

            Dim myModificarFacturacionRealForm As New ModificarFacturacionRealForm
            myModificarFacturacionRealForm.Fecha = drFacturaSeleccionada.Item("FechaFactura")
            ' A null supplier number is passed to the dialog as text through CogeTextoSinNulos.
            myModificarFacturacionRealForm.NumeroFacturaProveedor = CogeTextoSinNulos(drFacturaSeleccionada.Item("NumFacturaProveedorGlobe"))
            myModificarFacturacionRealForm.ShowDialog()

            ' Guardar on the dialog decides whether anything is written. Closing the dialog
            ' without it changes nothing and skips the refresh.
            If myModificarFacturacionRealForm.Guardar Then
                Dim oGestorParametros As New Comun.Datos.GestorParametros

                oGestorParametros.Add("@IdFacturacionBPyme", drFacturaSeleccionada.Item("IdFacturacionBPyme"))
                oGestorParametros.Add("@FechaFactura", myModificarFacturacionRealForm.Fecha)
                oGestorParametros.Add("@NumFacturaProveedorGlobe", myModificarFacturacionRealForm.NumeroFacturaProveedor)
                ' The short update procedure receives only the id, the date and the supplier
                ' number.
                Datos.Execute("up_cf_FacturacionBPyme_Update_Corto", oGestorParametros)

                MsgBox("Se actualizaron los datos de la factura de proveedor.",
                       MsgBoxStyle.Information,
                       "Información")

                Busqueda()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region "Otros"

    ''' <summary>
    ''' Refreshes the results once the invoice export form is closed, so changes made there appear
    ''' on this form.
    ''' </summary>
    Private Sub myInformesImpresion2FormFacturas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles myInformesImpresion2FormFacturas.FormClosed

        Busqueda()

    End Sub

#End Region


End Class
