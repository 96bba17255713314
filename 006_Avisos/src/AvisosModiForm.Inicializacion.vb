' Initializes the alert edit form: it prepares controls, fills them with defaults or from a stored
' record, and then leaves loading mode. PreInicializacion records whether a debugger is attached
' and sets the send-from-hour picker to edit only a time. CargarControles fills a new record (Id =
' 0) with defaults, or an existing one from the first row of DataTable, choosing the frequency
' sub-options from that row's values. PostInicializacion clears bCargando and uses the debugger
' flag saved earlier to show or hide uxgbxOculto.
Imports System
Imports Recursos.Comun.Datos
Imports System.Windows.Forms
Imports Recursos.Comun.ControlUX
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Avisos.ComunAvisos

Partial Public Class AvisosModiForm
    Inherits GalvaraFormModi20

    'Metodos de Inicializacion
    Public Overrides Sub PreInicializacion()
        ' Failures are logged against this form instead of propagating, so one bad setting does
        ' not stop initialization.
        Try
            ' Stored so that PostInicializacion can show uxgbxOculto only when a debugger is
            ' attached.
            bDesdeCodigo = Debugger.IsAttached
            ' The "HH:mm" format together with the up/down spinner turns the picker into a
            ' time-of-day editor with no calendar drop-down.
            Me.uxpckEnviarAPartirDeHora.DateTimePicker.CustomFormat = "HH:mm"
            Me.uxpckEnviarAPartirDeHora.DateTimePicker.ShowUpDown = True

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Returns a new table with no columns or rows.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        'Debe ponerse en la clase parcial
        Return New System.Data.DataTable
    End Function
    Public Overrides Sub CargarControles()  'Colocar controles que poseen sus propios Sql.
        Try
            ' Replaces the error provider's default icon with one converted from the "Bombilla16"
            ' bitmap resource.
            Me.uxErrorProviderSugerencias.Icon = Recursos.Comun.ControlUX.ConvierteBitmapAIcono(CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Bombilla16"), System.Drawing.Bitmap))
            ' An Id of 0 means a new alert, which gets defaults: Email send type, SQLServer send
            ' method and EnviarAlFinal = 0. Any other Id reads DataTable.Rows(0), so the table
            ' must hold at least one row.
            If Me.Id = 0 Then
                PonerValor(ComunAvisos.DatosAvisos.TiposEnvio.Email, Me.uxcmbIdTipoEnvio)
                PonerValor(ComunAvisos.DatosAvisos.MetodosEnvio.SQLServer, Me.uxcmbIdTipoMetodoEnvio)
                PonerValor(0, Me.uxcmbEnviarAlFinal)
            Else
                ' Each control's PonerValor receives the whole row and takes its own value from
                ' it.
                Me.uxcmbListaDestinatariosEsSQL.PonerValor(DataTable.Rows(0))
                Me.uxcmbListaCCEsSQL.PonerValor(DataTable.Rows(0))
                Me.uxcmbListaCCOEsSQL.PonerValor(DataTable.Rows(0))
                Me.uxcmbAsuntoEsSQL.PonerValor(DataTable.Rows(0))
                Me.uxcmbTextoEsSQL.PonerValor(DataTable.Rows(0))
                Me.uxcmbIdTipoPropietarioEsSQL.PonerValor(DataTable.Rows(0))
                Me.uxtxtListaDestinatarios.PonerValor(DataTable.Rows(0))
                Me.uxtxtListaCC.PonerValor(DataTable.Rows(0))
                Me.uxtxtListaCCO.PonerValor(DataTable.Rows(0))
                Me.uxtxtAsunto.PonerValor(DataTable.Rows(0))
                Me.uxtxtTexto.PonerValor(DataTable.Rows(0))
                Me.uxcmbIdTipoEjecucion.PonerValor(DataTable.Rows(0))
                Me.uxtxtDescripcionEvento.PonerValor(DataTable.Rows(0))
                Me.uxlstIdTipoFrecuenciaRepeticion.PonerValor(DataTable.Rows(0))
                Me.uxfndIdFondo.PonerValor(DataTable.Rows(0))
                Me.uxfndIdProveedorServicio.PonerValor(DataTable.Rows(0))
                Me.uxfndIdRemitente.PonerValor(DataTable.Rows(0))
                Me.uxcmbIdTipoPropietario.PonerValor(DataTable.Rows(0))
                Me.uxcmbEsDestinatario.PonerValor(DataTable.Rows(0))
                Me.uxtxtProcedimientoSQL.PonerValor(DataTable.Rows(0))
                Me.uxcmbRequiereParametros.PonerValor(DataTable.Rows(0))

                ' The grid's @IdAviso parameter is set before CargaDatos runs, so the grid loads
                ' only this alert's parameters.
                Me.uxgrdParametros.ParametrosSelect.Parametros("@IdAviso").Value = Me.Id
                Me.uxgrdParametros.CargaDatos(Nothing)

                'Ponemos sus valores
                Select Case CInt(uxlstIdTipoFrecuenciaRepeticion.Valor)
                    ' The case comes from the frequency list filled above, so that fill must come
                    ' first. Any other value leaves every frequency sub-control untouched.
                    Case 20 'FREC_DIARIA
                        If CInt(Datos.IsNull(DataTable.Rows(0).Item(uxnudFrecuenciaDiariaIntervaloRepeticion.NombreCampo), 0)) > 0 Then
                            uxoptFrecuenciaDiariaCadaXDias.Checked = True
                            uxnudFrecuenciaDiariaIntervaloRepeticion.PonerValor(DataTable.Rows(0))
                        End If
                        PonerValor(DataTable.Rows(0).Item("TodosDiasLaborables"), uxoptFrecuenciaDiariaTodosDiasLaborables)
                    ' Weekly frequency sets the week interval and then each day checkbox from its
                    ' own column.
                    Case 21 'FREC_SEMANAL
                        'CadaXSemanas
                        uxnudFrecuenciaSemanalIntervaloRepeticion.PonerValor(DataTable.Rows(0))
                        'Dias de la Semana
                        PonerValor(DataTable.Rows(0).Item("Lunes"), uxchkFrecuenciaSemanalLunes)
                        PonerValor(DataTable.Rows(0).Item("Martes"), uxchkFrecuenciaSemanalMartes)
                        PonerValor(DataTable.Rows(0).Item("Miercoles"), uxchkFrecuenciaSemanalMiercoles)
                        PonerValor(DataTable.Rows(0).Item("Jueves"), uxchkFrecuenciaSemanalJueves)
                        PonerValor(DataTable.Rows(0).Item("Viernes"), uxchkFrecuenciaSemanalViernes)
                        PonerValor(DataTable.Rows(0).Item("Sabado"), uxchkFrecuenciaSemanalSabado)
                        PonerValor(DataTable.Rows(0).Item("Domingo"), uxchkFrecuenciaSemanalDomingo)
                    Case 22 'FREC_MENSUAL
                        ' The three monthly options are tried in order. A positive day of month
                        ' (for example 15) wins first. Otherwise a non-null weekday type selects
                        ' the nth-weekday option. Otherwise the working-day option is used.
                        If CInt(Datos.IsNull(DataTable.Rows(0).Item(uxnudFrecuenciaMensualDiaDelMes.NombreCampo), 0)) > 0 Then
                            uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Checked = True
                            uxnudFrecuenciaMensualDiaDelMes.PonerValor(DataTable.Rows(0))
                            uxnudFrecuenciaMensualIntervaloRepeticion1.PonerValor(DataTable.Rows(0))
                        ElseIf DataTable.Rows(0).Item(uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.NombreCampo) IsNot DBNull.Value Then
                            uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Checked = True
                            uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.PonerValor(DataTable.Rows(0))
                            uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.PonerValor(DataTable.Rows(0))
                            uxnudFrecuenciaMensualIntervaloRepeticion2.PonerValor(DataTable.Rows(0))
                        Else
                            uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Checked = True
                            uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.PonerValor(DataTable.Rows(0))
                            uxnudFrecuenciaMensualIntervaloRepeticion3.PonerValor(DataTable.Rows(0))
                        End If

                    Case 23 'FREC_ANUAL
                        ' Yearly frequency follows the same order as monthly: a positive day of
                        ' month, then a non-null weekday type, then the working-day option. Each
                        ' option also loads its own month combo.
                        If CInt(Datos.IsNull(DataTable.Rows(0).Item(uxnudFrecuenciaAnualDiaDelMes.NombreCampo), 0)) > 0 Then
                            uxoptFrecuenciaAnualElDiaXDelMesX.Checked = True
                            uxnudFrecuenciaAnualDiaDelMes.PonerValor(DataTable.Rows(0))
                            uxcmbFrecuenciaAnualIdTipoMes1.PonerValor(DataTable.Rows(0))
                        ElseIf DataTable.Rows(0).Item(uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.NombreCampo) IsNot DBNull.Value Then
                            uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Checked = True
                            uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.PonerValor(DataTable.Rows(0))
                            uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.PonerValor(DataTable.Rows(0))
                            uxcmbFrecuenciaAnualIdTipoMes2.PonerValor(DataTable.Rows(0))
                        Else
                            uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Checked = True
                            uxcmbFrecuenciaAnualIdTipoSemanaDelMes.PonerValor(DataTable.Rows(0))
                            uxcmbFrecuenciaAnualIdTipoMes3.PonerValor(DataTable.Rows(0))
                        End If
                End Select
                ' For existing records, EnviarAlFinal is loaded after the frequency block. New
                ' records already received 0 above.
                Me.uxcmbEnviarAlFinal.PonerValor(DataTable.Rows(0))
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Public Overrides Sub PostInicializacion()
        Try
            ' Clearing bCargando marks that loading has finished.
            bCargando = False
            ' The box is visible only when PreInicializacion found a debugger attached.
            Me.uxgbxOculto.Visible = bDesdeCodigo
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
