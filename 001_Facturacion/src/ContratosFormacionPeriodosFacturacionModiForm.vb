' Shows the billing periods of one training contract in an editable grid and saves the edits
' through an update procedure. Picking a contract in the combo loads its periods into a table that
' backs the grid. The save step sends that same table to the database, so a contract must be
' chosen before saving. Opening the form with a contract id presets the combo and locks it.
' Periods already billed to any party keep only their manual hours and manual commission editable.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class ContratosFormacionPeriodosFacturacionModiForm

    ''' <summary>
    ''' The load path and the save path share this table: the combo handler replaces it, and
    ''' GuardarOtrosDatos saves whatever it holds.
    ''' </summary>
    Dim myTablePeriodos As DataTable ' Tabla con los periodos del contrato que se esta facturando

    Public Property IdContratoFormacion() As Integer

#Region "Metodos Generados"

    Public Overrides Sub PostInicializacion()
        Try

            ' Zero or a negative id leaves the combo free. A positive id selects that contract and
            ' disables the combo, tying the form to it.
            If IdContratoFormacion > 0 Then
                PonerValor(IdContratoFormacion, uxcmbContratoFormacion)
                uxcmbContratoFormacion.Enabled = False
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try

            ' Each Add pairs a column of the period table with a parameter of the update
            ' procedure, so the column names must match those the select procedure returns.
            Dim myGestor As New GestorEnlaces(myTablePeriodos)
            myGestor.ProcedimientoUpdate = "up_cf_ContratosFormacionFacturacion_Update"

            myGestor.Add("IdContratoFormacionFacturacion", "@IdContratoFormacionFacturacion", True)
            myGestor.Add("IdContratoFormacion", "@IdContratoFormacion")
            myGestor.Add("FechaPeriodo", "@FechaPeriodo")
            myGestor.Add("FechaPeriodoFacturacion", "@FechaPeriodoFacturacion")
            myGestor.Add("Horas", "@Horas")
            myGestor.Add("Horas_manual", "@Horas_manual")
            myGestor.Add("Dias", "@Dias")
            myGestor.Add("Tarifa", "@Tarifa")
            myGestor.Add("IdTipoUnidad", "@IdTipoUnidad")
            myGestor.Add("ImporteComision_manual", "@ImporteComision_manual")
            myGestor.Add("Facturado_Cliente", "@Facturado_Cliente")
            myGestor.Add("IdAsesoria", "@IdAsesoria")
            myGestor.Add("Porcentaje_Asesoria", "@Porcentaje_Asesoria")
            myGestor.Add("Facturado_Asesoria", "@Facturado_Asesoria")
            myGestor.Add("Porcentaje_Iva_Asesoria", "@Porcentaje_Iva_Asesoria")
            myGestor.Add("Iva_Incluido_Asesoria", "@Iva_Incluido_Asesoria")
            myGestor.Add("IdEmpresaColaboradora", "@IdEmpresaColaboradora")
            myGestor.Add("Porcentaje_EmpresaColaboradora", "@Porcentaje_EmpresaColaboradora")
            myGestor.Add("Facturado_EmpresaColaboradora", "@Facturado_EmpresaColaboradora")
            myGestor.Add("IdPrescriptor", "@IdPrescriptor")
            myGestor.Add("Porcentaje_Prescriptor", "@Porcentaje_Prescriptor")
            myGestor.Add("Facturado_Prescriptor", "@Facturado_Prescriptor")
            myGestor.Add("IdConsultor", "@IdConsultor")
            myGestor.Add("Porcentaje_Consultor", "@Porcentaje_Consultor")
            myGestor.Add("Facturado_Consultor", "@Facturado_Consultor")

            ' The identity id is passed as an extra parameter that is not tied to any table
            ' column.
            myGestor.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            myGestor.Actualiza()

            myGestor = Nothing

        Catch ex As Exception
            ' The exception is logged and rethrown, so the caller does not carry on as if the save
            ' completed.
            Recursos.Comun.ControlErrores.Log(ex, Me, False, "[GuardarOtrosDatos]")
            Throw
        End Try
    End Sub

#End Region

#Region "Configuración del grid"


    Private Sub uxcmbContratoFormacion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbContratoFormacion.SelectedValueChanged
        Try

            ' The periods are reloaded from the database on every selection change, which replaces
            ' the table and drops any unsaved grid edits.
            myTablePeriodos = Datos.Select("up_cf_ContratosFormacionFacturacion_Select", "@IdContratoFormacion", uxcmbContratoFormacion.Valor)

            CargaGrid(myTablePeriodos, uxgrd)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxcmbContratoFormacion_SelectedValueChanged]")
        End Try
    End Sub


    Private Sub uxgrd_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrd.CellBeginEdit

        Dim row As DataRow

        Try

            ' The two manual columns skip the billed check through the empty Then branch, so they
            ' stay editable even on billed periods.
            If e.ColumnIndex = uxColumnHoras_manual.Index Or e.ColumnIndex = uxColumnImporteComision_manual.Index Then

            Else
                row = CogeRegistroActual(uxgrd)

                ' A null billed value counts as 0. A period counts as billed if any of the five
                ' parties has a value above 0, so Facturado_Asesoria = 1 with the other four null
                ' blocks the edit.
                If CInt(IsNull(row.Item("Facturado_Cliente"), 0)) > 0 OrElse CInt(IsNull(row.Item("Facturado_Asesoria"), 0)) > 0 OrElse CInt(IsNull(row.Item("Facturado_EmpresaColaboradora"), 0)) > 0 OrElse CInt(IsNull(row.Item("Facturado_Prescriptor"), 0)) > 0 OrElse CInt(IsNull(row.Item("Facturado_Consultor"), 0)) > 0 Then

                    MsgBox("Atención. No se puede modificar un período facturado.", MsgBoxStyle.Information)
                    uxgrd.CancelEdit()
                    e.Cancel = True

                End If
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrd_CellBeginEdit]")
        End Try
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default data-error dialog with a short message.
    ''' </summary>
    Private Sub uxgrd_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles uxgrd.DataError
        MsgBox("El valor introducido es incorrecto.", MsgBoxStyle.Information, "Error")
    End Sub

#End Region

End Class
