' Event handlers for the notice edit form that keep its controls consistent with the choices in
' its lists and combos. The send type decides which recipient, subject and text fields are
' editable, whether they are cleared, which finders stay usable and whether a character count
' shows. The execution type decides between the periodic schedule and the event-driven fields, and
' always resets the repetition frequency to daily. The frequency list in turn chooses which
' frequency group box is shown. The finder click handlers create the form each finder opens, and
' pass it the current send type or type definition id where needed.
Imports Recursos.Comun
Imports Avisos.ComunAvisos

Partial Public Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Private Sub uxlstIdTipoFrecuenciaRepeticion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxlstIdTipoFrecuenciaRepeticion.SelectedValueChanged
        Try
            ' An empty value leaves the group boxes and options unchanged; without this exit the
            ' CInt below would throw on the empty string.
            If uxlstIdTipoFrecuenciaRepeticion.Valor = String.Empty Then Exit Sub

            ' Exactly one of the four frequency group boxes is made visible. A value that matches
            ' none of the cases changes no visibility, but the option resets below still run.
            Select Case CInt(uxlstIdTipoFrecuenciaRepeticion.Valor)
                Case DatosAvisos.FrecuenciaRepeticion.Diaria
                    uxgbxFrecuenciaDiaria.Visible = True
                    uxgbxFrecuenciaSemanal.Visible = False
                    uxgbxFrecuenciaMensual.Visible = False
                    uxgbxFrecuenciaAnual.Visible = False
                Case DatosAvisos.FrecuenciaRepeticion.Semanal
                    uxgbxFrecuenciaDiaria.Visible = False
                    uxgbxFrecuenciaSemanal.Visible = True
                    uxgbxFrecuenciaMensual.Visible = False
                    uxgbxFrecuenciaAnual.Visible = False
                Case DatosAvisos.FrecuenciaRepeticion.Mensual
                    uxgbxFrecuenciaDiaria.Visible = False
                    uxgbxFrecuenciaSemanal.Visible = False
                    uxgbxFrecuenciaMensual.Visible = True
                    uxgbxFrecuenciaAnual.Visible = False
                Case DatosAvisos.FrecuenciaRepeticion.Anual
                    uxgbxFrecuenciaDiaria.Visible = False
                    uxgbxFrecuenciaSemanal.Visible = False
                    uxgbxFrecuenciaMensual.Visible = False
                    uxgbxFrecuenciaAnual.Visible = True
            End Select

            ' Every change of frequency resets all option controls, not only those in the visible
            ' box. For example, switching from weekly with Monday ticked to monthly leaves Monday
            ' unticked, and returning to weekly starts with no days selected.
            uxoptFrecuenciaDiariaCadaXDias.Checked = True

            uxchkFrecuenciaSemanalLunes.Checked = False
            uxchkFrecuenciaSemanalMartes.Checked = False
            uxchkFrecuenciaSemanalMiercoles.Checked = False
            uxchkFrecuenciaSemanalJueves.Checked = False
            uxchkFrecuenciaSemanalViernes.Checked = False
            uxchkFrecuenciaSemanalSabado.Checked = False
            uxchkFrecuenciaSemanalDomingo.Checked = False

            uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Checked = True

            uxoptFrecuenciaAnualElDiaXDelMesX.Checked = True

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbIdTipoEnvio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbIdTipoEnvio.SelectedValueChanged
        Try
            'Rellenado de parámetros de los botones buscadores que necesitan conocer el tipo de envío
            uxfndIdProveedorServicio.ParametrosSelect.Parametros.Item(uxcmbIdTipoEnvio.NombreParametro).Value = uxcmbIdTipoEnvio.Valor
            uxfndIdRemitente.ParametrosSelect.Parametros.Item(uxcmbIdTipoEnvio.NombreParametro).Value = uxcmbIdTipoEnvio.Valor

            'Habilitación/deshabilitación de los controles que van a contener el asunto, texto y destinatarios del aviso 
            '      en función del tipo de envío seleccionado
            'NOTA: la instrucción "Select Case ... Case Else ... End Select" al cargar los datos de un registro existente
            '      se ejecuta dos veces: la primera con uxcmbIdTipoEnvio.Valor = Nothing, en cuyo caso no hacer nada, y
            '      la segunda dos uxcmbIdTipoEnvio.Valor = uxcmbIdTipoEnvio.Valor
            Select Case CInt(Datos.IsNullOrNothing(uxcmbIdTipoEnvio.Valor, 0))
                ' Email is the only type with CC, BCC and subject editable. Each "EsSQL" combo is
                ' set to 0 and stays editable only when bDesdeCodigo is True.
                Case DatosAvisos.TipoEnvio.Email
                    'Email
                    PonerValor(0, uxcmbListaDestinatariosEsSQL)
                    ' This enabling pattern repeats for every "EsSQL" combo in the Email, Gestor
                    ' and SMS cases. Its value is fixed at 0 and the user can change it only when
                    ' bDesdeCodigo is set.
                    uxcmbListaDestinatariosEsSQL.Enabled = bDesdeCodigo
                    uxtxtListaDestinatarios.Enabled = True
                    uxbtnAmpliarListaDestinatarios.Enabled = True
                    PonerValor(0, uxcmbListaCCEsSQL)
                    uxcmbListaCCEsSQL.Enabled = bDesdeCodigo
                    uxtxtListaCC.Enabled = True
                    uxbtnAmpliarListaCC.Enabled = True
                    PonerValor(0, uxcmbListaCCOEsSQL)
                    uxcmbListaCCOEsSQL.Enabled = bDesdeCodigo
                    uxtxtListaCCO.Enabled = True
                    uxbtnAmpliarListaCCO.Enabled = True
                    PonerValor(0, uxcmbAsuntoEsSQL)
                    uxcmbAsuntoEsSQL.Enabled = bDesdeCodigo
                    uxtxtAsunto.Enabled = True
                    PonerValor(0, uxcmbTextoEsSQL)
                    uxcmbTextoEsSQL.Enabled = bDesdeCodigo
                    uxtxtTexto.Enabled = True
                    uxbtnAmpliarTexto.Enabled = True
                    uxfndIdFondo.Enabled = True
                    uxfndIdProveedorServicio.Enabled = True
                    uxfndIdRemitente.Enabled = True
                    uxlblNumeroCaracteres.Visible = False
                ' Pop-up types are the only case that sets every "EsSQL" combo to 1. They empty
                ' and disable all recipient, subject and text fields, and clear and disable all
                ' three finders. A pop-up notice therefore keeps no address, subject, text, fund,
                ' provider or sender.
                Case DatosAvisos.TipoEnvio.PopUp, _
                     DatosAvisos.TipoEnvio.PopUpConTemporizador
                    'PopUp / pop-up con temporizador
                    PonerValor(1, uxcmbListaDestinatariosEsSQL)
                    uxcmbListaDestinatariosEsSQL.Enabled = False
                    uxtxtListaDestinatarios.Enabled = False
                    PonerValor(String.Empty, uxtxtListaDestinatarios)
                    uxbtnAmpliarListaDestinatarios.Enabled = False
                    PonerValor(1, uxcmbListaCCEsSQL)
                    uxcmbListaCCEsSQL.Enabled = False
                    uxtxtListaCC.Enabled = False
                    PonerValor(String.Empty, uxtxtListaCC)
                    uxbtnAmpliarListaCC.Enabled = False
                    PonerValor(1, uxcmbListaCCOEsSQL)
                    uxcmbListaCCOEsSQL.Enabled = False
                    uxtxtListaCCO.Enabled = False
                    PonerValor(String.Empty, uxtxtListaCCO)
                    uxbtnAmpliarListaCCO.Enabled = False
                    PonerValor(1, uxcmbAsuntoEsSQL)
                    uxcmbAsuntoEsSQL.Enabled = False
                    uxtxtAsunto.Enabled = False
                    PonerValor(String.Empty, uxtxtAsunto)
                    PonerValor(1, uxcmbTextoEsSQL)
                    uxcmbTextoEsSQL.Enabled = False
                    uxtxtTexto.Enabled = False
                    PonerValor(String.Empty, uxtxtTexto)
                    uxbtnAmpliarTexto.Enabled = False
                    ' BorrarValor comes before disabling, so a finder value picked under an
                    ' earlier send type does not survive into the saved record.
                    uxfndIdFondo.BorrarValor()
                    uxfndIdFondo.Enabled = False
                    uxfndIdProveedorServicio.BorrarValor()
                    uxfndIdProveedorServicio.Enabled = False
                    uxfndIdRemitente.BorrarValor()
                    uxfndIdRemitente.Enabled = False
                    uxlblNumeroCaracteres.Visible = False
                ' Gestor keeps only the recipients and the text editable. CC, BCC and subject are
                ' emptied and locked, with their "EsSQL" combos at 0, and the three finders stay
                ' enabled with their values kept.
                Case DatosAvisos.TipoEnvio.Gestor
                    'Gestor
                    PonerValor(0, uxcmbListaDestinatariosEsSQL)
                    uxcmbListaDestinatariosEsSQL.Enabled = bDesdeCodigo
                    uxtxtListaDestinatarios.Enabled = True
                    uxbtnAmpliarListaDestinatarios.Enabled = True
                    PonerValor(0, uxcmbListaCCEsSQL)
                    uxcmbListaCCEsSQL.Enabled = False
                    uxtxtListaCC.Enabled = False
                    PonerValor(String.Empty, uxtxtListaCC)
                    uxbtnAmpliarListaCC.Enabled = False
                    PonerValor(0, uxcmbListaCCOEsSQL)
                    uxcmbListaCCOEsSQL.Enabled = False
                    uxtxtListaCCO.Enabled = False
                    PonerValor(String.Empty, uxtxtListaCCO)
                    uxbtnAmpliarListaCCO.Enabled = False
                    PonerValor(0, uxcmbAsuntoEsSQL)
                    uxcmbAsuntoEsSQL.Enabled = False
                    uxtxtAsunto.Enabled = False
                    PonerValor(String.Empty, uxtxtAsunto)
                    PonerValor(0, uxcmbTextoEsSQL)
                    uxcmbTextoEsSQL.Enabled = bDesdeCodigo
                    uxtxtTexto.Enabled = True
                    uxbtnAmpliarTexto.Enabled = True
                    uxfndIdFondo.Enabled = True
                    uxfndIdProveedorServicio.Enabled = True
                    uxfndIdRemitente.Enabled = True
                    uxlblNumeroCaracteres.Visible = False
                ' SMS matches Gestor except that the fund finder is cleared and disabled. It is
                ' also the only case that shows the character count label, which
                ' uxtxtTexto_TextChangedTextBox keeps up to date.
                Case DatosAvisos.TipoEnvio.SMS
                    'SMS
                    PonerValor(0, uxcmbListaDestinatariosEsSQL)
                    uxcmbListaDestinatariosEsSQL.Enabled = bDesdeCodigo
                    uxtxtListaDestinatarios.Enabled = True
                    uxbtnAmpliarListaDestinatarios.Enabled = True
                    PonerValor(0, uxcmbListaCCEsSQL)
                    uxcmbListaCCEsSQL.Enabled = False
                    uxtxtListaCC.Enabled = False
                    PonerValor(String.Empty, uxtxtListaCC)
                    uxbtnAmpliarListaCC.Enabled = False
                    PonerValor(0, uxcmbListaCCOEsSQL)
                    uxcmbListaCCOEsSQL.Enabled = False
                    uxtxtListaCCO.Enabled = False
                    PonerValor(String.Empty, uxtxtListaCCO)
                    uxbtnAmpliarListaCCO.Enabled = False
                    PonerValor(0, uxcmbAsuntoEsSQL)
                    uxcmbAsuntoEsSQL.Enabled = False
                    uxtxtAsunto.Enabled = False
                    PonerValor(String.Empty, uxtxtAsunto)
                    PonerValor(0, uxcmbTextoEsSQL)
                    uxcmbTextoEsSQL.Enabled = bDesdeCodigo
                    uxtxtTexto.Enabled = True
                    uxbtnAmpliarTexto.Enabled = True
                    uxfndIdFondo.BorrarValor()
                    uxfndIdFondo.Enabled = False
                    uxfndIdProveedorServicio.Enabled = True
                    uxfndIdRemitente.Enabled = True
                    ' The label only becomes visible here. Every other case hides it again, so the
                    ' count appears only while SMS is selected.
                    uxlblNumeroCaracteres.Visible = True
            End Select
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the execution type always sets the frequency list back to daily first, even when
    ''' the new type matches no case below.
    ''' </summary>
    Private Sub uxcmbIdTipoEjecucion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbIdTipoEjecucion.SelectedValueChanged
        Try
            'Reiniciado de los controles relacionados con la frecuencia de repetición del evento (nunca es el manual)
            PonerValor(DatosAvisos.FrecuenciaRepeticion.Diaria, uxlstIdTipoFrecuenciaRepeticion)
            ' Manual and Automática are complementary. Manual enables the periodic schedule and
            ' the send-at-end combo and clears the event fields. Automática enables the event
            ' fields, disables the schedule and forces the send-at-end combo to 0.
            Select Case CInt(Datos.IsNullOrNothing(uxcmbIdTipoEjecucion.Valor, 0))
                Case DatosAvisos.TipoEjecucion.Manual
                    uxtxtDescripcionEvento.Enabled = False
                    ' The event description and the event type finder are emptied with
                    ' DBNull.Value, not an empty string, so a manual notice is left without event
                    ' data.
                    PonerValor(DBNull.Value, uxtxtDescripcionEvento)
                    uxgbxProgramacionPeriodica.Enabled = True
                    PonerValor(0, DBNull.Value, uxfndIdTipoAvisoPorEvento)
                    uxfndIdTipoAvisoPorEvento.Enabled = False
                    uxcmbEnviarAlFinal.Enabled = True

                Case DatosAvisos.TipoEjecucion.Automática
                    uxtxtDescripcionEvento.Enabled = True
                    uxgbxProgramacionPeriodica.Enabled = False
                    uxfndIdTipoAvisoPorEvento.Enabled = True
                    uxcmbEnviarAlFinal.Enabled = False
                    ' The value is set after the combo is disabled, so an automatic notice always
                    ' stores 0 here, whatever was chosen before.
                    PonerValor(0, uxcmbEnviarAlFinal)

            End Select
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the maintenance form for the notice type on the av_Tipos procedures. It uses the
    ''' finder's current text as the caption and the form's Tag, and passes False as the third
    ''' argument.
    ''' </summary>
    Private Sub uxfndIdTipoAviso_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndIdTipoAviso.ClickBoton
        Dim ControlEnlazado As Object = Nothing
        Dim Tipo As System.Type = Nothing

        ' Holds the type definition id read from the finder's own select parameter. It is
        ' converted with CInt, so a value that cannot be converted ends in the Catch.
        Dim vIdTipoDefinicion As Integer

        Try
            'Recuperar el identificador de la tabla correspondiente a este tipo de aviso de 
            ' la tabla "av_Tipos".
            '  (Notas: - sólo existe un valor con id si el registro se recuperó por código
            '          - todos los registros que se recuperan por código son introducidos por el usuario y sólo estos
            '          pueden ser modificados posteriormente, que se realizará en "av_Tipos", nunca en "TiposCerrados")
            vIdTipoDefinicion = CInt(uxfndIdTipoAviso.ParametrosSelect.Parametros("@IdTipoDefinicion").Value)

            InstanciarTiposFormSinReferencia(ControlEnlazado, Tipo, False, _
                                             vIdTipoDefinicion, _
                                             "up_av_Tipos_Delete", "up_av_Tipos_Insert", _
                                             "up_av_Tipos_Select", "up_av_Tipos_Update", _
                                             uxfndIdTipoAviso.Texto, Tag)
            ' Whatever the call left in ControlEnlazado becomes the finder's linked control. If
            ' the call throws, the finder keeps its previous one.
            uxfndIdTipoAviso.ControlEnlazado = ControlEnlazado

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The sender list depends on the send type. The new form receives the current send type id
    ''' before it is linked to the finder.
    ''' </summary>
    Private Sub uxfndIdRemitente_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdRemitente.ClickBoton
        ' The form is created outside the Try. If the conversion below fails, the instance is
        ' built but never linked.
        Dim oFilEnvAvisosRemitentes As AvisosRemitentesForm = New AvisosRemitentesForm

        Try
            oFilEnvAvisosRemitentes.IdTipoEnvio = CInt(uxcmbIdTipoEnvio.Valor)
            uxfndIdRemitente.ControlEnlazado = oFilEnvAvisosRemitentes

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the sender finder: the provider form is created, given the current send type and
    ''' linked to the finder.
    ''' </summary>
    Private Sub uxfndIdProveedorServicio_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdProveedorServicio.ClickBoton
        Dim oFilEnvAvisosProveedoresServicios As AvisosProveedoresServiciosForm = New AvisosProveedoresServiciosForm

        Try
            oFilEnvAvisosProveedoresServicios.IdTipoEnvio = CInt(uxcmbIdTipoEnvio.Valor)
            uxfndIdProveedorServicio.ControlEnlazado = oFilEnvAvisosProveedoresServicios

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The fund form needs no parameters. A fresh instance is linked on every click.
    ''' </summary>
    Private Sub uxfndIdFondo_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndIdFondo.ClickBoton
        Dim oFilEnvAvisosFondos As New AvisosFondosForm

        Try
            uxfndIdFondo.ControlEnlazado = oFilEnvAvisosFondos
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on MouseDown, so the template is read again from the file on each press. It uses the
    ''' system's default ANSI encoding and is then shown read-only. If the file cannot be read, the
    ''' exception is logged and the button text is left as it was.
    ''' </summary>
    Private Sub uxbtnVerPlantillaProcedimientoSQL_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uxbtnVerPlantillaProcedimientoSQL.MouseDown
        Try
            uxbtnVerPlantillaProcedimientoSQL.Texto = My.Computer.FileSystem.ReadAllText("\\servidor.example\proyectos informatica\Normalizacion\Módulos estándar\Avisos\Documentación\SQL\Plantilla de procedimientos.sql", System.Text.Encoding.Default)
            uxbtnVerPlantillaProcedimientoSQL.SoloLectura = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors uxfndIdTipoAviso_ClickBoton but uses the av_TiposCerrados procedures, a fixed
    ''' caption and an icon key. It passes Not bDesdeCodigo where the other handler passes False.
    ''' </summary>
    Private Sub uxfndIdTipoAvisoPorEvento_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdTipoAvisoPorEvento.ClickBoton
        Dim ControlEnlazado As Object = Nothing
        Dim Tipo As System.Type = Nothing

        Try
            'Recuperar el identificador de la tabla correspondiente a este tipo de aviso por evento de
            ' la tabla "av_TiposCerrados".
            '  (Notas: - sólo existe un valor con id si el registro se recuperó por código
            '          - todos los registros que se recuperan por código son introducidos por el usuario y sólo estos
            '          pueden ser modificados posteriormente, que se realizará en "av_Tipos", nunca en "TiposCerrados")
            InstanciarTiposFormSinReferencia(ControlEnlazado, Tipo, Not bDesdeCodigo, _
                                             CInt(uxfndIdTipoAvisoPorEvento.ParametrosSelect.Parametros("@IdTipoDefinicion").Value), _
                                                        "up_av_TiposCerrados_Delete", "up_av_TiposCerrados_Insert", _
                                                        "up_av_TiposCerrados_Select", "up_av_TiposCerrados_Update", _
                                             "Tipo de aviso por evento", "Despertador16")
            ' As with the notice type finder, the finder gets the control produced by the call,
            ' and is left unchanged if the call throws.
            uxfndIdTipoAvisoPorEvento.ControlEnlazado = ControlEnlazado

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the count label on every text change. A length of 1 gives "1 caracter", while 0
    ''' gives "0 caracteres" and 160 gives "160 caracteres".
    ''' </summary>
    Private Sub uxtxtTexto_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtTexto.TextChangedTextBox
        Try
            ' IIf evaluates to an Object that & joins to the length, giving the singular suffix
            ' only when exactly one character is present.
            PonerValor(uxtxtTexto.Valor.Length & IIf(uxtxtTexto.Valor.Length = 1, " caracter", " caracteres"), uxlblNumeroCaracteres)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the parameter grid in line with the "requires parameters" combo. CInt on its value
    ''' means a non-numeric selection ends in the Catch with the grid untouched.
    ''' </summary>
    Private Sub uxcmbRequiereParametros_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbRequiereParametros.SelectedValueChanged
        Try
            Select Case CInt(uxcmbRequiereParametros.Valor)
                ' Choosing NO deletes every existing parameter row before locking the grid, so a
                ' notice marked as not needing parameters keeps none.
                Case DatosAvisos.RequierePatametros.NO
                    If uxgrdParametros.RowCount > 0 Then
                        ' La transacción interna de ELIMINAR la DESHABILITO para ELIMINAR DEFINITIVAMENTE 
                        ' los parámetros ya dados de alta ("ConTransaccionInterna" a "False").
                        uxgrdParametros.SelectAll()
                        'Borrado de múltiples elementos sin generar transacción
                        uxgrdParametros.EliminarRegistros(False)
                    End If
                    ' The grid stays disabled even when it was already empty. Parameters can be
                    ' added again only after SI is chosen.
                    uxgrdParametros.Enabled = False
                Case DatosAvisos.RequierePatametros.SI
                    ' SI only enables the grid. Rows deleted by an earlier NO are not restored.
                    uxgrdParametros.Enabled = True
            End Select

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub


End Class
