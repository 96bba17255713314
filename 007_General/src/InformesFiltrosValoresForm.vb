' Lists the filter values defined for print reports, narrowed by a print origin and optionally by
' a report. The filter combos cascade: choosing an origin reloads the report and filter lists for
' that origin, and choosing a filter reconfigures and reloads the value combo from the selected
' filter's row. A caller can set IdOrigenImpresion and IdInforme before the form initializes to
' lock the origin, preselect the report and run a search at once. Edit forms receive the origin
' and an origin-report id, and closing one reruns the search.
Imports Recursos

Public Class InformesFiltrosValoresForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Private _IdOrigenImpresion As Integer
    Public Property IdOrigenImpresion() As Integer
        Get
            Return _IdOrigenImpresion
        End Get
        Set(ByVal value As Integer)
            _IdOrigenImpresion = value
        End Set
    End Property


    Private _IdInforme As Integer
    Public Property IdInforme() As Integer
        Get
            Return _IdInforme
        End Get
        Set(ByVal value As Integer)
            _IdInforme = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()
        Comun.ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Only a positive origin id locks the origin filter and triggers an automatic search.
            ' Zero leaves every filter free and shows no results until the user searches.
            If Me.IdOrigenImpresion > 0 Then
                Me.uxfltOrigenImpresion.CheckBox.Checked = True
                Me.uxfltOrigenImpresion.Enabled = False
                Call Recursos.Comun.ControlUX.PonerValor(Me.IdOrigenImpresion, uxfltOrigenImpresion.ComboBox)
                ' The report is preselected only inside a locked origin. Setting its value after
                ' the origin lets the origin's change handler load the report list first.
                If Me.IdInforme > 0 Then
                    Me.uxfltInforme.CheckBox.Checked = True
                    Call Recursos.Comun.ControlUX.PonerValor(Me.IdInforme, uxfltInforme.ComboBox)
                End If
                Call Me.Buscar(Nothing, Nothing)
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each toolbar button keeps its handler as an EventHandler delegate in its Tag. This is
        ' set after the base registrations.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Sub ModiForm_FinGuardado_Nuevo(sender As Object, e As System.EventArgs)
    End Sub

    Public Overrides Function CogeFormularioAccion(tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim frm As New InformesFiltrosModiForm
        Dim drfil, drgrd As DataRow
        frm.IdOrigenImpresion = Me.IdOrigenImpresion
        ' For a new record with a preset report, the origin-report id comes from the row selected
        ' in the report combo. Otherwise it comes from the grid's current row, and it stays unset
        ' when the grid has no current row.
        If tipoAccion = Recursos.Comun.ControlUX.TipoAccionEstandarFormulario.Nuevo AndAlso Me.IdInforme > 0 Then
            drfil = Comun.ControlUX.CogeRegistroActual(Me.uxfltInforme.ComboBox)
            frm.IdInformeOrigenImpresion = CInt(drfil("IdInformeOrigenImpresion"))
        Else
            drgrd = Comun.ControlUX.CogeRegistroActual(Me.uxgrd)
            If Not drgrd Is Nothing Then
                frm.IdInformeOrigenImpresion = CInt(drgrd("IdInformeOrigenImpresion"))
            End If
        End If

        frm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
        Return frm
    End Function

    Public Overrides Sub ModiForm_FinGuardado_Modi(sender As Object, e As System.EventArgs)
    End Sub

    Public Overrides Sub ModiForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs)
        ' Rerunning the search after any edit form closes keeps the grid in step with saved
        ' changes.
        Call Me.Buscar(Nothing, Nothing)
    End Sub

    Private Sub uxfltOrigenImpresion_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxfltOrigenImpresion.SelectedValueChanged
        Try
            ' A positive origin enables the report and filter combos and reloads each with
            ' @IdOrigenImpresion. Clearing the origin unchecks and disables report, filter and
            ' value, so no dependent filter stays active without an origin.
            If uxfltOrigenImpresion.ValorNullableOfInteger > 0 Then
                uxfltInforme.CheckBox.Enabled = True
                uxfltInforme.ParametrosSelect.Parametros.Clear()
                uxfltInforme.ParametrosSelect.Parametros.Add("@IdOrigenImpresion", uxfltOrigenImpresion.Valor)
                uxfltInforme.CargaDatosAhora()

                uxfltFiltro.CheckBox.Enabled = True
                uxfltFiltro.ParametrosSelect.Parametros.Clear()
                uxfltFiltro.ParametrosSelect.Parametros.Add("@IdOrigenImpresion", uxfltOrigenImpresion.Valor)
                uxfltFiltro.CargaDatosAhora()
            Else
                uxfltInforme.CheckBox.Checked = False
                uxfltInforme.CheckBox.Enabled = False
                uxfltFiltro.CheckBox.Checked = False
                uxfltFiltro.CheckBox.Enabled = False
                uxfltValor.CheckBox.Checked = False
                uxfltValor.CheckBox.Enabled = False
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on both the checkbox toggle and a selection change, so the value combo follows either.
    ''' </summary>
    Private Sub uxfltFiltro_CheckedChanged(sender As Object, e As System.EventArgs) Handles uxfltFiltro.CheckedChanged, uxfltFiltro.SelectedValueChanged
        Dim dr As DataRow
        Try


            If uxfltFiltro.ValorNullableOfInteger > 0 Then
                uxfltValor.CheckBox.Enabled = True
                dr = Comun.ControlUX.CogeRegistroActual(Me.uxfltFiltro.ComboBox)
                If Not dr Is Nothing Then
                    ' The value combo's stored procedure and its value and display columns are
                    ' read from the selected filter row, so each filter defines its own list of
                    ' values.
                    uxfltValor.ProcSelect = dr("ProcedimientoSelect").ToString
                    uxfltValor.MiembroValor = dr("RegistroId").ToString
                    uxfltValor.MiembroMostrar = dr("RegistroNombre").ToString
                    uxfltValor.CargaDatosAhora()
                End If
            Else
                ' Without a selected filter the value filter is unchecked and disabled, because it
                ' has no source to load from.
                uxfltValor.CheckBox.Checked = False
                uxfltValor.CheckBox.Enabled = False
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
