Imports Recursos.Comun

''' <summary>
''' Shows a set of notices chosen by the calling form and sends those that can be run manually. The
''' caller sets CadenaIdsAvisos before the form loads. On Load the form reads those notices once and
''' splits them into sendable and non-sendable lists. The Enviar click uses those lists to warn
''' about excluded notices, hands the sendable ids and an optional query date to
''' ComunAvisos.EnvioAvisosEjecucionManual, and reports what was sent.
''' </summary>
Public Class AvisosEnviarAvisosModiForm

#Region "Variables Privadas"

    ''' <summary>
    ''' DataTable con los datos del Aviso
    ''' </summary>
    Private myDataTable As DataTable

    ''' <summary>
    ''' Raw id list set through CadenaIdsAvisos; only Load reads it, so changing it after the form
    ''' has loaded has no effect.
    ''' </summary>
    Private sCadenaIdsAvisos As String

    ''' <summary>
    ''' The three accumulators below are filled by Load and read by the Enviar click; starting them
    ''' empty lets the first item go in without a separator.
    ''' </summary>
    Private sCadenaIdsAvisosEnviables As String = String.Empty
    Private sCadenaAvisosEnviables As String = String.Empty
    Private sCadenaAvisosNoEnviables As String = String.Empty

#End Region 'Variables Privadas

#Region "Variables Públicas"

    ''' <summary>
    ''' CadenaIdsAvisos
    ''' </summary>
    ''' <remarks>
    ''' Se establece en el Formulario que invoca a este para que este pueda indicar los Avisos 
    ''' que se van a enviar.
    ''' </remarks>
    Public Property CadenaIdsAvisos() As String
        Get
            Return sCadenaIdsAvisos
        End Get
        Set(ByVal value As String)
            sCadenaIdsAvisos = value
        End Set
    End Property

#End Region 'Variables Públicas

#Region "Métodos Formularios"

    Private Sub AvisosOrdenModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ControlUX.CargaIconos(Me)

            ' The whole id string goes to the stored procedure as a single parameter.
            Dim dtAvisos As DataTable = Recursos.Comun.Datos.Select("up_av_Avisos_Select", "@CadenaIdsAvisos", sCadenaIdsAvisos)
            For Each dRow As DataRow In dtAvisos.Rows
                ' A notice with RequiereParametros = 1 only adds its name to the non-sendable
                ' list; any other notice adds its IdAviso to the comma list (for example ids 3 and
                ' 7 give "3,7") and its name to the sendable list.
                If CInt(dRow("RequiereParametros")) = 1 Then
                    sCadenaAvisosNoEnviables = sCadenaAvisosNoEnviables & CStr(IIf(sCadenaAvisosNoEnviables.Trim = String.Empty, "", vbCrLf)) & " - " & CStr(dRow("Nombre"))
                Else
                    sCadenaIdsAvisosEnviables = sCadenaIdsAvisosEnviables & CStr(IIf(sCadenaIdsAvisosEnviables.Trim = String.Empty, "", ",")) & CStr(dRow("IdAviso"))
                    sCadenaAvisosEnviables = sCadenaAvisosEnviables & CStr(IIf(sCadenaAvisosEnviables.Trim = String.Empty, "", vbCrLf)) & " - " & CStr(dRow("Nombre"))
                End If
            Next

            ' Caps the picker at its current value, so only that date or an earlier one can be
            ' chosen.
            Me.uxpckFechaEjecucionConsultas.DateTimePicker.MaxDate = Me.uxpckFechaEjecucionConsultas.Valor
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEnviar.Click
        Dim myEnvio As New ComunAvisos.EnvioAvisosEjecucionManual
        Try
            ' When no notice qualifies, nothing is sent and the form stays open.
            If String.IsNullOrEmpty(sCadenaAvisosEnviables.Trim) Then
                MsgBox("No se pueden enviar los avisos seleccionados porque requieren información adicional que no puede ser proporcionada por el usuario.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            If Not String.IsNullOrEmpty(sCadenaAvisosNoEnviables.Trim) Then
                MsgBox("Los siguientes avisos no se enviarán porque requieren información adicional que no puede ser proporcionada por el usuario:" & vbCrLf & sCadenaAvisosNoEnviables, MsgBoxStyle.Information, "Atención")
            End If


            myEnvio.CadenaIdsAvisos = sCadenaIdsAvisosEnviables
            ' The sender's own confirmation and summary are turned off because this form shows its
            ' messages before and after sending.
            myEnvio.PedirConfirmacion = False
            myEnvio.MostrarMensajeResumen = False
            myEnvio.Form = Me
            ' The date is passed only when the picker's check box is ticked; otherwise the
            ' property is left unset.
            If Me.uxpckFechaEjecucionConsultas.DateChecked Then
                myEnvio.FechaEjecucionConsultas = Me.uxpckFechaEjecucionConsultas.Valor
            End If
            myEnvio.Procesar()

            MsgBox("Se han enviado los siguientes avisos:" & vbCrLf & sCadenaAvisosEnviables & vbCrLf & "Puede verse el detalle en el registro de avisos.", MsgBoxStyle.Information, "Información")

            ' The form closes only after Procesar returns normally; an exception is logged and the
            ' form stays open.
            Me.Close()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Me.Close()
    End Sub

#End Region 'Métodos Formularios

End Class
