' Keeps the alert edit form's inputs in step with the options the user picks. Each frequency radio
' handler enables the fields its pattern uses and disables the others, usually first resetting
' them through PonerValor to DBNull for combos or to the control's Minimum for numeric inputs. The
' EsSQL combo handlers pass through ComboEsSQLSiNo, which toggles the paired text input. It then
' recomputes, from all six EsSQL combos together, whether the SQL procedure field and the
' requires-parameters combo are active. The Shown handler styles the seven weekday checkboxes once
' the form appears, and each method with logic hands its exceptions to Log with the form instead
' of letting them propagate.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlFunciones

Partial Public Class AvisosModiForm
    Inherits GalvaraFormModi20

#Region " Codigo no visual"

    'Acciones al cambiar el estado de los controles
#Region " Frecuencia "

#Region " Diaria "
    ''' <summary>
    ''' Runs on every CheckedChanged of this option, whether it became checked or unchecked, because
    ''' Checked is never read; it only enables the interval input and leaves its value untouched.
    ''' </summary>
    Private Sub uxoptFrecuenciaDiariaCadaXDias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaDiariaCadaXDias.CheckedChanged
        Try
            'Activar intervalo de fecha
            uxnudFrecuenciaDiariaIntervaloRepeticion.Enabled = True
        Catch ex As Exception
            Log(ex, Me)
        End Try

      
    End Sub

    ''' <summary>
    ''' Resets the interval to its Minimum before disabling it, so a working-days rule keeps no
    ''' leftover day count.
    ''' </summary>
    Private Sub uxoptFrecuenciaDiariaTodosDiasLaborables_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaDiariaTodosDiasLaborables.CheckedChanged
        Try
            'desactivar intervalo de fechas
            PonerValor(uxnudFrecuenciaDiariaIntervaloRepeticion.Minimum, uxnudFrecuenciaDiariaIntervaloRepeticion)
            uxnudFrecuenciaDiariaIntervaloRepeticion.Enabled = False
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " Mensual "
    ''' <summary>
    ''' The three monthly options split the controls into three sets. This option uses day of month
    ''' and interval 1, the weekday option uses week-of-month 1, weekday and interval 2, and the
    ''' working-day option uses week-of-month 2 and interval 3. Each handler enables its own set and
    ''' disables the rest, clearing combos to DBNull and numeric inputs to their Minimum.
    ''' </summary>
    Private Sub uxoptFrecuenciaMensualElDiaXDeCadaXMeses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaMensualElDiaXDeCadaXMeses.CheckedChanged
        Try
            'Activar día
            uxnudFrecuenciaMensualDiaDelMes.Enabled = True
            uxnudFrecuenciaMensualIntervaloRepeticion1.Enabled = True

            'Desactivar
            '--------------------------------------
            '1) Grupo UE
            uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaMensualIdTipoSemanaDelMes1)
            uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana)
            '2) Grupo TE
            uxnudFrecuenciaMensualIntervaloRepeticion2.Enabled = False
            PonerValor(uxnudFrecuenciaMensualIntervaloRepeticion2.Minimum, uxnudFrecuenciaMensualIntervaloRepeticion2)
            ' Week-of-month 2 goes with interval 3: only the working-day option enables them.
            uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaMensualIdTipoSemanaDelMes2)
            '3) Grupo TC
            uxnudFrecuenciaMensualIntervaloRepeticion3.Enabled = False
            PonerValor(uxnudFrecuenciaMensualIntervaloRepeticion3.Minimum, uxnudFrecuenciaMensualIntervaloRepeticion3)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Worked case: picking this option after the day-X option leaves day of month and interval 1
    ''' disabled at their Minimum. The two UE combos and interval 2 become enabled with whatever
    ''' they already held, while week-of-month 2 is disabled at DBNull and interval 3 at Minimum.
    ''' </summary>
    Private Sub uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.CheckedChanged
        Try
            'desactivar día
            uxnudFrecuenciaMensualDiaDelMes.Enabled = False
            PonerValor(uxnudFrecuenciaMensualDiaDelMes.Minimum, uxnudFrecuenciaMensualDiaDelMes)
            uxnudFrecuenciaMensualIntervaloRepeticion1.Enabled = False
            PonerValor(uxnudFrecuenciaMensualIntervaloRepeticion1.Minimum, uxnudFrecuenciaMensualIntervaloRepeticion1)

            'activar
            '---------------------------------
            '1) Grupo UE
            uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Enabled = True
            uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Enabled = True
            '2) Grupo TE
            uxnudFrecuenciaMensualIntervaloRepeticion2.Enabled = True
            '3) Grupo TC
            uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaMensualIdTipoSemanaDelMes2)
            uxnudFrecuenciaMensualIntervaloRepeticion3.Enabled = False
            PonerValor(uxnudFrecuenciaMensualIntervaloRepeticion3.Minimum, uxnudFrecuenciaMensualIntervaloRepeticion3)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Clears and disables both other monthly sets, then enables only week-of-month 2 and interval
    ''' 3.
    ''' </summary>
    Private Sub uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.CheckedChanged
        Try
            'desactivar día
            uxnudFrecuenciaMensualDiaDelMes.Enabled = False
            PonerValor(uxnudFrecuenciaMensualDiaDelMes.Minimum, uxnudFrecuenciaMensualDiaDelMes)
            uxnudFrecuenciaMensualIntervaloRepeticion1.Enabled = False
            PonerValor(uxnudFrecuenciaMensualIntervaloRepeticion1.Minimum, uxnudFrecuenciaMensualIntervaloRepeticion1)

            'desactivar
            '---------------------------------
            '1) Grupo UE
            uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaMensualIdTipoSemanaDelMes1)
            uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana)
            '2) Grupo TE
            uxnudFrecuenciaMensualIntervaloRepeticion2.Enabled = False
            PonerValor(uxnudFrecuenciaMensualIntervaloRepeticion2.Minimum, uxnudFrecuenciaMensualIntervaloRepeticion2)
            '3) Grupo TC
            uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Enabled = True
            uxnudFrecuenciaMensualIntervaloRepeticion3.Enabled = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " Anual "
    ''' <summary>
    ''' The annual options follow the monthly layout with month combos in place of intervals. This
    ''' one uses day of month and month 1, the weekday option uses week-of-month 1, weekday and
    ''' month 2, and the working-day option uses the separate week-of-month combo and month 3.
    ''' </summary>
    Private Sub uxoptFrecuenciaAnualElDiaXDelMesX_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaAnualElDiaXDelMesX.CheckedChanged
        Try
            'Activar día
            uxnudFrecuenciaAnualDiaDelMes.Enabled = True
            uxcmbFrecuenciaAnualIdTipoMes1.Enabled = True

            'Desactivar
            '--------------------------------------
            '1) Grupo UE
            uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoSemanaDelMes1)
            uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana)
            '2) Grupo TE
            uxcmbFrecuenciaAnualIdTipoMes2.Enabled = False
            uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoSemanaDelMes)
            '3) Grupo TC
            uxcmbFrecuenciaAnualIdTipoMes3.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoMes3)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Clears month 1 to DBNull and enables week-of-month 1, weekday and month 2; the week-of-month
    ''' combo and month 3, which only the working-day option uses, are cleared and disabled.
    ''' </summary>
    Private Sub uxoptFrecuenciaAnualElXDiaSemanaDelMesX_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaAnualElXDiaSemanaDelMesX.CheckedChanged
        Try
            'desactivar día
            uxnudFrecuenciaAnualDiaDelMes.Enabled = False
            uxcmbFrecuenciaAnualIdTipoMes1.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoMes1)

            'activar
            '---------------------------------
            '1) Grupo UE
            uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Enabled = True
            uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Enabled = True
            '2) Grupo TE
            uxcmbFrecuenciaAnualIdTipoMes2.Enabled = True
            uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoSemanaDelMes)
            '3) Grupo TC
            uxcmbFrecuenciaAnualIdTipoMes3.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoMes3)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every input of the other two annual options, month 2 included, and enables only the
    ''' week-of-month combo and month 3.
    ''' </summary>
    Private Sub uxoptFrecuenciaAnualElXDiaLaborableDelMesX_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptFrecuenciaAnualElXDiaLaborableDelMesX.CheckedChanged
        Try
            'desactivar día
            uxnudFrecuenciaAnualDiaDelMes.Enabled = False
            uxcmbFrecuenciaAnualIdTipoMes1.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoMes1)

            'desactivar
            '---------------------------------
            '1) Grupo UE
            uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoSemanaDelMes1)
            uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana)
            '2) Grupo TE
            uxcmbFrecuenciaAnualIdTipoMes2.Enabled = False
            PonerValor(DBNull.Value, uxcmbFrecuenciaAnualIdTipoMes2)
            uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Enabled = True
            '3) Grupo TC
            uxcmbFrecuenciaAnualIdTipoMes3.Enabled = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region
#End Region

#Region " Sacar parámetros "
    ''' <summary>
    ''' A comboEsSQL value of 1 means the paired text comes from SQL, so the text is cleared and
    ''' disabled along with the optional expand button; any other value re-enables them but does not
    ''' restore earlier text. It then recomputes the shared state from all six EsSQL combos, not
    ''' only the one that changed. If CInt meets a Valor it cannot convert, such as DBNull, it
    ''' throws, the Catch logs it and the later steps are skipped.
    ''' </summary>
    Private Sub ComboEsSQLSiNo(ByRef comboEsSQL As LabelCombo, ByRef texto As LabelText, Optional ByRef boton As BotonAmpliarTexto = Nothing)
        Try
            'Si el combo está a "si" desactivamos el texto
            If CInt(comboEsSQL.Valor) = 1 Then
                'Desactivamos el texto
                PonerValor(DBNull.Value, texto)
                texto.Enabled = False
                If Not boton Is Nothing Then
                    boton.Enabled = False
                End If
            Else
                'Activamos el texto
                texto.Enabled = True
                If Not boton Is Nothing Then
                    boton.Enabled = True
                End If
            End If

            'Procedimiento SQL y requiere parámetros
            If CInt(uxcmbListaDestinatariosEsSQL.Valor) = 1 OrElse CInt(uxcmbListaCCEsSQL.Valor) = 1 OrElse CInt(uxcmbListaCCOEsSQL.Valor) = 1 OrElse CInt(uxcmbAsuntoEsSQL.Valor) = 1 OrElse CInt(uxcmbTextoEsSQL.Valor) = 1 OrElse CInt(uxcmbIdTipoPropietarioEsSQL.Valor) = 1 Then
                'activalo
                uxtxtProcedimientoSQL.Enabled = True
                ' Reached when at least one of the six EsSQL combos is 1, which forces
                ' requires-parameters to 1. Example: Texto at 1 with the rest at 0 enables the
                ' procedure field; setting Texto back to 0 takes the Else branch, clearing the
                ' procedure and setting requires-parameters to 0.
                PonerValor(1, uxcmbRequiereParametros)
                uxcmbRequiereParametros.Enabled = True
            Else
                'desactivalo
                PonerValor(DBNull.Value, uxtxtProcedimientoSQL)
                uxtxtProcedimientoSQL.Enabled = False
                PonerValor(0, uxcmbRequiereParametros)
                uxcmbRequiereParametros.Enabled = False
            End If

            'Si lista destinatarios
            If CInt(uxcmbListaDestinatariosEsSQL.Valor) = 1 Then
                'activamos el combo de tipo propietario
                uxcmbIdTipoPropietarioEsSQL.Enabled = bDesdeCodigo

                'si propietario = 0
                If CInt(uxcmbIdTipoPropietarioEsSQL.Valor) = 0 Then
                    'activamos el destinatario y es destinatario
                    uxcmbIdTipoPropietario.Enabled = True
                    uxcmbEsDestinatario.Enabled = True
                End If
            Else
                'desactivamos el combo tipo propietario y es destinatario
                PonerValor(0, uxcmbIdTipoPropietarioEsSQL)
                ' When the recipient list is not SQL-driven, the owner-type EsSQL combo is forced
                ' to 0 and disabled, and owner type (DBNull) and is-recipient (0) are cleared and
                ' disabled. In the other branch the owner-type EsSQL combo's Enabled follows
                ' bDesdeCodigo, and owner type and is-recipient are enabled only when that combo
                ' is 0.
                uxcmbIdTipoPropietarioEsSQL.Enabled = False
                PonerValor(DBNull.Value, uxcmbIdTipoPropietario)
                uxcmbIdTipoPropietario.Enabled = False
                PonerValor(0, uxcmbEsDestinatario)
                uxcmbEsDestinatario.Enabled = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each wrapper passes its own EsSQL combo with the text input and expand button that it
    ''' controls.
    ''' </summary>
    Private Sub uxcmbListaDestinatariosEsSQL_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbListaDestinatariosEsSQL.SelectedValueChanged
        ComboEsSQLSiNo(uxcmbListaDestinatariosEsSQL, uxtxtListaDestinatarios, uxbtnAmpliarListaDestinatarios)
    End Sub

    Private Sub uxcmbListaCCEsSQL_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbListaCCEsSQL.SelectedValueChanged
        ComboEsSQLSiNo(uxcmbListaCCEsSQL, uxtxtListaCC, uxbtnAmpliarListaCC)
    End Sub

    Private Sub uxcmbListaCCOEsSQL_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbListaCCOEsSQL.SelectedValueChanged
        ComboEsSQLSiNo(uxcmbListaCCOEsSQL, uxtxtListaCCO, uxbtnAmpliarListaCCO)
    End Sub

    Private Sub uxcmbTextoEsSQL_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTextoEsSQL.SelectedValueChanged
        ComboEsSQLSiNo(uxcmbTextoEsSQL, uxtxtTexto, uxbtnAmpliarTexto)
    End Sub

    Private Sub uxcmbAsuntoEsSQL_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbAsuntoEsSQL.SelectedValueChanged
        ' Asunto has no expand button, so the optional parameter stays Nothing and ComboEsSQLSiNo
        ' skips both button steps.
        ComboEsSQLSiNo(uxcmbAsuntoEsSQL, uxtxtAsunto)
    End Sub

    ''' <summary>
    ''' A value of 1 clears owner type to DBNull and is-recipient to 0 and disables both; any other
    ''' value enables them whatever the recipient-list combo holds. It then repeats the six-combo
    ''' check, so this combo at 1 by itself enables the SQL procedure field and sets
    ''' requires-parameters to 1.
    ''' </summary>
    Private Sub uxcmbIdTipoPropietarioEsSQL_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbIdTipoPropietarioEsSQL.SelectedValueChanged
        Try
            'Si la propiedad que ha de sacarse de SQL entonces desactivamos el tipo propietario y el destinatario
            If CInt(uxcmbIdTipoPropietarioEsSQL.Valor) = 1 Then
                'Desactivamos el combo tipo propietario y el de es destinatario
                PonerValor(DBNull.Value, uxcmbIdTipoPropietario)
                uxcmbIdTipoPropietario.Enabled = False
                PonerValor(0, uxcmbEsDestinatario)
                uxcmbEsDestinatario.Enabled = False
            Else
                'Caso contrario, los activamos
                uxcmbIdTipoPropietario.Enabled = True
                uxcmbEsDestinatario.Enabled = True
            End If

            'Procedimiento SQL y requiere parámetros
            If CInt(uxcmbListaDestinatariosEsSQL.Valor) = 1 OrElse CInt(uxcmbListaCCEsSQL.Valor) = 1 OrElse CInt(uxcmbListaCCOEsSQL.Valor) = 1 OrElse CInt(uxcmbAsuntoEsSQL.Valor) = 1 OrElse CInt(uxcmbTextoEsSQL.Valor) = 1 OrElse CInt(uxcmbIdTipoPropietarioEsSQL.Valor) = 1 Then
                'activalo
                uxtxtProcedimientoSQL.Enabled = True
                PonerValor(1, uxcmbRequiereParametros)
                uxcmbRequiereParametros.Enabled = True
            Else
                'desactivalo
                PonerValor(DBNull.Value, uxtxtProcedimientoSQL)
                uxtxtProcedimientoSQL.Enabled = False
                PonerValor(0, uxcmbRequiereParametros)
                uxcmbRequiereParametros.Enabled = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " Asignar texto a los días de la semana "
    ''' <summary>
    ''' Styles a weekday checkbox from its current Checked value: bold dark green on light yellow
    ''' when checked, regular black on the application's button background otherwise. Each new Font
    ''' is built from the current one with only the style changed, so family and size carry over.
    ''' </summary>
    Private Sub DiaSemanaCheckedChanged(ByRef checkBox As CheckBox)
        Try
            If checkBox.Checked Then
                'asignamos las propiedades
                checkBox.Font = New Font(checkBox.Font, FontStyle.Bold)
                checkBox.ForeColor = Color.DarkGreen
                checkBox.BackColor = Color.LightYellow
            Else
                'las retornamos
                checkBox.Font = New Font(checkBox.Font, FontStyle.Regular)
                checkBox.ForeColor = Color.Black
                checkBox.BackColor = EstiloPersonalizadoAplicacion.ColorFondoButton
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the styling to all seven weekday checkboxes once the form is displayed, so their
    ''' look matches the Checked values they hold at that moment; in this file this is the only
    ''' caller of DiaSemanaCheckedChanged.
    ''' </summary>
    Private Sub AvisosModiForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            'asignamos los estilos de los controles
            DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalLunes)
            DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalMartes)
            DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalMiercoles)
            DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalJueves)
            DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalViernes)
            DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalSabado)
            DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalDomingo)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#End Region

End Class
