Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports General
Imports RecursosCF

Partial Public Class FacturacionForm : Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region "Declaraciones"

#End Region

#Region "Facturacion"

    ''' <summary>
    ''' Creates invoices for the selected period. Nothing is inserted until every party is found in
    ''' Globe and the export parameters pass.
    ''' </summary>
    Private Sub uxbtnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnFacturar.Click

        Try
            ' Return when there is no year or the month is 0. Both operands are evaluated because
            ' Or does not short-circuit.
            If sAñoFacturacion = String.Empty Or iMesFacturacion = Nothing Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' For type 74 the messages speak of clients, for any other type of suppliers. Only the
            ' supplier path refuses a period that already has invoices.
            If iIdTipoEntidad <> 74 Then
                '6/2/2012
                ' Upload masivo de facturas:
                ' Antes de generar las facturas comprobamos si se han creado o no las facturas de ese periodo.
                Dim myGestor As New Recursos.Comun.Datos.GestorParametros
                myGestor.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                myGestor.Add("@AnoFormacion", sAñoFormacion)
                myGestor.Add("@IdTipoEntidad", iIdTipoEntidad)

                Dim myTableFacturacion As DataTable
                myTableFacturacion = Recursos.Comun.Datos.Select("up_cf_FacturacionBPyme_Select", myGestor)
                ' A null result is treated as no invoices for the period.
                If Not myTableFacturacion Is Nothing Then
                    If myTableFacturacion.Rows.Count > 0 Then
                        MsgBox("Las facturas del período seleccionado ya fueron creadas.", MsgBoxStyle.Information, "Información")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            End If


            ' Comprobamos antes de generar las facturas que los clientes o proveedores seleccionados existen en Globe.
            Dim myDIGlobe As Integer

            ' A comma-separated list of the IdEntidad values in the detail table is sent in a
            ' single parameter.
            Dim SQLempresas As String = Recursos.Comun.Datos.CogeCadenaValores(myDataTableDetalle, "IdEntidad", ","c)
            Dim myDataTableGlobe As DataTable = Recursos.Comun.Datos.Select("up_cf_Entidades_Select", "@IdsEntidades", SQLempresas)

            ' Walk backwards because RemoveAt shifts later rows down, so a forward loop would skip
            ' the row after each removal. Rows not marked "1" (not in Globe) or "2" (in Globe with
            ' differences) are dropped, so what remains are the parties that still have to be
            ' exported.
            For myDIGlobe = myDataTableGlobe.Rows.Count - 1 To 0 Step -1
                If (CogeTextoSinNulos(myDataTableGlobe.Rows(myDIGlobe)("EntidadExisteEnGlobe")) <> "1" AndAlso CogeTextoSinNulos(myDataTableGlobe.Rows(myDIGlobe)("EntidadExisteEnGlobe")) <> "2") Then

                    'quitamos la fila porque no está en Globe
                    myDataTableGlobe.Rows.RemoveAt(myDIGlobe)
                End If
            Next

            myDataTableGlobe.AcceptChanges()

            ' Comprobamos parámetros de Globe antes de exportar la facturación 
            If Not ComunCF.Datos.ComprobarDatosExportacionGlobe() Then
                Exit Sub
            End If


            ' Mostramos en pantalla los clientes no están en Globe para que se puedan exportar
            If Not myDataTableGlobe Is Nothing AndAlso myDataTableGlobe.Rows.Count > 0 Then

                If iIdTipoEntidad = 74 Then
                    MsgBox("Hay clientes que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                Else
                    MsgBox("Hay proveedores que no fueron exportados a Globe. Puede exportarlos a continuación.", MsgBoxStyle.Information, "Atención")
                End If

                Dim myDataGridEntidadesGlobe As New DataGridView
                myDataGridEntidadesGlobe.Columns.Add("uxColumnIdEntidad", "IdEntidad")
                ' The hidden IdEntidad column is bound so the export form can identify each row
                ' through CampoValorId.
                myDataGridEntidadesGlobe.Columns(myDataGridEntidadesGlobe.ColumnCount - 1).Visible = False
                myDataGridEntidadesGlobe.Columns(myDataGridEntidadesGlobe.ColumnCount - 1).DataPropertyName = "IdEntidad"

                myDataGridEntidadesGlobe.Columns.Add("uxColumnNombreComercial", "Nombre comercial")
                myDataGridEntidadesGlobe.Columns(myDataGridEntidadesGlobe.ColumnCount - 1).Visible = True
                myDataGridEntidadesGlobe.Columns(myDataGridEntidadesGlobe.ColumnCount - 1).DataPropertyName = "NombreComercial"

                Recursos.Comun.ControlUX.CargaGrid(myDataTableGlobe, myDataGridEntidadesGlobe)

                myInformesImpresion2FormClientes = New InformesImpresion2Form
                myInformesImpresion2FormClientes.ImpresionInformes = New ImpresionInformes
                myInformesImpresion2FormClientes.TextoImprimir = "Exportar"
                myInformesImpresion2FormClientes.TextoTipoImpresion = "Tipo de exportación"
                If iIdTipoEntidad = 74 Then
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 50
                    myInformesImpresion2FormClientes.Text = "Generación de XML de clientes"
                Else
                    myInformesImpresion2FormClientes.ImpresionInformes.IdOrigenImpresion = 51
                    myInformesImpresion2FormClientes.Text = "Generación de XML de proveedores"
                End If
                myInformesImpresion2FormClientes.ImpresionInformes.DataTableElementosOrigen = myDataTableGlobe
                myInformesImpresion2FormClientes.ImpresionInformes.CampoValorId = "IdEntidad"
                myInformesImpresion2FormClientes.ImpresionInformes.CampoIdentificador = "IdEntidad"
                myInformesImpresion2FormClientes.DataGridView = myDataGridEntidadesGlobe
                ' Shown as a non-modal MDI child, so the Exit Sub below runs straight away.
                myInformesImpresion2FormClientes.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                myInformesImpresion2FormClientes.Show()
                Exit Sub
            End If


            Dim iIdFacturacionBPyme As Integer
            If iIdTipoEntidad = 74 Then


                'Datos de la formación impartida.
                Dim myDataTableDetalleAlumnos As Data.DataTable
                ' The filter is set on a copy, so the rows of myDataTableDetalle being enumerated,
                ' and whatever view is bound to them, stay unchanged. ToTable takes a separate
                ' snapshot for each entity.
                myDataTableDetalleAlumnos = myDataTableDetalle.Copy

                For Each myDataRowDetalle As System.Data.DataRow In myDataTableDetalle.Rows

                    ' In the client branch the level-2 row only supplies the entity. Each level-0
                    ' row under it gets its own invoice with a single line.
                    If CInt(myDataRowDetalle("NivelAgrupado")) <> 2 Then
                        Continue For
                    End If

                    ' IdEntidad is concatenated without quotes, so it must be numeric, for example
                    ' "IdEntidad = 15". The result also holds the header row itself, which the
                    ' NivelAgrupado check below skips.
                    myDataTableDetalleAlumnos.DefaultView.RowFilter = "IdEntidad = " & CStr(myDataRowDetalle("IdEntidad"))
                    Dim myDataTableAlumnos As DataTable = myDataTableDetalleAlumnos.DefaultView.ToTable()

                    For Each myDataRowAlumnos As System.Data.DataRow In myDataTableAlumnos.Rows

                        'Comprobamos si el registro de facturaciones ya ha sido creado                      
                        If CInt(myDataRowAlumnos("NivelAgrupado")) <> 0 Then
                            Continue For
                        End If

                        ' The client branch has no period-level duplicate check, so this
                        ' per-contract flag is what stops a second run from invoicing the same
                        ' contract twice.
                        If CInt(myDataRowAlumnos("ExisteRegistroFactura")) = 1 Then
                            Continue For
                        End If


                        Dim Descripcion As String
                        Dim myGestor As New Recursos.Comun.Datos.GestorParametros

                        ' Period types 105-108 and 93-104 each get their own text. Any other value
                        ' leaves Descripcion as Nothing, and it is sent that way.
                        If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                            'El trimestre 4 pone 1 porque tienes datos del año anterior + año actual
                            'Facturación de la formación correspondiente al 1 trimestre 2011      
                            Descripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                        ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                            'Facturación de la formación correspondiente al mes de enero de 2011
                            Descripcion = "Formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion & " del contrato " & CStr(myDataRowAlumnos("Contrato")) & ", alumno: " & CStr(myDataRowAlumnos("NombreAlumno"))
                        End If

                        'Datos que van en la cabecera de la factura
                        myGestor.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                        myGestor.Add("@IdEntidad", myDataRowDetalle("IdEntidad"))                           'Cliente al que se le emite la factura
                        myGestor.Add("@IdTipoEntidad", iIdTipoEntidad)
                        ' Day-first text with an unpadded month, for example month 3 of 2012 gives
                        ' "01/3/2012". It is passed as a string, so the database decides how it is
                        ' converted.
                        myGestor.Add("@FechaFactura", "01" & "/" & iMesFacturacion & "/" & sAñoFacturacion) 'Para los grupos pondremos el día 1 del mes de facturación
                        myGestor.Add("@Importe", myDataRowAlumnos("Importe"))
                        myGestor.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)                    'Para la generación del XML
                        myGestor.Add("@AnoFormacion", sAñoFormacion)                                        'Para la generación del XML
                        myGestor.Add("@Descripcion", Descripcion)                                           'Para la generación del XML, la formación teórica

                        Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", myGestor)
                        ' Hemos creado la factura, cargamos el identificador de la factura para saber que es la ultima factura que hemos creado                        
                        iIdFacturacionBPyme = myGestor("@IdFacturacionBPyme").Value

                        ' Creamos la linea de la factura               
                        myGestor = New GestorParametros

                        'TEXTO PARA LA DESCRIPCIÓN LARGA DE LAS LINEAS

                        Dim sTextoDescripcionLarga As String

                        sTextoDescripcionLarga = "Formación Teórica: " & CogeTextoSinNulos(myDataRowAlumnos("OcupacionProfesional")) & "."
                        If CInt(myDataRowAlumnos("EsoAlumno")) = 0 Then
                            sTextoDescripcionLarga = sTextoDescripcionLarga & " Preparación para la Obtención del Título de Graduado en Educación Secundaria Obligatoria (ESO)"
                        End If
                        sTextoDescripcionLarga = sTextoDescripcionLarga & vbCrLf
                        sTextoDescripcionLarga = sTextoDescripcionLarga & "Alumno: " & CogeTextoSinNulos(myDataRowAlumnos("NombreApellidosAlumno")) & vbCrLf
                        ' Row 0 of myDataTableCentroFormacion must exist. Otherwise the exception
                        ' goes to the outer Catch after this contract's header has already been
                        ' inserted, and invoices created earlier in the run stay in place.
                        sTextoDescripcionLarga = sTextoDescripcionLarga & "Centro: " & CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("RazonSocial")) & vbCrLf
                        sTextoDescripcionLarga = sTextoDescripcionLarga & "Horas Teóricas: " & CogeTextoSinNulos(myDataRowAlumnos("HorasPeriodo")) & vbCrLf
                        sTextoDescripcionLarga = sTextoDescripcionLarga & "Fechas: " & CogeTextoSinNulos(myDataRowAlumnos("Fechas")) & vbCrLf
                        sTextoDescripcionLarga = sTextoDescripcionLarga & "Responsable Centro: " & CogeTextoSinNulos(myDataTableCentroFormacion.Rows(0)("Representante")) & vbCrLf
                        sTextoDescripcionLarga = sTextoDescripcionLarga & "Periodo: " & CogeTextoSinNulos(myDataRowAlumnos("NombrePeriodo")) & vbCrLf


                        myGestor.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)
                        myGestor.Add("@IdFacturacionBPyme", iIdFacturacionBPyme)
                        myGestor.Add("@IdContratoFormacion", myDataRowAlumnos("IdContratoFormacion"))
                        myGestor.Add("@Dias", myDataRowAlumnos("DiasPeriodo"))
                        ' Unless EsoAlumno is nonzero or VersionContrato is 3, Horas is sent as 1,
                        ' so the line amount equals the tarifa, for example 1 × 450 = 450. The ESO
                        ' text added above uses the opposite EsoAlumno test.
                        If CInt(myDataRowAlumnos("EsoAlumno")) <> 0 OrElse CInt(myDataRowAlumnos("VersionContrato")) = 3 Then
                            myGestor.Add("@Horas", myDataRowAlumnos("HorasPeriodo"))
                            ' Para los grupos la tarifa siempre será el Precio hora/persona formato jornada
                            myGestor.Add("@Tarifa", myDataRowAlumnos("Tarifa"))
                        Else
                            ' No vamos a lo largo de los días y las lineas para saber la HorasPeriodo, vamos a insertar Horas=1, 
                            ' y la trarifa con las horas de dedicación y el precio/hora, para poder hacer precio*1 = precio
                            myGestor.Add("@Horas", 1)
                            ' Para los grupos la tarifa siempre será el Precio hora/persona formato jornada
                            myGestor.Add("@Tarifa", myDataRowAlumnos("Tarifa"))
                        End If

                        myGestor.Add("@Descripcion", sTextoDescripcionLarga)
                        Recursos.Comun.Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", myGestor)

                    Next
                Next


            Else

                ' This branch depends on row order: a NivelAgrupado = 2 header row creates the
                ' invoice, and the NivelAgrupado = 0 rows after it become its lines through
                ' iIdFacturacionBPyme. Detail rows before the first header are skipped because the
                ' id is still 0, and rows at any other level are ignored.
                For Each myDataRowDetalle As System.Data.DataRow In myDataTableDetalle.Rows

                    Dim Descripcion As String
                    Dim myGestor As New Recursos.Comun.Datos.GestorParametros
                    If CInt(myDataRowDetalle("NivelAgrupado")) = 2 Then
                        If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                            'El trimestre 4 pone 1 porque tienes datos del año anterior + año actual
                            'Facturación de la formación correspondiente al 1 trimestre 2011   
                            Descripcion = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                        ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                            'Facturación de la formación correspondiente al mes de enero de 2011
                            Descripcion = "Facturación de la formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion
                        End If

                        'Datos que van en la cabecera de la factura
                        myGestor.Add("@IdFacturacionBPyme", 0, ParameterDirection.InputOutput)
                        myGestor.Add("@IdEntidad", myDataRowDetalle("IdEntidad"))                           'Cliente al que se le emite la factura
                        myGestor.Add("@IdTipoEntidad", iIdTipoEntidad)
                        myGestor.Add("@FechaFactura", "01" & "/" & iMesFacturacion & "/" & sAñoFacturacion) 'Pondremos el día 1 del mes de facturación
                        myGestor.Add("@Importe", myDataRowDetalle("Importe"))
                        myGestor.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)                    'Para la generación del XML
                        myGestor.Add("@AnoFormacion", sAñoFormacion)                                        'Para la generación del XML
                        myGestor.Add("@Descripcion", Descripcion)                                           'Para la generación del XML
                        Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Insert_Globe", myGestor)

                        ' Hemos creado la factura, cargamos el identificador de la factura para saber que es la ultima factura que hemos creado
                        iIdFacturacionBPyme = myGestor("@IdFacturacionBPyme").Value

                    ElseIf CInt(myDataRowDetalle("NivelAgrupado")) = 0 Then


                        ' Insertamos las lineas de facturación de la última factura creada.
                        If iIdFacturacionBPyme > 0 Then
                            Dim myGestorLineas As New GestorParametros
                            Dim DescripcionLinea As String

                            If CInt(myDataRowDetalle("EsoAlumno")) = 0 AndAlso CInt(myDataRowDetalle("VersionContrato")) <> 3 Then
                                DescripcionLinea = CStr(myDataRowDetalle("NombreAlumno")) & " " & CStr(myDataRowDetalle("Contrato")) & ". " & CStr(myDataRowDetalle("Mes"))
                            Else
                                DescripcionLinea = CStr(myDataRowDetalle("NombreAlumno")) & " " & CStr(myDataRowDetalle("Contrato")) & ". Días de formación: " & CStr(myDataRowDetalle("DiasPeriodo")) & ". " & CStr(myDataRowDetalle("Mes"))
                            End If

                            myGestorLineas.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.InputOutput)
                            myGestorLineas.Add("@IdFacturacionBPyme", iIdFacturacionBPyme)
                            myGestorLineas.Add("@IdContratoFormacion", myDataRowDetalle("IdContratoFormacion")) 'Identificador del contrato de formación
                            myGestorLineas.Add("@Dias", myDataRowDetalle("DiasPeriodo"))

                            If CInt(myDataRowDetalle("EsoAlumno")) <> 0 OrElse CInt(myDataRowDetalle("VersionContrato")) = 3 Then
                                myGestorLineas.Add("@Horas", myDataRowDetalle("HorasPeriodo"))
                                ' Para los grupos la tarifa siempre será el Precio hora/persona formato jornada
                                myGestorLineas.Add("@Tarifa", myDataRowDetalle("Tarifa"))
                            Else
                                ' No vamos a lo largo de los días y las lineas para saber la HorasPeriodo, vamos a insertar Horas=1, 
                                ' y la trarifa con las horas de dedicación y el precio/hora, para poder hacer precio*1 = precio
                                myGestorLineas.Add("@Horas", 1)
                                ' Para los grupos la tarifa siempre será el Precio hora/persona formato jornada
                                myGestorLineas.Add("@Tarifa", myDataRowDetalle("Tarifa"))
                            End If
                            myGestorLineas.Add("@Descripcion", DescripcionLinea)

                            Recursos.Comun.Datos.Execute("up_cf_FacturacionBPymeLineas_Insert_Globe", myGestorLineas)

                        End If
                    End If

                Next

            End If

            MsgBox("Se han realizado los cálculos para generar las facturas, a continuación puede realizar la exportación.", MsgBoxStyle.Information, "Atención")

            ' Hacemos la carga del XML de las facturas a GLOBE.
            If iIdTipoEntidad = 74 Then
                ' The flag is set only after invoicing clients (type 74). Busqueda then reloads
                ' the grid.
                bLlamarAGenerarXMLFacturas = True
            End If

            Busqueda()

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    Private Sub uxbtnDesfacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesfacturar.Click

        Dim myDesfacturar = True

        Try

            ' Return when the password check fails. The Finally block still resets the cursor.
            If Not ComprobarContraseña() Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            Dim myListaRegistrosSeleccionados As List(Of DataRow)
            Dim myDataRow As DataRow
            myListaRegistrosSeleccionados = CogeListaRegistrosSeleccionados(uxgrdFacturacionReal)
            If myListaRegistrosSeleccionados Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If


            Dim myDataRowFacturas As DataRow

            ' Each invoice is read again from the database rather than taken from the grid, so the
            ' XML date check uses the stored state.
            For Each myDataRowFacturas In myListaRegistrosSeleccionados
                myDataRow = Datos.SelectRegistro("up_cf_FacturacionBPyme_Select", "@IdFacturacionBPyme", myDataRowFacturas("IdFacturacionBPyme"))

                'Antes de eliminar la factura comprobamos si la factura ya ha sido exportada a Globe o no.
                If Not myDataRow.IsNull("FechaGeneracionXML") Then
                    ' Deletion is all-or-nothing: one invoice with an XML date cancels the whole
                    ' selection.
                    myDesfacturar = False
                    'No se han podido eliminar alguna/as factura/s
                    Exit For
                End If
            Next


            ' Runs only after every selected invoice has passed the check. An empty list deletes
            ' nothing but still reports success.
            If myDesfacturar Then
                For Each myDataRowFacturas In myListaRegistrosSeleccionados

                    ' Llamada al SP para eliminar la factura cargada en Globe
                    Datos.Execute("up_cf_FacturacionBPyme_Delete_Globe", "@IdFacturacionBPyme", myDataRowFacturas("IdFacturacionBPyme"))
                Next
            End If

            If Not myDesfacturar Then
                MsgBox("No se han podido eliminar las facturas porque algunas tienen fecha de generación de XML.", MsgBoxStyle.Information, "Atención")
            Else
                MsgBox("Facturas eliminadas.", MsgBoxStyle.Information, "Atención")
            End If
            Busqueda()

        Catch ex As Exception
            Log(ex, Me)

        Finally
            Me.Cursor = Cursors.Default

        End Try


    End Sub

    Private Sub uxbtnModificarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarFactura.Click
        ' Si el usuario quiere modificar los datos de la factura
        Dim myDataRow As DataRow

        Try

            myDataRow = CogeRegistroActual(uxgrdFacturacionReal)
            If myDataRow Is Nothing Then
                MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            ' This uses the grid row as loaded, not a fresh read from the database.
            If Not myDataRow.IsNull("FechaGeneracionXML") Then
                MsgBox("No se puede modificar la factura porque tiene fecha de generación de XML.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            Dim myModificar As New ModificarFacturacionRealForm
            myModificar.Fecha = CDate(myDataRow("FechaFactura"))
            myModificar.NumeroFacturaProveedor = Datos.CogeTextoSinNulos(myDataRow("NumFacturaProveedorGlobe"))
            myModificar.ShowDialog()

            ' Only the date and the supplier invoice number are written, and only when the dialog
            ' reports Guardar.
            If myModificar.Guardar Then
                Dim myGestor As New Recursos.Comun.Datos.GestorParametros
                myGestor.Add("@IdFacturacionBPyme", myDataRow("IdFacturacionBPyme"))
                myGestor.Add("@FechaFactura", myModificar.Fecha)
                myGestor.Add("@NumFacturaProveedorGlobe", myModificar.NumeroFacturaProveedor)
                Datos.Execute("up_cf_FacturacionBPyme_Update_Corto", myGestor)
                MsgBox("Se actualizaron los datos de la factura de proveedor.", MsgBoxStyle.Information, "Información")
                Busqueda()
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Reloads the grid when the handled form closes.
    ''' </summary>
    Private Sub myInformesImpresion2FormFacturas_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles myInformesImpresion2FormFacturas.FormClosed
        Busqueda()
    End Sub


#End Region

End Class
