' Lets the user pick a study type from a combo box and edit which titulaciones are assigned to it
' through an assignment panel. Each selection reloads the panel's assigned rows for that study. It
' then gathers their IdTitulacion values, joined with commas, as the exclusion filter for the
' available list, and reloads that list. Saving writes the tracked study id and GLOBAL_IdIdentidad
' into the panel's save parameters. If the user switches away from a loaded study, they are first
' asked whether to save.
Imports System.Data.SqlClient
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones

Public Class TiposEstudiosTitulacionesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Declaraciones"
    ''' <summary>
    ''' Stays False until PostInicializacion clears the combo, so selection events raised while the
    ''' form is being set up are ignored.
    ''' </summary>
    Private bCargado As Boolean
    ''' <summary>
    ''' Id of the study whose assignments are loaded; it is 0 before the first selection, which
    ''' suppresses the save prompt.
    ''' </summary>
    Private iIdTipoEstudio As Integer
    Private bEstudioCambiado As Boolean
#End Region

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            uxcmbTipoEstudio.ComboBox.SelectedIndex = -1
            bCargado = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bValidado As Boolean = True
            If uxcmbTipoEstudio.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbTipoEstudio, "Por favor, introduzca un estudio.")
                Return False
            Else
                uxErrorProvider.SetError(uxcmbTipoEstudio, String.Empty)
            End If
            Return bValidado
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            ' Uses the tracked id rather than the combo's current value, so a save triggered while
            ' switching stores the previous study's assignments.
            uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosGuardar.Parametros("@IdTipoEstudios").ValorPorDefecto = iIdTipoEstudio
            uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxPanelAsignacionTiposEstudiosTitulaciones.GuardaDatosAsignados()
            bEstudioCambiado = False
        Catch ex As Exception
            ' Logs and then rethrows, so the caller sees the failure and bEstudioCambiado is not
            ' reset.
            Log(ex, Me, False)
            Throw
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

    Private Sub uxcmbTipoEstudio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoEstudio.SelectedValueChanged
        Try
            If bCargado Then
                If uxcmbTipoEstudio.ComboBox.SelectedIndex = -1 Then Exit Sub

                ' With study 3 loaded, picking 5 prompts to save, while picking 3 again does not.
                If bEstudioCambiado AndAlso iIdTipoEstudio <> 0 AndAlso CInt(uxcmbTipoEstudio.Valor) <> iIdTipoEstudio Then
                    If MsgBox("¿Desea guardar los cambios realizados?", MsgBoxStyle.YesNo, "Guardar") = MsgBoxResult.Yes Then
                        GuardarDatos(Nothing)
                    End If
                End If

                uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosSelectAsignados.Parametros("@IdTipoEstudios").Value = uxcmbTipoEstudio.Valor

                uxPanelAsignacionTiposEstudiosTitulaciones.CargaDatosAsignados()

                Dim sIdsnotIn As String = Recursos.Comun.Datos.CogeCadenaValores(uxPanelAsignacionTiposEstudiosTitulaciones.DataTableAsignados, "IdTitulacion", ","c)
                ' An empty list is sent as DBNull instead of an empty string.
                uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosSelectDisponibles.Parametros("@IdsNotInTitulacion").Value = IIf(String.IsNullOrEmpty(sIdsnotIn), DBNull.Value, sIdsnotIn)
                uxPanelAsignacionTiposEstudiosTitulaciones.CargaDatosDisponibles()

                ' Recorded only after both lists reload, so a failed load keeps the previous id.
                iIdTipoEstudio = CInt(uxcmbTipoEstudio.Valor)
                bEstudioCambiado = True
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
