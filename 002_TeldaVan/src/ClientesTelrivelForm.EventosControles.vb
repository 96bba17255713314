' Event handlers for a client search form that keep its filter controls consistent, open linked
' search forms, and show a client's contracts. Selector and checkbox changes set the visibility,
' enabled and checked state of dependent filters. Button clicks build a new form, attach it to the
' main MDI window and assign it as the filter's linked control. Central selections are stored as
' text in the shared field sFiltroIdsCentrales, which three handlers overwrite. Exceptions are
' logged rather than rethrown, so a failing handler leaves the form open.
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Partial Public Class ClientesTelrivelForm

    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20
#Region " Variables Locales "

#End Region

#Region " Eventos Controles "
    Private Sub uxfltSector_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSector.SelectedValueChanged, uxfltSector.CheckedChanged
        Try
            'Carga según Cadena
            If uxfltSector.Checked Then

                ' A value of 0 or 3 hides and unchecks uxfltSectores, and 1, 2 or 4 shows and
                ' checks it. Any other value, such as 5, matches no case and leaves uxfltSectores
                ' as it was.
                Select Case uxfltSector.ValorNullableOfInteger
                    Case 0, 3

                        uxfltSectores.Visible = False
                        uxfltSectores.Checked = False

                    Case 1, 2, 4

                        uxfltSectores.Visible = True
                        uxfltSectores.Checked = True

                End Select
            Else

                ' With the sector filter off, the dependent filter is also unchecked, so a hidden
                ' filter is never left active.
                uxfltSectores.Visible = False
                uxfltSectores.Checked = False

            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltSector_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfltAsociado_CheckedChanged(ByVal sender As Object, e As EventArgs) Handles uxfltAsociado.CheckedChanged

        ' uxfltNoAsociadoA always takes the same checked state, so the two filters switch on and
        ' off together.
        uxfltNoAsociadoA.Checked = uxfltAsociado.Checked

    End Sub

    Private Sub uxfltAsociado_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltAsociado.ClickBoton
        Try

            ' Each click builds a fresh search form, parented to the main window, and hands it to
            ' the filter as its linked control.
            Dim frm As New ClientesTelrivelForm
            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            uxfltAsociado.ControlEnlazado = frm

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltAsociado_ClickBoton]")
        End Try
    End Sub

    Private Sub uxfltCNAE_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltCNAE.ClickBoton
        uxfltCNAE.ControlEnlazado = New General.CnaeForm
    End Sub

    Private Sub uxfltIdTipoCentralDelegacion_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxfltIdTipoCentralDelegacion.SelectedValueChanged

        ' Only a value of 514 enables and checks the central filter. Any other integer disables
        ' and unchecks it.
        uxfltCentral.CheckBox.Enabled = uxfltIdTipoCentralDelegacion.ValorNullableOfInteger = 514
        uxfltCentral.Checked = uxfltIdTipoCentralDelegacion.ValorNullableOfInteger = 514

    End Sub

    ''' <summary>
    ''' Si se eligen varios los pintamos como tal
    ''' </summary>
    Private Sub uxfltCentral_AsignacionCompletada(sender As Object, e As Recursos.FiltroBuscar.AsignacionCompletadaEventArgs) Handles uxfltCentral.AsignacionCompletada
        Try

            'Se elige un centro que supone una cadena de varios
            'Nos guardamos los centros en una variable para posteriores reportes
            Dim frm As ClientesTelrivelForm = TryCast(uxfltCentral.ControlEnlazado, ClientesTelrivelForm)
            ' Ids are kept only when the linked control is this form type and has at least one
            ' selected row. Otherwise the list is emptied.
            If frm IsNot Nothing AndAlso frm.RegistrosSeleccionadosDataTable.Rows.Count > 0 Then

                'Hay más de uno asignamos literal varios
                If frm.RegistrosSeleccionadosDataTable.Rows.Count > 1 Then uxfltCentral.TextoTextBox = "Varios"

                ' Ids come from the column named by the linked form's NombreIdRegistro, with a
                ' comma passed as the separator.
                sFiltroIdsCentrales = CogeCadenaValores(frm.RegistrosSeleccionadosDataTable, frm.NombreIdRegistro, ","c)

            Else
                sFiltroIdsCentrales = String.Empty
            End If
        Catch ex As Exception
            ' On failure the list is emptied, so no partial id list remains.
            sFiltroIdsCentrales = String.Empty
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltCentral_AsignacionCompletada]")
        End Try
    End Sub

    Private Sub uxfltCentral_IdSeleccionadoCambiado(sender As Object, e As EventArgs) Handles uxfltCentral.IdSeleccionadoCambiado
        ' A single selected id replaces any earlier multi-selection list with that one value as
        ' text.
        sFiltroIdsCentrales = uxfltCentral.Valor.ToString
    End Sub

    Private Sub uxfltCentral_ClickBoton(sender As Object, e As EventArgs) Handles uxfltCentral.ClickBoton
        Dim frm As New ClientesTelrivelForm
        frm.BuscarCentral = True
        frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
        uxfltCentral.ControlEnlazado = frm
    End Sub

    Private Sub uxgrd_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Dim rw As DataRow


        Try
            rw = CogeRegistroActual(uxgrd)

            Select Case e.ColumnIndex

                Case uxColumnContratos.Index

                    ' A null IdColaborador counts as 0, so only rows with a positive value load
                    ' contracts. The query uses the client id from the row.
                    If CInt(IsNullOrNothing(rw("IdColaborador"), 0)) > 0 Then

                        Dim dt = Recursos.Comun.Datos.Select("up_fx_Contratos_Select", "@IdCliente", rw(uxColumnIdCliente.DataPropertyName))

                        CargaGrid(dt, uxgrdContratos, True, Recursos.Comun.ControlUX.MetodoFormato.Completo)
                        FormatoRapidoGrid(uxgrdContratos, DataGridViewAutoSizeColumnsMode.AllCells)

                        With uxgrdContratos
                            .Visible = True

                            .BorderStyle = BorderStyle.FixedSingle

                            'Posicionamos
                            If uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.X + uxgrd.Left + uxgrdContratos.Width <= uxgrd.Width Then

                                ' If the contracts grid fits, it aligns with the clicked cell, one
                                ' row height below it. For example, with cell X 300, uxgrd.Left 10
                                ' and width 200, 510 ≤ uxgrd.Width 600, so X is 310.
                                .Location = New Point(uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.X + uxgrd.Left, uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.Y + uxgrd.Top + uxgrd.RowTemplate.Height)

                            Else

                                ' Otherwise its right edge lines up with uxgrd's width. For
                                ' example, 600 − 200 gives X 400.
                                .Location = New Point(uxgrd.Width - uxgrdContratos.Width, uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.Y + uxgrd.Top + uxgrd.RowTemplate.Height)

                            End If

                            .Focus()

                        End With

                    End If

            End Select

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrd_CellClick]")
        End Try
    End Sub

    ''' <summary>The client's contracts show over the list until the user leaves them.</summary>
    Private Sub uxgrdContratos_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        ' The grid is only hidden, not cleared. The next click on the contracts column reloads its
        ' data.
        uxgrdContratos.Visible = False
    End Sub


#End Region

End Class
