' Handles the events of an entity search form: the filter check boxes, and the toolbar actions
' that open detail, tariff, export and other child windows or delete a record. Each filter check
' box hands its own check box and input control to CargaFiltro, and list filters also pass a
' loader delegate. The entity-type filter drives two dependent filters, which are shown only while
' the selected type is a consultancy commercial contact and are unchecked whenever they are
' hidden. Nuevo, Ver and Modificar all reuse the myModiForm field, attach its events and call
' EstableceTipoEntidadModiForm before Show. Most handlers catch exceptions and pass them to
' ControlErrores.Log together with the form.
Imports Recursos.Comun

Partial Public Class EntidadesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda


#Region "Propiedades"

    ''' <summary>
    ''' Wraps the TipoEntidad field with no validation, and setting it has no other effect in this
    ''' code.
    ''' </summary>
    Public Property Tipo() As RecursosCF.ComunCF.Datos.TipoEntidad
        Get
            Return TipoEntidad
        End Get
        Set(ByVal Value As RecursosCF.ComunCF.Datos.TipoEntidad)
            TipoEntidad = Value
        End Set
    End Property

    ''' <summary>
    ''' Wraps TipoDefinicionEntidad. This code reads it to load the entity-type list through
    ''' CargaTipos and, in Informes, to choose between a client and a supplier XML export.
    ''' </summary>
    Public Property TipoDefinicion() As RecursosCF.ComunCF.Datos.TipoDefinicion
        Get
            Return TipoDefinicionEntidad
        End Get
        Set(ByVal Value As RecursosCF.ComunCF.Datos.TipoDefinicion)
            TipoDefinicionEntidad = Value
        End Set
    End Property

#End Region

#Region "Código de fichero"

#Region "Enventos de checkBox"

    ''' <summary>
    ''' Events check box
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxCheckBoxNombre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkNombre.CheckedChanged
        Try
            Call CargaFiltro(uxchkNombre, uxtxtNombre)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxCheckBoxProvincia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkProvincia.CheckedChanged
        Try
            ' The province loader is passed as a delegate so that CargaFiltro has a way to fill
            ' the province combo.
            Call CargaFiltro(uxchkProvincia, uxcmbProvincia, AddressOf RecursosCF.ComunCF.Datos.CargaProvincias)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxCheckBoxDocumentoIdentificacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkDocumentoIdentificacion.CheckedChanged
        Try
            Call CargaFiltro(uxchkDocumentoIdentificacion, uxtxtDocumentoIdentificacion)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkPais_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkPais.CheckedChanged
        Try
            ' Of the filters here, only the country filter passes the extra True argument to
            ' CargaFiltro.
            Call CargaFiltro(uxchkPais, uxcmbPais, AddressOf RecursosCF.ComunCF.Datos.CargaPaises, True)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxchkObservaciones_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkObservaciones.CheckedChanged
        Try
            Call CargaFiltro(uxchkObservaciones, uxtxtObservaciones)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkTipoEntidad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkTipoEntidad.CheckedChanged, CheckBox1.CheckedChanged
        Try
            ' The type list is loaded only the first time the box is checked while the combo is
            ' still empty, so later toggles reuse those items. It is filtered by
            ' TipoDefinicionEntidad. The same handler also runs for CheckBox1.
            If uxchkTipoEntidad.Checked And uxcmbTipoEntidad.Items.Count = 0 Then Call RecursosCF.ComunCF.Datos.CargaTipos(uxcmbTipoEntidad, TipoDefinicionEntidad)
            Call CargaFiltro(uxchkTipoEntidad, uxcmbTipoEntidad)

            ' Re-evaluates the dependent filters after the type filter changes. Unchecking the
            ' type filter therefore hides both dependent filters and unchecks them.
            Call VisibilidadFiltroEmpresaColaboradora()
            Call VisibilidadFiltroMarcoColaboracion()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkIdEntidadEmpresaColaboradora_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkIdEntidadEmpresaColaboradora.CheckedChanged
        Try
            ' Filled lazily on the first check, from up_cf_Entidades_Select limited to the
            ' collaborating-companies type. DisplayMember and ValueMember are set before
            ' DataSource so that the binding shows RazonSocial and returns IdEntidad as the value.
            If uxchkIdEntidadEmpresaColaboradora.Checked And uxcmbIdEntidadEmpresaColaboradora.Items.Count = 0 Then
                uxcmbIdEntidadEmpresaColaboradora.DisplayMember = "RazonSocial"
                uxcmbIdEntidadEmpresaColaboradora.ValueMember = "IdEntidad"
                uxcmbIdEntidadEmpresaColaboradora.DataSource = Recursos.Comun.Datos.Select("up_cf_Entidades_Select", "@IdTipoEntidad", RecursosCF.ComunCF.Datos.TipoEntidad.EmpresasColaboradoras)
            End If

            Call CargaFiltro(uxchkIdEntidadEmpresaColaboradora, uxcmbIdEntidadEmpresaColaboradora)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkMarcoColaboracion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkMarcoColaboracion.CheckedChanged
        Try
            Call CargaFiltro(uxchkMarcoColaboracion, uxcmbMarcoColaboracion)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Picking another type re-runs both visibility rules. For example, switching away from a
    ''' consultancy commercial contact hides and unchecks the collaborating-company and
    ''' collaboration-framework filters.
    ''' </summary>
    Private Sub uxcmbTipoEntidad_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoEntidad.SelectedIndexChanged
        VisibilidadFiltroEmpresaColaboradora()
        VisibilidadFiltroMarcoColaboracion()
    End Sub

    ''' <summary>
    ''' Shows the collaborating-company filter only when the type filter is checked and its selected
    ''' value equals ContactoComercialConsultoria. In every other case, including an empty
    ''' selection, the filter is hidden.
    ''' </summary>
    Private Sub VisibilidadFiltroEmpresaColaboradora()
        Try
            Dim bolMostrarFiltro As Boolean
            Dim dataValueContactoA As Integer
            If uxchkTipoEntidad.Checked And uxcmbTipoEntidad.SelectedValue IsNot Nothing Then
                ' SelectedValue is an Object and is converted implicitly to Integer. A value that
                ' cannot be converted throws, and the catch below logs it.
                dataValueContactoA = uxcmbTipoEntidad.SelectedValue
                bolMostrarFiltro = (dataValueContactoA = RecursosCF.ComunCF.Datos.TipoEntidad.ContactoComercialConsultoria)
            Else
                bolMostrarFiltro = False
            End If
            'Visibilidad del filtro empresa Colaboradora, sólo si es contacto comercial de Consultoria
            uxchkIdEntidadEmpresaColaboradora.Visible = bolMostrarFiltro
            ' Only hiding changes the check state, so a filter that becomes visible keeps whatever
            ' state it already had. Unchecking a checked box raises its CheckedChanged handler,
            ' which calls CargaFiltro again.
            If bolMostrarFiltro = False Then uxchkIdEntidadEmpresaColaboradora.Checked = bolMostrarFiltro
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same consultancy-contact rule to the collaboration-framework filter, so both
    ''' dependent filters always appear and disappear together.
    ''' </summary>
    Private Sub VisibilidadFiltroMarcoColaboracion()
        Try
            Dim bolMostrarFiltro As Boolean
            Dim dataValueContactoA As Integer
            If uxchkTipoEntidad.Checked And uxcmbTipoEntidad.SelectedValue IsNot Nothing Then
                dataValueContactoA = uxcmbTipoEntidad.SelectedValue
                bolMostrarFiltro = (dataValueContactoA = RecursosCF.ComunCF.Datos.TipoEntidad.ContactoComercialConsultoria)
            Else
                bolMostrarFiltro = False
            End If
            'Visibilidad del filtro marco de colaboración, sólo si es contacto comercial de Consultoria
            uxchkMarcoColaboracion.Visible = bolMostrarFiltro
            ' As with the collaborating-company filter, a filter that becomes hidden is also
            ' unchecked, and a filter that becomes visible is left unchanged.
            If bolMostrarFiltro = False Then uxchkMarcoColaboracion.Checked = bolMostrarFiltro
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Muestra si un consultor ha sido enviado o no al Alumno Globe.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxchkUsuarioEnviado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkUsuarioEnviado.CheckedChanged
        Try
            Call CargaFiltro(uxchkUsuarioEnviado, uxcmbUsuarioEnviado)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxchkProvinciasAsignadas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkProvinciasAsignadas.CheckedChanged
        Try
            ' Uses the same province loader as the single-province filter, but targets a list box
            ' rather than a combo.
            Call CargaFiltro(uxchkProvinciasAsignadas, uxlstProvinciasAsignadas, AddressOf RecursosCF.ComunCF.Datos.CargaProvincias)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkEstadoExportacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkEstadoExportacion.CheckedChanged
        ' Unlike the other filter handlers, this one has no catch, so any exception from
        ' CargaFiltro reaches the caller.
        Call CargaFiltro(uxchkEstadoExportacion, uxlstEstadoExportacion)
    End Sub

#End Region

#Region "Eventos ToolStripMenuItem"

#Region "Formularios"

    ''' <summary>
    ''' Opens the detail form with Id 0 and no grid row. Saving is routed to
    ''' ModiForm_FinGuardado_Nuevo, and because no id is recorded in ColeccionIds, a new record is
    ''' not tracked as in use.
    ''' </summary>
    Private Sub Nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            myModiForm = New EntidadesModiForm()
            AddHandler myModiForm.FinGuardado, AddressOf ModiForm_FinGuardado_Nuevo
            AddHandler myModiForm.FormClosed, AddressOf ModiForm_FormClosed

            myModiForm.Id = 0
            myModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ' Runs after myModiForm holds the new form and before Show, so the type settings apply
            ' to this instance.
            Call EstableceTipoEntidadModiForm()
            myModiForm.Show()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected row in ModoVer. Only FormClosed is attached, so this form has no
    ''' FinGuardado handler.
    ''' </summary>
    Private Sub Ver(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(uxgrdEntidades)

            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            myModiForm = New EntidadesModiForm
            AddHandler myModiForm.FormClosed, AddressOf Me.ModiForm_FormClosed

            ' The id is read from the column named by NombreIdRegistro, and CInt throws if that
            ' value cannot be converted.
            myModiForm.Id = CInt(myRow.Item(NombreIdRegistro))
            myModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myModiForm.ModoVer = True
            ' Both Ver and Modificar record the open id in ColeccionIds.
            ColeccionIds.Add(myModiForm.Id)

            Call EstableceTipoEntidadModiForm()
            myModiForm.Show()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub Modificar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(uxgrdEntidades)

            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            myModiForm = New EntidadesModiForm
            ' Saving is routed to the _Modi handler, while Nuevo uses the _Nuevo one.
            AddHandler myModiForm.FinGuardado, AddressOf Me.ModiForm_FinGuardado_Modi
            AddHandler myModiForm.FormClosed, AddressOf Me.ModiForm_FormClosed

            myModiForm.Id = CInt(myRow.Item(NombreIdRegistro))
            myModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ColeccionIds.Add(myModiForm.Id)

            Call EstableceTipoEntidadModiForm()
            myModiForm.Show()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(uxgrdEntidades)

            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            ' Stops the deletion when AvisoEnUso reports that the row is in use. The message
            ' passed to it says the record is being displayed.
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", myRow) Then
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación del registro?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' The database row is deleted first, through ProcDelete with parameter NombreId
                ' and the row's id. Only if that call succeeds is the grid row removed, and
                ' AcceptChanges then commits it so the table keeps no pending deletion. If Execute
                ' throws, the grid row stays.
                Call Recursos.Comun.Datos.Execute(ProcDelete, NombreId, myRow(NombreIdRegistro))
                myRow.Delete()
                myDataTable.AcceptChanges()
                ' Refreshes the record counter after a successful delete.
                ActualizaContador()
                Me.Cursor = Cursors.Default
            End If

        Catch ex As SqlClient.SqlException
            ' Only severity 16 errors, which carry a message meant for the user, are shown here.
            ' Any other SqlException is logged, and the cursor is restored in both cases.
            Me.Cursor = Cursors.Default
            If ex.Class = 16 Then
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Else
                ControlErrores.Log(ex, Me)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub Salir(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Me.Close()
    End Sub

#End Region

    Private Sub Filtrar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes the filter panel and the grid to AlternarFiltros, with no third argument.
        Call AlternarFiltros(uxGroupBoxFiltros, uxgrdEntidades, Nothing)
    End Sub

    Private Sub Buscar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Busqueda()
        ' After a search started from a toolbar button, which is detected by the sender's
        ' TypeName, a visible filter panel is passed to Filtrar once more. Searches raised by any
        ' other sender leave the panel as it is.
        If uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then Call Filtrar(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the commercial-contacts window for the selected row, passing that row's id as
    ''' IdAsesoria and setting LlamadoDesdeEntidades.
    ''' </summary>
    Private Sub VerContactosComerciales(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(uxgrdEntidades)

            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
            Else

                Dim frmContactoComercialAsesoriaForm As New ContactoComercialAsesoriaForm

                frmContactoComercialAsesoriaForm.LlamadoDesdeEntidades = True
                frmContactoComercialAsesoriaForm.IdAsesoria = CInt(myRow.Item(NombreIdRegistro))
                frmContactoComercialAsesoriaForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                frmContactoComercialAsesoriaForm.Show()

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses a tariff window by the row's IdTipoEntidad. A consultancy contact opens the advisory
    ''' tariffs keyed by IdEntidad, and a collaborating company opens its tariffs keyed by
    ''' IdEntidadProveedor. Any other type opens the supplier tariff editor with the record id and
    ''' the type.
    ''' </summary>
    Private Sub TarifasProveedor(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(uxgrdEntidades)
            Dim dataValueContacto As Integer

            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
            Else

                ' IdTipoEntidad is converted implicitly to Integer, so a value that cannot be
                ' converted throws and is logged with the [TarifasProveedor] tag.
                dataValueContacto = myRow.Item("IdTipoEntidad")

                If dataValueContacto = RecursosCF.ComunCF.Datos.TipoEntidad.ContactoComercialConsultoria Then
                    Dim frmTarifasAsesoriasForm As New Facturacion.FacturacionTarifasAsesoriasForm
                    frmTarifasAsesoriasForm.IdEntidadAsesoria = myRow.Item("IdEntidad")
                    frmTarifasAsesoriasForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    frmTarifasAsesoriasForm.Show()
                    ' Clearing the local variable only drops this reference. The form has already
                    ' been shown as an MDI child and stays open.
                    frmTarifasAsesoriasForm = Nothing

                ElseIf dataValueContacto = RecursosCF.ComunCF.Datos.TipoEntidad.EmpresasColaboradoras Then
                    Dim frmTarifasEmpresasColaboradorasForm As New Facturacion.FacturacionTarifasEmpresasColaboradorasForm
                    frmTarifasEmpresasColaboradorasForm.IdEntidadProveedor = myRow.Item("IdEntidad")
                    frmTarifasEmpresasColaboradorasForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    frmTarifasEmpresasColaboradorasForm.Show()
                    frmTarifasEmpresasColaboradorasForm = Nothing
                Else

                    Dim frmTarifasProveedoresModiForm As New Facturacion.FacturacionTarifasProveedoresModiForm

                    frmTarifasProveedoresModiForm.Id = CInt(myRow.Item(NombreIdRegistro))
                    frmTarifasProveedoresModiForm.IdTipoEntidad = myRow.Item("IdTipoEntidad")
                    frmTarifasProveedoresModiForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                    frmTarifasProveedoresModiForm.Show()
                    frmTarifasProveedoresModiForm = Nothing
                End If

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[TarifasProveedor]")
        End Try
    End Sub

    Private Sub AbrirSeguridadUnificada(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Starts a fixed executable under the Program Files special folder. Any failure to start
        ' it shows an installation notice instead of being logged.
        Dim DesktopExec As New Process
        Try
            DesktopExec.StartInfo.FileName = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Galvara Software S.L\Aplicación de Seguridad Unificada\ASU.exe"
            DesktopExec.Start()
        Catch ex As Exception
            MsgBox("Debe tener instalado el programa de Seguridad Unificada para usar esta función.", MsgBoxStyle.Information, "Atención")
        End Try


    End Sub
    ''' <summary>
    ''' The export runs only after three checks pass: at least one row is selected,
    ''' ComprobarDatosExportacionGlobe returns True, and every selected row is exportable. It then
    ''' configures and shows the export window.
    ''' </summary>
    Private Sub Informes(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dtSeleccionados As DataTable
        Dim frmInformesImpresion As New General.InformesImpresion2Form
        Try
            dtSeleccionados = ControlUX.CogeDataTableRegistrosSeleccionados(myDataGridView)

            If dtSeleccionados Is Nothing Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            If RecursosCF.ComunCF.Datos.ComprobarDatosExportacionGlobe() = False Then Exit Sub


            Dim myDataRow As DataRow

            For Each myDataRow In dtSeleccionados.Rows
                ' A single row with Exportable equal to 0 blocks the whole batch. For example, if
                ' three rows are selected and one has Exportable = 0, the message is shown and
                ' nothing is exported.
                If CInt(myDataRow("Exportable")) = 0 Then
                    MsgBox("Hay algún cliente seleccionado que no es exportable.", MsgBoxStyle.Information, "Informes")
                    Exit Sub
                End If

            Next myDataRow

            ' The ImpresionInformes object is assigned before the branch below, which sets its
            ' IdOrigenImpresion.
            frmInformesImpresion.ImpresionInformes = New General.ImpresionInformes
            frmInformesImpresion.TextoImprimir = "Exportar"
            frmInformesImpresion.TextoTipoImpresion = "Tipo de exportación"
            ' Only the client and supplier definitions set a title and an IdOrigenImpresion. Any
            ' other definition leaves both as the new objects set them.
            If TipoDefinicionEntidad = RecursosCF.ComunCF.Datos.TipoDefinicion.EmpresasCliente Then
                frmInformesImpresion.Text = "Generación de XML de clientes"
                frmInformesImpresion.ImpresionInformes.IdOrigenImpresion = RecursosCF.ComunCF.Datos.OrigenImpresion.InformeXMLClientes
            ElseIf TipoDefinicionEntidad = RecursosCF.ComunCF.Datos.TipoDefinicion.EmpresasProveedoras Then
                frmInformesImpresion.Text = "Generación de XML de proveedores"
                frmInformesImpresion.ImpresionInformes.IdOrigenImpresion = RecursosCF.ComunCF.Datos.OrigenImpresion.InformeXMLProveedores
            End If

            frmInformesImpresion.ImpresionInformes.DataTableElementosOrigen = dtSeleccionados
            ' The same id column serves as both the value field and the identifier field for the
            ' selected rows.
            frmInformesImpresion.ImpresionInformes.CampoValorId = NombreIdRegistro
            frmInformesImpresion.ImpresionInformes.CampoIdentificador = NombreIdRegistro


            ' The grid is handed to the export window along with the selected-rows table.
            frmInformesImpresion.DataGridView = uxgrdEntidades
            frmInformesImpresion.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frmInformesImpresion.Show()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub CambioMasivoConsultor(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Opens the bulk consultant-change window as an MDI child, with no row selection and no
        ' error handling.
        Dim myForm As New CambioMasivoConsultorForm
        myForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
        myForm.Show()

    End Sub

    Private Sub ConfiguracionesExportaciones(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Opens the export-configuration window in the same way, independent of the grid's current
        ' row.
        Dim myForm As New Facturacion.ConfiguracionesExportacionModiForm
        myForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
        myForm.Show()

    End Sub


#End Region

#End Region

End Class
