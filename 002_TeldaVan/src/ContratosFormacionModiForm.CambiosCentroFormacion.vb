' Manages the grid of training-centre changes on the contract edit form. Clicking a row loads its
' change date and its initial and final centres into the editor controls, and the delete button
' removes the selected row. Two helpers reset those editors and validate the two centre
' selections. Both grid handlers first fetch the current row through CogeRegistroActual and stop
' when there is none. Exceptions are logged through ControlErrores.Log instead of being passed to
' the caller.
Imports Recursos
Imports Recursos.Comun
Imports System.Data.SqlClient

Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region " Campos "

    Private Enum FechaCambiada
        Inicio
        Fin
    End Enum

#End Region

#Region " Control de cambio centro formación "

    Private Sub uxbtnEliminarCambioCentroFormacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarCambioCentroFormacion.Click
        Try
            Dim RegistroActual As DataRow = CogeRegistroActual(uxgrdCambiosCentroFormacion)

            ' With no row selected, the user is warned and nothing is deleted.
            If RegistroActual Is Nothing Then
                MsgBox("Seleccione un cambio de contrato.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If

            EliminarRegistro(uxgrdCambiosCentroFormacion)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdCambiosCentroFormacion_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdCambiosCentroFormacion.CellClick
        Try
            Dim RegistroActual As DataRow = CogeRegistroActual(uxgrdCambiosCentroFormacion)

            If RegistroActual Is Nothing Then Exit Sub

            ' CDate and CStr throw on DBNull, so a null in any of these columns is caught and
            ' logged below, which can leave the controls only partly filled.
            uxpckFechaCambio.Valor = CDate(RegistroActual("FechaCambio"))
            uxcmbCentroFormacionInicial.Valor = CStr(RegistroActual("IdEntidadCentroFormacionInicial"))
            uxcmbCentroFormacionFinal.Valor = CStr(RegistroActual("IdEntidadCentroFormacionFinal"))
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub BorrarControlesCambiosContratos()
        Try
            uxpckFechaCambio.Valor = Date.Now
            uxcmbCentroFormacionInicial.Valor = DBNull.Value
            uxcmbCentroFormacionFinal.Valor = DBNull.Value
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Function ValidarCambiosContratos() As Boolean
        Try
            ' Both checks always run, so each combo gets its own error message or has it cleared,
            ' instead of stopping at the first failure.
            ValidarCambiosContratos = True

            If CInt(Datos.IsNullOrNothing(uxcmbCentroFormacionInicial.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxcmbCentroFormacionInicial, "Debe indicar un centro de formación inicial.")
                ValidarCambiosContratos = False
            Else
                uxErrorProvider.SetError(uxcmbCentroFormacionInicial, String.Empty)
            End If

            If CInt(Datos.IsNullOrNothing(uxcmbCentroFormacionFinal.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxcmbCentroFormacionFinal, "Debe indicar un centro de formación final.")
                ValidarCambiosContratos = False
            Else
                uxErrorProvider.SetError(uxcmbCentroFormacionFinal, String.Empty)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            ' Any exception during validation counts as failed validation.
            ValidarCambiosContratos = False
        End Try
    End Function

#End Region

End Class
