' Implements the file-matrix, shipment, grid-refresh, grid-painting and filter-visibility parts of
' the training-contract search form, working on the grid uxgrdContratos and its backing table
' myDataTable. The file-matrix actions first require a checked uxfltMatrizArchivos with a non-zero
' value. They then either open member forms for that matrix or, through two stored procedures,
' insert the current record as a member after a duplicate check. The shipment actions load forms
' by name from Materiales.dll and hand them the current row's contract id and denomination. When a
' background query finishes, its table replaces myDataTable and the semester cells are recoloured.
Imports System.Data
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun
Imports General
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports RecursosCF.ComunCF
Imports RecursosCF.ComunCF.Datos
Imports System.Windows.Forms

Partial Public Class ContratosFormacionForm
    Inherits GalvaraFormBusqueda


#Region " Matriz archivos "

    Private Sub AnadirIntegrante(ByVal sender As Object, ByVal e As EventArgs)

        Dim frm As New MatrizArchivosAñadirIntegrantesModiForm
        Try
            ' An unchecked filter and a matrix value that IsNullOrNothing maps to 0 are handled
            ' the same way: a message is shown and nothing is opened.
            If uxfltMatrizArchivos.Checked = False OrElse IsNullOrNothing(uxfltMatrizArchivos.Valor, 0) = 0 Then
                MsgBox("Debe seleccionar una matriz de archivos para poder realizar esta tarea.", _
                       MsgBoxStyle.Information, _
                       "Añadir integrante")
                Exit Sub
            End If
            With frm
                ' The form gets only the matrix id and opens as a non-modal MDI child, so this
                ' handler returns straight after Show.
                .IdMatrizArchivo = uxfltMatrizArchivos.Valor
                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub AnadirIntegrantesAutomaticamente(ByVal sender As Object, ByVal e As EventArgs)

        Dim dt As DataTable = Nothing
        Dim gp As GestorParametros = Nothing
        Dim drCurrent As DataRow
        Try

            If uxfltMatrizArchivos.Checked = False OrElse IsNullOrNothing(uxfltMatrizArchivos.Valor, 0) = 0 Then
                MsgBox("Debe seleccionar una matriz de archivos para poder realizar esta tarea.", _
                       MsgBoxStyle.Information, _
                       "Añadir integrante automaticamente")
                Exit Sub
            End If

            ' CogeRegistroActual yields Nothing when the grid has no current row, which is why the
            ' check below is needed before the row's id is read.
            drCurrent = CogeRegistroActual(uxgrdContratos)
            If drCurrent Is Nothing Then
                MsgBox("Debe selecionar un censo", _
                       MsgBoxStyle.Information, _
                       "Añadir integrante automaticamente")
                Exit Sub
            End If

            ' Any answer other than Yes, including closing the box, cancels the insert.
            If MsgBox("¿Desea añadir este censo como integrante de esta matriz de archivos? ", MsgBoxStyle.YesNo, "Añadir integrante automaticamente") <> MsgBoxResult.Yes Then Exit Sub

            ' Duplicate check: the select is filtered by owner type, owner id and matrix, so any
            ' returned row means this record is already a member. A Nothing result counts as no
            ' rows and the insert goes ahead.
            gp = New GestorParametros
            With gp
                .Add("@IdTipoPropietario", InformacionArchivos.IdTipoPropietario)
                .Add("@IdPropietario", drCurrent(NombreIdRegistro))
                .Add("@IdMatrizArchivo", uxfltMatrizArchivos.Valor)
            End With
            dt = [Select]("up_MatrizArchivosIntegrantes_Select", gp)
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                MsgBox("Este censo ya está añadido como integrante de esta matriz.", _
                       MsgBoxStyle.Information, _
                       "Añadir integrante automaticamente")
                Exit Sub
            End If

            ' A fresh GestorParametros is built because the insert takes a different parameter set
            ' from the select, including an InputOutput parameter.
            gp = New GestorParametros
            With gp
                ' Passed as InputOutput starting at 0 so the procedure can write a value back;
                ' that value is not read afterwards in this method.
                .Add("@IdMatrizArchivoIntegrante", 0, ParameterDirection.InputOutput)
                .Add("@IdTipoPropietario", InformacionArchivos.IdTipoPropietario)
                .Add("@IdPropietario", drCurrent(NombreIdRegistro))
                .Add("@DesactivarAviso", 0)
                .Add("@IdMatrizArchivo", uxfltMatrizArchivos.Valor)
                .Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
            End With
            ' No confirmation is shown after a successful insert; an exception from the procedure
            ' goes to the Catch and is only logged.
            Execute("up_MatrizArchivosIntegrantes_Insert", gp)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub VerEstadoDocumentacionIntegrante(ByVal sender As Object, ByVal e As EventArgs)

        Dim frm As New MatrizArchivosIntegrantesForm
        Try
            If uxfltMatrizArchivos.Checked = False OrElse IsNullOrNothing(uxfltMatrizArchivos.Valor, 0) = 0 Then
                MsgBox("Debe seleccionar una matriz de archivos para poder realizar esta tarea.", _
                       MsgBoxStyle.Information, _
                       "Ver estado documentacion integrantes")
                Exit Sub
            End If

            With frm
                .IdMatrizArchivo = uxfltMatrizArchivos.Valor
                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub VerEstadoDocumentacionSeleccionado(ByVal sender As Object, ByVal e As EventArgs)

        Dim frm As New MatrizArchivosIntegrantesForm
        Dim strId As String = Nothing
        Try
            If uxfltMatrizArchivos.Checked = False OrElse IsNullOrNothing(uxfltMatrizArchivos.Valor, 0) = 0 Then
                MsgBox("Debe seleccionar una matriz de archivos para poder realizar esta tarea.", _
                       MsgBoxStyle.Information, _
                       "Ver estado documentacion integrantes seleccionados")
                Exit Sub
            End If

            ' Builds a comma-separated list of contract ids from the grid, for example "12,15,40".
            ' An empty or Nothing result means no rows were picked, so the form is not opened.
            strId = CreaListaEnteros(uxgrdContratos, uxColumnIdContratoFormacion.DataPropertyName, ",")
            If String.IsNullOrEmpty(strId) Then
                MsgBox("No hay registros seleccionados.", _
                       MsgBoxStyle.Information, _
                       "Ver estado documentacion integrantes seleccionados")
                Exit Sub
            End If

            With frm
                ' The id list and the matrix id are both set before Show, so the form has the full
                ' filter when it opens.
                .CadenaIdsPropietariosIntegrantes = strId
                .IdMatrizArchivo = uxfltMatrizArchivos.Valor
                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            ' Unlike the other handlers, the log call adds a method tag so the entry can be traced
            ' to this action.
            Log(ex, Me, True, "[VerEstadoDocumentacionSeleccionado]")
        End Try

    End Sub

    ''' <summary>
    ''' The form is not shown here. A new MatrizArchivosForm, with its owner type fixed at 108, is
    ''' handed to the filter as ControlEnlazado on each button click.
    ''' </summary>
    Private Sub uxfltMatrizArchivos_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltMatrizArchivos.ClickBoton

        Dim frm As New MatrizArchivosForm
        With frm
            .IdTipoPropietario = 108
        End With
        uxfltMatrizArchivos.ControlEnlazado = frm

    End Sub

#End Region

#Region " Envíos "

    ''' <summary>
    ''' Opens the create-shipment-order form for the current contract row; it needs a current row
    ''' and does nothing else without one.
    ''' </summary>
    Private Sub CrearOrdenEnvio(ByVal sender As Object, ByVal e As EventArgs)

        Dim drCurrent As DataRow = Nothing
        Dim frm As Object = Nothing
        Dim tipo As Type = Nothing
        Try
            drCurrent = CogeRegistroActual(uxgrdContratos)
            If drCurrent Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Crear orden de envío")
                Exit Sub
            End If

            ' The Materiales forms are created by name from Materiales.dll in Recursos.Declaraciones.GLOBAL_Ruta, without
            ' a compile-time reference. The property names below are plain strings, so renaming
            ' one in that assembly only fails at run time, where the error is logged and no form
            ' opens.
            InstanciarObjetoSinReferencia(frm, tipo, Recursos.Declaraciones.GLOBAL_Ruta & "\Materiales.dll", "OrdenEnvioMaterialesModiForm")
            ' GetProperty returns Nothing for a property name the loaded type lacks, so SetValue
            ' then throws and the Catch logs it. CStr on a DBNull denomination also throws, so a
            ' row without a denomination opens no form.
            tipo.GetProperty("IdContratoFormacion").SetValue(frm, drCurrent("IdContratoFormacion"), Nothing)
            tipo.GetProperty("CodigoContratoFormacion").SetValue(frm, CStr(drCurrent("DenominacionContratoFormacion")), Nothing)
            ' MdiParent is also set by reflection, because frm is typed as Object.
            tipo.GetProperty("MdiParent").SetValue(frm, Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia, Nothing)
            ' The cast needs the loaded type to derive from Form; if it doesn't, the cast throws
            ' and nothing is shown.
            CType(frm, Form).Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub VerOrdenEnvio(ByVal sender As Object, ByVal e As EventArgs)

        Dim drCurrent As DataRow = Nothing
        Dim frm As Object = Nothing
        Dim tipo As Type = Nothing
        Try
            drCurrent = CogeRegistroActual(uxgrdContratos)
            If drCurrent Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver orden envio")
                Exit Sub
            End If

            ' Follows the same reflection steps as CrearOrdenEnvio but loads
            ' OrdenEnvioMaterialesForm, so the same property names must exist on that type.
            InstanciarObjetoSinReferencia(frm, tipo, Recursos.Declaraciones.GLOBAL_Ruta & "\Materiales.dll", "OrdenEnvioMaterialesForm")
            tipo.GetProperty("IdContratoFormacion").SetValue(frm, drCurrent("IdContratoFormacion"), Nothing)
            tipo.GetProperty("CodigoContratoFormacion").SetValue(frm, CStr(drCurrent("DenominacionContratoFormacion")), Nothing)
            tipo.GetProperty("MdiParent").SetValue(frm, Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia, Nothing)
            CType(frm, Form).Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub VerEnvios(ByVal sender As Object, ByVal e As EventArgs)

        Dim drCurrent As DataRow = Nothing
        Dim frm As Object = Nothing
        Dim tipo As Type = Nothing
        Try
            drCurrent = CogeRegistroActual(uxgrdContratos)
            If drCurrent Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver envíos")
                Exit Sub
            End If

            ' Same pattern again with EnviosManualesForm; all three handlers pass
            ' IdContratoFormacion, CodigoContratoFormacion and MdiParent in that order.
            InstanciarObjetoSinReferencia(frm, tipo, Recursos.Declaraciones.GLOBAL_Ruta & "\Materiales.dll", "EnviosManualesForm")
            tipo.GetProperty("IdContratoFormacion").SetValue(frm, drCurrent("IdContratoFormacion"), Nothing)
            tipo.GetProperty("CodigoContratoFormacion").SetValue(frm, CStr(drCurrent("DenominacionContratoFormacion")), Nothing)
            tipo.GetProperty("MdiParent").SetValue(frm, Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia, Nothing)
            CType(frm, Form).Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " ControlFiltroLayout "

    ''' <summary>
    ''' Brings one record into line with the database after it changes. A row for id that is not yet
    ''' in myDataTable is fetched and added; a row that already exists is refetched and overwritten
    ''' in place.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)

        Dim drFound As DataRow = Nothing
        Dim dtResult As DataTable = Nothing
        Try
            drFound = CompruebaValorRegistro(myDataTable, NombreIdRegistro, id)
            If drFound Is Nothing Then
                Cursor = Cursors.WaitCursor
                ' The procedure is called with NombreId as the parameter name, while lookups in
                ' the table use the column NombreIdRegistro.
                dtResult = [Select](ProcSelect, NombreId, id)
                FormateaDataTable(dtResult, uxgrdContratos)
                ' An empty table is replaced outright by the fetched table, which brings its
                ' columns along. Otherwise ImportRow copies the first fetched row into the
                ' existing table.
                If myDataTable.Rows.Count = 0 Then
                    myDataTable = dtResult
                Else
                    ' Only Rows(0) is used, so the select is expected to return at least one row;
                    ' with zero rows the indexer throws and the Catch logs it.
                    myDataTable.ImportRow(dtResult.Rows(0))
                End If
                ActualizaContador()
                Cursor = Cursors.Default
            Else
                Cursor = Cursors.WaitCursor
                dtResult = [Select](ProcSelect, NombreId, drFound(NombreIdRegistro))
                FormateaDataTable(dtResult, uxgrdContratos)
                ' Assigning ItemArray overwrites every column of the existing DataRow, so the row
                ' object stays the same rather than being replaced.
                drFound.ItemArray = dtResult.Rows(0).ItemArray
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes several loaded rows at once. It reruns the form's current search with
    ''' sNombreParametro set to a comma-separated id list, then copies each returned row over the
    ''' loaded row with the same id.
    ''' </summary>
    Public Sub ActualizaGridVariosRegistros(ByVal sNombreParametro As String, _
                                            ByVal sCadenaIds As String)

        Dim dtResult As DataTable = Nothing
        Dim gp As GestorParametros = Nothing
        Dim nr As DataRow
        Dim cr As DataRow
        Try
            ' The override is applied to the object returned by Clonar, not to myGestorParametros
            ' directly; an existing parameter of that name has its value replaced, and a missing
            ' one is added.
            gp = myGestorParametros.Clonar
            If gp.ContainsKey(sNombreParametro) Then
                gp(sNombreParametro).Value = sCadenaIds
            Else
                gp.Add(sNombreParametro, sCadenaIds)
            End If
            dtResult = [Select](ProcSelect, gp)

            ' With no rows returned, nothing changes and the cursor is left as it was.
            If dtResult.Rows.Count > 0 Then

                Cursor = Cursors.WaitCursor
                FormateaDataTable(dtResult, uxgrdContratos)
                ' Nested match on NombreIdRegistro. A returned row with no loaded counterpart is
                ' skipped, not added. For example, ids "3,7" with only row 3 loaded update row 3
                ' alone.
                For Each nr In dtResult.Rows
                    For Each cr In myDataTable.Rows
                        If CInt(nr(NombreIdRegistro)) = CInt(cr(NombreIdRegistro)) Then
                            cr.ItemArray = nr.ItemArray
                        End If
                    Next
                Next
                Cursor = Cursors.Default

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub ActualizaContador()

        ' The count comes from myDataTable, so it must be called again after any method that adds
        ' rows to the table, as ActualizaGrid does.
        uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTable.Rows.Count & " registro(s)"

    End Sub

#End Region

#Region " Threads "

    ''' <summary>
    ''' The finished query's table replaces myDataTable as a whole, and PintarGrid then recolours
    ''' the semester cells.
    ''' </summary>
    Public Overrides Sub ThreadConsulta_FinBusqueda(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) Handles myThreadConsulta.FinBusqueda

        myDataTable = myThreadConsulta.DataTable
        PintarGrid()

    End Sub

    ''' <summary>
    ''' Colours six semester cells per grid row from two flag columns each. A ConEnvio value of 1
    ''' wins and gives pale green (214,243,203). Otherwise a ConOrdenEnvio value of 1 gives pale
    ''' orange (254,225,211). Null flags count as 0. For example, ConEnvio 0 with ConOrdenEnvio 1
    ''' gives orange. When neither flag is 1, the cell's existing style is left unchanged.
    ''' </summary>
    Private Sub PintarGrid()

        Dim dr As DataGridViewRow

        Try

            For Each dr In uxgrdContratos.Rows

                    If IsNullOrNothing(dr.Cells(uxColumn1ConEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn1Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(214, 243, 203)
                    ElseIf IsNullOrNothing(dr.Cells(uxColumn1ConOrdenEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn1Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(254, 225, 211)
                    End If

                    If IsNullOrNothing(dr.Cells(uxColumn2ConEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn2Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(214, 243, 203)
                    ElseIf IsNullOrNothing(dr.Cells(uxColumn2ConOrdenEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn2Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(254, 225, 211)
                    End If

                    If IsNullOrNothing(dr.Cells(uxColumn3ConEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn3Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(214, 243, 203)
                    ElseIf IsNullOrNothing(dr.Cells(uxColumn3ConOrdenEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn3Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(254, 225, 211)
                    End If

                    If IsNullOrNothing(dr.Cells(uxColumn4ConEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn4Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(214, 243, 203)
                    ElseIf IsNullOrNothing(dr.Cells(uxColumn4ConOrdenEnvio.Name).Value, 0) = 1 Then
                        dr.Cells(uxColumn4Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(254, 225, 211)
                    End If

                If IsNullOrNothing(dr.Cells(uxColumn5ConEnvio.Name).Value, 0) = 1 Then
                    dr.Cells(uxColumn5Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(214, 243, 203)
                ElseIf IsNullOrNothing(dr.Cells(uxColumn5ConOrdenEnvio.Name).Value, 0) = 1 Then
                    dr.Cells(uxColumn5Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(254, 225, 211)
                End If

                If IsNullOrNothing(dr.Cells(uxColumn6ConEnvio.Name).Value, 0) = 1 Then
                    dr.Cells(uxColumn6Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(214, 243, 203)
                ElseIf IsNullOrNothing(dr.Cells(uxColumn6ConOrdenEnvio.Name).Value, 0) = 1 Then
                    dr.Cells(uxColumn6Semestre.Name).Style.BackColor = System.Drawing.Color.FromArgb(254, 225, 211)
                End If

            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " Fecha baja "

    ''' <summary>
    ''' Shows the comunicación-baja date controls step by step. The combo appears when the checkbox
    ''' is checked, and the "Desde" checkbox only when the combo's SelectedValue is 1. The date
    ''' pickers and the "Hasta" label appear only when that "Desde" checkbox is both visible and
    ''' checked.
    ''' </summary>
    Private Sub MuestraOcultaFiltroFechaComunicacionBaja()

        Try
            uxcmbFechaComunicacionBaja.Visible = uxchkFechaComunicacionBaja.Checked
            ' And does not short-circuit, so CInt(SelectedValue) runs even when the checkbox is
            ' unchecked; a Nothing SelectedValue converts to 0, which hides the "Desde" checkbox.
            uxchkFechaComunicacionBajaDesde.Visible = uxchkFechaComunicacionBaja.Checked And CInt(uxcmbFechaComunicacionBaja.SelectedValue) = 1
            ' The flag reads Visible, which WinForms reports as False when the control or a parent
            ' is hidden. So with SelectedValue 2 the pickers stay hidden even if "Desde" was left
            ' checked.
            Dim b As Boolean = (uxchkFechaComunicacionBajaDesde.Visible And uxchkFechaComunicacionBajaDesde.Checked)
            uxpckFechaComunicacionBajaDesde.Visible = b
            uxlblFechaComunicacionBajaHasta.Visible = b
            uxpckFechaComunicacionBajaHasta.Visible = b
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " Fecha comunicación inicio trimestre "

    ''' <summary>
    ''' Same three-level visibility rule as MuestraOcultaFiltroFechaComunicacionBaja, applied to the
    ''' trimestre controls, with 1 again being the combo value that reveals the "Desde" checkbox.
    ''' </summary>
    Private Sub MuestraOcultaFiltroFechaComunicacionTrimestre()

        Try
            uxcmbFechaComunicacionTrimestre.Visible = uxchkFechaComunicacionTrimestre.Checked
            uxchkFechaComunicacionTrimestreDesde.Visible = uxchkFechaComunicacionTrimestre.Checked And CInt(uxcmbFechaComunicacionTrimestre.SelectedValue) = 1
            Dim b As Boolean = (uxchkFechaComunicacionTrimestreDesde.Visible And uxchkFechaComunicacionTrimestreDesde.Checked)
            uxpckFechaComunicacionTrimestreDesde.Visible = b
            uxlblFechaComunicacionTrimestreHasta.Visible = b
            uxpckFechaComunicacionTrimestreHasta.Visible = b
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " Eventos de los filtros de botón "

    ''' <summary>
    ''' Each click builds a new EntidadesForm configured for training centres and links it to the
    ''' filter, so settings made on an earlier instance are not kept.
    ''' </summary>
    Private Sub uxfltEntidadImpartidora_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltEntidadImpartidora.ClickBoton

        Dim frm As New EntidadesForm
        With frm
            .Text = "Centros formación"
            .Tag = "Casa16"
            .TipoDefinicion = TipoDefinicion.CentroFormacion
        End With
        uxfltEntidadImpartidora.ControlEnlazado = frm

    End Sub

    ''' <summary>
    ''' Same as the training-centre filter, but with the prescriber definition and entity type set
    ''' on the form before it is linked.
    ''' </summary>
    Private Sub uxfltPrescripctor2_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPrescripctor2.ClickBoton

        Dim frm As New EntidadesForm
        With frm
            .Text = "Prescriptores"
            .Tag = "Casa16"
            .TipoDefinicion = TipoDefinicion.PrescriptorFormacion
            .Tipo = TipoEntidad.Prescriptor
        End With
        uxfltPrescripctor2.ControlEnlazado = frm

    End Sub

#End Region

End Class
