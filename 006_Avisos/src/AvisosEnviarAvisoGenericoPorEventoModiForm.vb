' Lets the user write and send a notice tied to one event type to the records selected in a
' calling grid, by email, fax or SMS depending on the type. The Load handler reads a single type
' id from EnvioAvisosPorEvento, loads the notice row and default sender and background from the
' database, and sets up the editor, recipients, attachments and a list of `<#Field#>` placeholders
' built from the grid's visible columns. Preview, test send and real send all call ParchearTextos.
' ParchearTextos builds one subject and text per selected record with the placeholders filled in.
' EnviarRegistros then passes each prepared row to EnvioAvisosPorEvento on a ThreadBasico worker.
' It reports progress to an AvisosProgresoEnvioForm through Progreso. The bEnviando flag stops the
' form from closing while records are sent.
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports Avisos.ComunAvisos
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Datos.RegExp
Imports Recursos.Declaraciones

Imports System.Windows.Forms

Public Class AvisosEnviarAvisoGenericoPorEventoModiForm
    Inherits GalvaraForm

    ''' <summary>
    ''' Notice row returned by up_av_Avisos_Select for the chosen event type. Only row 0 is read,
    ''' for TipoEnvio (text used in the title and in messages) and IdTipoEnvio (the channel that
    ''' picks the validation patterns).
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Backing table for the attachments grid. Its column names come from the grid columns'
    ''' DataPropertyName. A row with a DBNull binary is turned into an attachment from its path;
    ''' otherwise it is built from its bytes.
    ''' </summary>
    Private myDataTableArchivosAdjuntos As DataTable
    ''' <summary>
    ''' Selected rows taken from the caller's grid. Each row is one record that may get its own
    ''' message. Its column names are the placeholder names replaced in ParchearTextos.
    ''' </summary>
    Private myDataTableRegistrosSeleccionadosGrid As DataTable
    ''' <summary>
    ''' Single event-type id parsed in Load. It chooses which controls are shown, the text format
    ''' and the recipient pattern used by ParchearTextos.
    ''' </summary>
    Private iIdTipoAvisoPorEvento As Integer

    ''' <summary>
    ''' Declared WithEvents so the formatted editor's inner RichTextBox can raise DragDrop to
    ''' myRichTextBox_DragDrop. It is assigned in Load.
    ''' </summary>
    Private WithEvents myRichTextBox As RichTextBox

    ''' <summary>
    ''' Progress window. It is only created when several records are sent, which is when the
    ''' recipients box is disabled. Progreso skips it when it is Nothing or disposed, so
    ''' single-record sends show no progress.
    ''' </summary>
    Dim myAvisosProgresoEnvioForm As AvisosProgresoEnvioForm
    ''' <summary>
    ''' Set by EnviarRegistros for as long as a send runs. The FormClosing handler cancels closing
    ''' while it is True.
    ''' </summary>
    Dim bEnviando As Boolean

#Region "Propiedades"

    Private _CadenaParaAñadirATitulo As String
    ''' <summary>
    ''' Extra text put at the end of the window title in Load, after a leading space is ensured.
    ''' </summary>
    Public Property CadenaParaAñadirATitulo As String
        Get
            Return _CadenaParaAñadirATitulo
        End Get
        Set(ByVal value As String)
            _CadenaParaAñadirATitulo = value
        End Set
    End Property

    Private _DataGridView As DataGridView
    ''' <summary>
    ''' Grid of the calling form. Load reads its selected rows and its visible columns, and must
    ''' find it set: its columns are looped over without a null check.
    ''' </summary>
    Public Property DataGridView As DataGridView
        Get
            Return _DataGridView
        End Get
        Set(ByVal value As DataGridView)
            _DataGridView = value
        End Set
    End Property

    Private _CampoDestinatarios As String
    ''' <summary>
    ''' Name of the column in the selected rows that holds each record's recipient. If it is empty,
    ''' per-record recipients are neither prefilled nor checked.
    ''' </summary>
    Public Property CampoDestinatarios As String
        Get
            Return _CampoDestinatarios
        End Get
        Set(ByVal value As String)
            _CampoDestinatarios = value
        End Set
    End Property

    Private _CampoIdPropietario As String
    Public Property CampoIdPropietario As String
        Get
            Return _CampoIdPropietario
        End Get
        Set(ByVal value As String)
            _CampoIdPropietario = value
        End Set
    End Property

    Private _EnvioAvisosPorEvento As EnvioAvisosPorEvento
    ''' <summary>
    ''' Send request shared with the caller. Its ParametrosProcedimientoSql dictionary carries
    ''' recipient, copies, subject, text and owner between this form and the send calls. It must be
    ''' set before the form loads.
    ''' </summary>
    Public Property EnvioAvisosPorEvento As EnvioAvisosPorEvento
        Get
            Return _EnvioAvisosPorEvento
        End Get
        Set(ByVal value As EnvioAvisosPorEvento)
            _EnvioAvisosPorEvento = value
        End Set
    End Property

#End Region

#Region "Eventos Formulario"

    Private Sub AvisosEnviarAvisoGenericoPorEventoModiForm_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Exactly one id is accepted. Surrounding commas are trimmed first, so ",5," becomes
            ' "5" and passes, while "5,7" still holds a comma and raises the error.
            If EnvioAvisosPorEvento.CadenaIdsTipoAvisoPorEvento.Trim(",").Contains(",") Then Throw New Exception("Se ha indicado más de un identificador de aviso. Debe ser sólo uno.")

            ' The trimmed string must be numeric, or CInt throws and the Catch logs the failure.
            iIdTipoAvisoPorEvento = CInt(EnvioAvisosPorEvento.CadenaIdsTipoAvisoPorEvento.Trim(","))

            myRichTextBox = uxtxtTextoConFormato.RichTextBox

            If Not DataGridView Is Nothing Then
                ' The grid's selected rows become the working table. FormateaDataTable is then
                ' given the same grid.
                myDataTableRegistrosSeleccionadosGrid = CogeDataTableRegistrosSeleccionados(DataGridView)
                FormateaDataTable(myDataTableRegistrosSeleccionadosGrid, DataGridView)
            End If

            uxSplitContainerExterior.Panel1MinSize = 100
            uxSplitContainerExterior.Panel2MinSize = 560

            ' The form's Tag names an icon resource. A trailing "16" size suffix is dropped before
            ' the Send button gets it, so "Enviar16" becomes "Enviar".
            If Not Tag Is Nothing Then
                Dim sTag As String = String.Empty
                sTag = CStr(Tag)
                If sTag.EndsWith("16") Then
                    sTag = sTag.Substring(0, sTag.Length - 2)
                End If
                uxbtnEnviar.Tag = sTag
            End If

            CargaIconos(Me)

            ' The suggestions provider shows the "Bombilla16" bitmap, turned into an icon, so its
            ' warnings look different from hard errors.
            uxErrorProviderSugerencias.Icon = ConvierteBitmapAIcono(DirectCast(GLOBAL_ResourceManager.GetObject("Bombilla16"), Bitmap))

            uxColumnEliminarArchivoAdjunto.Image = DirectCast(GLOBAL_ResourceManager.GetObject("CheckNo16"), Image)

            ' The hour picker shows 24-hour "HH:mm" with up/down arrows instead of a calendar.
            DirectCast(uxpckEnviarAPartirDeHora.DateTimePicker, DateTimePicker).CustomFormat = "HH:mm"
            DirectCast(uxpckEnviarAPartirDeHora.DateTimePicker, DateTimePicker).ShowUpDown = True

            myDataTable = Datos.Select("up_av_Avisos_Select", "@IdTipoAvisoPorEvento", iIdTipoAvisoPorEvento)

            ' If the notice row is missing, the user is told and Close is requested. The rest of
            ' the handler still runs after that call.
            If myDataTable Is Nothing OrElse myDataTable.Rows.Count = 0 Then
                MsgBox("No se ha encontrado el aviso indicado (" & iIdTipoAvisoPorEvento & ").", MsgBoxStyle.Exclamation, "Atención")
                Me.Close()
            Else
                ' Only the two liquidation types, the SMS type and the imported-notification type
                ' are accepted. SMS switches to the plain text box and turns off subject, copies,
                ' attachments, background, custom sender and preview. The notification type keeps
                ' the formatted editor but turns off subject, copies and attachments. Any other
                ' type is refused.
                Select Case iIdTipoAvisoPorEvento
                    Case DatosAvisos.TiposAvisoPorEvento.LiquidacionImportada, DatosAvisos.TiposAvisoPorEvento.LiquidacionNoImportada
                        'ok
                    Case DatosAvisos.TiposAvisoPorEvento.EnvioSmsCartera
                        uxlblNumeroCaracteres.Visible = True
                        uxtxtTextoSinFormato.Visible = True
                        uxtxtTextoConFormato.Visible = False
                        uxfndIdFondoPersonalizado.Visible = False
                        uxfndIdRemitentePersonalizado.Visible = False
                        uxbtnPrevisualizar.Enabled = False
                        uxSplitContainerInterior.Panel2Collapsed = True
                        uxSplitContainerInterior.IsSplitterFixed = True
                        uxtxtListaCC.Enabled = False
                        uxtxtListaCCO.Enabled = False
                        uxtxtAsunto.Enabled = False
                        uxbtnAdjuntarArchivos.Enabled = False
                    Case DatosAvisos.TiposAvisoPorEvento.NotificacionImportada
                        uxSplitContainerInterior.Panel2Collapsed = True
                        uxSplitContainerInterior.IsSplitterFixed = True
                        uxtxtListaCC.Enabled = False
                        uxtxtListaCCO.Enabled = False
                        uxtxtAsunto.Enabled = False
                        uxbtnAdjuntarArchivos.Enabled = False
                    Case Else
                        MsgBox("El aviso no se puede enviar por tener el tipo incorrecto (" & IsNull(myDataTable.Rows(0).Item("TipoEnvio"), String.Empty) & ").", MsgBoxStyle.Exclamation, "Atención")
                        Me.Close()
                End Select
            End If

            ' A leading space is added to the extra title text if it has none, so "Cliente"
            ' becomes " Cliente". TrimEnd below removes only trailing spaces.
            If Not String.IsNullOrEmpty(CadenaParaAñadirATitulo) Then
                If Not Me.CadenaParaAñadirATitulo.StartsWith(" ") Then CadenaParaAñadirATitulo = " " + CadenaParaAñadirATitulo
            End If

            ' Example: title "Enviar aviso", TipoEnvio "Email" and extra text "Cliente" give
            ' "Enviar aviso email Cliente".
            Me.Text = Me.Text + " " + CStr(IsNullOrNothing(myDataTable.Rows(0).Item("TipoEnvio"), String.Empty)).ToLower + If(CadenaParaAñadirATitulo, String.Empty).TrimEnd()

            ' Every parameter key read or written later is created here with an empty value if the
            ' caller left it out. This lets the indexers below and in the send methods find their
            ' key.
            If Not EnvioAvisosPorEvento.ParametrosProcedimientoSql.ContainsKey("@Destinatario") Then EnvioAvisosPorEvento.ParametrosProcedimientoSql.Add("@Destinatario", String.Empty)
            If Not EnvioAvisosPorEvento.ParametrosProcedimientoSql.ContainsKey("@DestinatariosCC") Then EnvioAvisosPorEvento.ParametrosProcedimientoSql.Add("@DestinatariosCC", String.Empty)
            If Not EnvioAvisosPorEvento.ParametrosProcedimientoSql.ContainsKey("@DestinatariosCCO") Then EnvioAvisosPorEvento.ParametrosProcedimientoSql.Add("@DestinatariosCCO", String.Empty)
            If Not EnvioAvisosPorEvento.ParametrosProcedimientoSql.ContainsKey("@Asunto") Then EnvioAvisosPorEvento.ParametrosProcedimientoSql.Add("@Asunto", String.Empty)
            If Not EnvioAvisosPorEvento.ParametrosProcedimientoSql.ContainsKey("@Texto") Then EnvioAvisosPorEvento.ParametrosProcedimientoSql.Add("@Texto", String.Empty)
            If Not EnvioAvisosPorEvento.ParametrosProcedimientoSql.ContainsKey("@IdPropietario_1") Then EnvioAvisosPorEvento.ParametrosProcedimientoSql.Add("@IdPropietario_1", DBNull.Value)

            If CStr(IsNull(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Destinatario").Value, String.Empty)).Trim <> String.Empty Then
                uxtxtDestinatarios.Valor = CStr(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Destinatario").Value).Trim(";")
            Else
                ' With one selected record, the recipient comes from that record's
                ' CampoDestinatarios column. With zero or several records, the box is cleared and
                ' disabled, and the recipients button shows the count, e.g. "Destinatarios (3)".
                ' The disabled box is the flag the rest of the form uses to mean "each record has
                ' its own recipient". The summary message is also turned off in that case.
                If myDataTableRegistrosSeleccionadosGrid.Rows.Count = 1 Then
                    If Not String.IsNullOrEmpty(CampoDestinatarios) Then uxtxtDestinatarios.Valor = CStr(IsNull(myDataTableRegistrosSeleccionadosGrid.Rows(0).Item(CampoDestinatarios), String.Empty)).Trim(";")
                Else
                    uxtxtDestinatarios.Valor = String.Empty
                    uxtxtDestinatarios.Enabled = False
                    uxbtnDestinatarios.Visible = True
                    uxbtnDestinatarios.Text = uxbtnDestinatarios.Text & " (" & myDataTableRegistrosSeleccionadosGrid.Rows.Count & ")"
                    EnvioAvisosPorEvento.MostrarMensajeResumen = False
                End If
            End If

            PonerValor(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCC").Value, uxtxtListaCC)
            PonerValor(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCCO").Value, uxtxtListaCCO)
            PonerValor(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Asunto").Value, uxtxtAsunto)

            uxtxtDestinatarios.Valor = If(Replace(uxtxtDestinatarios.Valor, " ", String.Empty), String.Empty)
            uxtxtListaCC.Valor = If(Replace(uxtxtListaCC.Valor, " ", String.Empty), String.Empty)
            uxtxtListaCCO.Valor = If(Replace(uxtxtListaCCO.Valor, " ", String.Empty), String.Empty)

            ' The liquidation and notification types edit formatted text; any other type loads the
            ' text into the plain box.
            Select Case iIdTipoAvisoPorEvento
                Case DatosAvisos.TiposAvisoPorEvento.LiquidacionImportada, DatosAvisos.TiposAvisoPorEvento.NotificacionImportada, DatosAvisos.TiposAvisoPorEvento.LiquidacionNoImportada
                    uxtxtTextoConFormato.Valor = IsNull(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Texto").Value, String.Empty)
                Case Else
                    PonerValor(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Texto").Value, uxtxtTextoSinFormato)
            End Select

            ' A schedule date or hour, when one is given, is shown in its picker; otherwise the
            ' picker keeps its default.
            If EnvioAvisosPorEvento.EnviarAPartirDeFecha.HasValue Then
                PonerValor(EnvioAvisosPorEvento.EnviarAPartirDeFecha.Value, uxpckEnviarAPartirDeFecha)
            End If

            If EnvioAvisosPorEvento.EnviarAPartirDeHora.HasValue Then
                PonerValor(EnvioAvisosPorEvento.EnviarAPartirDeHora.Value, uxpckEnviarAPartirDeHora)
            End If

            Dim myDataConfiguracion As DataRow = Datos.SelectRegistro("up_av_ConfiguracionGeneralAvisos_Select")

            ' A background id set on the request wins and is looked up through the finder's own
            ' select procedure. Otherwise the general configuration gives the email background for
            ' liquidations and the fax background for notifications. No default is set for SMS.
            If EnvioAvisosPorEvento.IdFondoPersonalizado <> 0 Then
                uxfndIdFondoPersonalizado.PonerValor(Datos.SelectRegistro(uxfndIdFondoPersonalizado.ProcSelect, "@IdFondo", EnvioAvisosPorEvento.IdFondoPersonalizado))
            Else
                If Not myDataConfiguracion Is Nothing Then
                    Select Case iIdTipoAvisoPorEvento
                        Case DatosAvisos.TiposAvisoPorEvento.LiquidacionImportada, DatosAvisos.TiposAvisoPorEvento.LiquidacionNoImportada
                            uxfndIdFondoPersonalizado.TextoTextBox = IsNull(myDataConfiguracion.Item("NombreFondoEmail"), String.Empty)
                            uxfndIdFondoPersonalizado.Valor = IsNull(myDataConfiguracion.Item("IdFondoEmail"), 0)
                        Case DatosAvisos.TiposAvisoPorEvento.NotificacionImportada
                            uxfndIdFondoPersonalizado.TextoTextBox = IsNull(myDataConfiguracion.Item("NombreFondoFax"), String.Empty)
                            uxfndIdFondoPersonalizado.Valor = IsNull(myDataConfiguracion.Item("IdFondoFax"), 0)
                    End Select
                End If
            End If

            ' The sender follows the same rule as the background. The configuration default is the
            ' email, fax or SMS account, chosen by the event type.
            If EnvioAvisosPorEvento.IdRemitentePersonalizado <> 0 Then
                uxfndIdRemitentePersonalizado.PonerValor(Datos.SelectRegistro(uxfndIdRemitentePersonalizado.ProcSelect, "@IdRemitente", EnvioAvisosPorEvento.IdRemitentePersonalizado))
            Else
                If Not myDataConfiguracion Is Nothing Then
                    Select Case iIdTipoAvisoPorEvento
                        Case DatosAvisos.TiposAvisoPorEvento.LiquidacionImportada, DatosAvisos.TiposAvisoPorEvento.LiquidacionNoImportada
                            uxfndIdRemitentePersonalizado.TextoTextBox = IsNull(myDataConfiguracion.Item("CuentaRemitenteEmail"), String.Empty)
                            uxfndIdRemitentePersonalizado.Valor = IsNull(myDataConfiguracion.Item("IdRemitenteEmail"), 0)

                        Case DatosAvisos.TiposAvisoPorEvento.NotificacionImportada
                            uxfndIdRemitentePersonalizado.TextoTextBox = IsNull(myDataConfiguracion.Item("CuentaRemitenteFax"), String.Empty)
                            uxfndIdRemitentePersonalizado.Valor = IsNull(myDataConfiguracion.Item("IdRemitenteFax"), 0)

                        Case DatosAvisos.TiposAvisoPorEvento.EnvioSmsCartera
                            uxfndIdRemitentePersonalizado.TextoTextBox = IsNull(myDataConfiguracion.Item("CuentaRemitenteSMS"), String.Empty)
                            uxfndIdRemitentePersonalizado.Valor = IsNull(myDataConfiguracion.Item("IdRemitenteSMS"), 0)
                    End Select
                End If
            End If

            ' The attachment table is built empty with path, name and binary columns. It is then
            ' filled from any attachments the caller passed.
            myDataTableArchivosAdjuntos = New DataTable

            myDataTableArchivosAdjuntos.Columns.Add(uxColumnRutaArchivoAdjunto.DataPropertyName, GetType(String))
            myDataTableArchivosAdjuntos.Columns.Add(uxColumnNombreArchivoAdjunto.DataPropertyName, GetType(String))
            myDataTableArchivosAdjuntos.Columns.Add(uxColumnBinarioArchivoAdjunto.DataPropertyName, GetType(Byte()))

            If Not EnvioAvisosPorEvento.ArchivosAdjuntos Is Nothing Then
                Dim myDataRowArchivoAdjunto As DataRow
                For Each miArchivoAdjunto As ArchivoAdjunto In EnvioAvisosPorEvento.ArchivosAdjuntos
                    myDataRowArchivoAdjunto = myDataTableArchivosAdjuntos.NewRow
                    myDataRowArchivoAdjunto.Item(uxColumnRutaArchivoAdjunto.DataPropertyName) = miArchivoAdjunto.Ruta
                    myDataRowArchivoAdjunto.Item(uxColumnNombreArchivoAdjunto.DataPropertyName) = miArchivoAdjunto.Nombre
                    myDataRowArchivoAdjunto.Item(uxColumnBinarioArchivoAdjunto.DataPropertyName) = miArchivoAdjunto.Binario
                    myDataTableArchivosAdjuntos.Rows.Add(myDataRowArchivoAdjunto)
                Next
            Else
                ' A new empty list is set when none was given, because the send methods later call
                ' Clear and Add on it.
                EnvioAvisosPorEvento.ArchivosAdjuntos = New List(Of ArchivoAdjunto)
            End If

            CargaGrid(myDataTableArchivosAdjuntos, uxgrdArchivosAdjuntos)

            ' Each visible column of the caller's grid becomes a draggable item shown as "Header
            ' <#Property#>". The column is kept in Tag so the drag and Leave handlers can rebuild
            ' the placeholder.
            Dim miListViewItem As ListViewItem
            For Each myDataGridViewColumn As DataGridViewColumn In DataGridView.Columns
                If myDataGridViewColumn.Visible Then
                    miListViewItem = New ListViewItem
                    miListViewItem.Text = myDataGridViewColumn.HeaderText + "    <#" + myDataGridViewColumn.DataPropertyName + "#>"
                    miListViewItem.Tag = myDataGridViewColumn
                    uxListViewCampos.Items.Add(miListViewItem)
                End If
            Next


        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region


#Region "Eventos Objetos Formulario"

    ''' <summary>
    ''' Checks the editable fields before a real send and returns False if any hard error was set.
    ''' Fields that are disabled are skipped. The patterns come from the notice's IdTipoEnvio. Soft
    ''' warnings go to the suggestions provider and set its Tag to 1, and uxbtnEnviar_Click reads
    ''' that flag to ask "send anyway?".
    ''' </summary>
    Public Function ValidarDatos() As Boolean
        Dim sExpresionRegularDestinatario As String = String.Empty
        Dim sExpresionRegularDestinatarioNCopia As String = String.Empty

        Try
            uxErrorProvider.Clear()

            ValidarDatos = True

            uxErrorProviderSugerencias.Clear()
            'uxErrorProviderSugerencias.Tag actúa a modo de bandera para indicar si hay que mostrar un mensaje con el sema "¿Está seguro...?"
            uxErrorProviderSugerencias.Tag = 0

            'Validamos el destinatario/s,
            Select Case CInt(IsNull(myDataTable.Rows(0).Item("IdTipoEnvio"), 0))
                ' Email lists accept several addresses split by ";". For fax and SMS, the main
                ' recipient pattern takes one number only, while the copy patterns take ";" lists.
                ' SMS numbers are 9 digits starting with 6 or 7: "612345678" passes and
                ' "512345678" fails.
                Case DatosAvisos.TiposEnvio.Email 'Email
                    sExpresionRegularDestinatario = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                    sExpresionRegularDestinatarioNCopia = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                Case DatosAvisos.TiposEnvio.Fax
                    sExpresionRegularDestinatario = "^\d{8,9}$"
                    sExpresionRegularDestinatarioNCopia = "^(?<Telefono>\d{8,9})(\s*;\s*(?<Telefono>\d{8,9}))*$"
                Case DatosAvisos.TiposEnvio.SMS
                    sExpresionRegularDestinatario = "^[6-7]\d{8}$"
                    sExpresionRegularDestinatarioNCopia = "^(?<Telefono>[6-7]\d{8})(\s*;\s*(?<Telefono>[6-7]\d{8}))*$"
            End Select

            ' In multi-record mode the recipients box is disabled, so it is skipped here. Those
            ' recipients are checked per record in ParchearTextos.
            If uxtxtDestinatarios.Enabled AndAlso (String.IsNullOrEmpty(uxtxtDestinatarios.Valor.Trim) OrElse Not ValidarExpresion(uxtxtDestinatarios.Valor.Trim, sExpresionRegularDestinatario)) Then
                uxErrorProvider.SetError(uxtxtDestinatarios, "La lista de destinatarios introducida es incorrecta.")
                ValidarDatos = False
            End If

            'Validamos la copia/s,
            If uxtxtListaCC.Enabled AndAlso Not String.IsNullOrEmpty(uxtxtListaCC.Valor.Trim) AndAlso Not ValidarExpresion(uxtxtListaCC.Valor.Trim, sExpresionRegularDestinatarioNCopia) Then
                uxErrorProvider.SetError(uxtxtListaCC, "La lista de destinatarios de copia introducida es incorrecta.")
                ValidarDatos = False
            End If

            'y la copia/s oculta/s.
            If uxtxtListaCCO.Enabled AndAlso Not String.IsNullOrEmpty(uxtxtListaCCO.Valor.Trim) AndAlso Not ValidarExpresion(uxtxtListaCCO.Valor.Trim, sExpresionRegularDestinatarioNCopia) Then
                uxErrorProvider.SetError(uxtxtListaCCO, "La lista de destinatarios de copia oculta introducida es incorrecta.")
                ValidarDatos = False
            End If

            'Validamos el asunto.
            If uxtxtAsunto.Enabled Then
                ' An empty subject is an error. A subject of 1 or 2 characters, such as "Re", only
                ' raises a warning.
                If String.IsNullOrEmpty(uxtxtAsunto.Valor.Trim) Then
                    uxErrorProvider.SetError(uxlblAsunto, "Por favor, introduzca el asunto del " & CStr(myDataTable.Rows(0).Item("TipoEnvio")).ToLower & ".")
                    ValidarDatos = False
                ElseIf uxtxtAsunto.Valor.Trim.Length < 3 Then
                    uxErrorProviderSugerencias.SetError(uxlblAsunto, "El asunto parece demasiado corto. ¿Es correcto?")
                    uxErrorProviderSugerencias.Tag = 1
                End If
            End If

            'Validamos el texto.
            If String.IsNullOrEmpty(uxtxtTextoSinFormato.Valor.Trim) AndAlso String.IsNullOrEmpty(uxtxtTextoConFormato.Valor.Trim) Then
                uxErrorProvider.SetError(uxlblTexto, "Por favor, introduzca el texto del " & CStr(myDataTable.Rows(0).Item("TipoEnvio")).ToLower & ".")
                ValidarDatos = False
            ElseIf Between(uxtxtTextoSinFormato.Valor.Trim.Length, 1, 10) OrElse Between(uxtxtTextoConFormato.Valor.Trim.Length, 1, 10) Then
                uxErrorProviderSugerencias.SetError(uxlblTexto, "El texto parece demasiado corto. ¿Es correcto?")
                uxErrorProviderSugerencias.Tag = 1
            End If

        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Private Function ParchearTextos() As DataTable
        Dim sTextoDefinitivo As String = String.Empty
        Dim sAsuntoDefinitivo As String = String.Empty
        Dim dData As DataTable
        Dim sExpresionRegularDestino As String

        Try
            dData = New DataTable
            dData.Columns.Add("IdPropietario")
            dData.Columns.Add("Destinatario")
            dData.Columns.Add("Asunto")
            dData.Columns.Add("Texto")

            For Each dRow As DataRow In myDataTableRegistrosSeleccionadosGrid.Rows
                ' An empty owner parameter means no owner filter. Otherwise, a record whose owner
                ' column is null counts as owner 0.
                If (IsNullOrNothingOrEmpty(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value) OrElse CInt(EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value) = CInt(IsNullOrNothing(dRow.Item(CampoIdPropietario), 0))) Then

                    sAsuntoDefinitivo = uxtxtAsunto.Valor

                    Select Case iIdTipoAvisoPorEvento
                        Case DatosAvisos.TiposAvisoPorEvento.LiquidacionImportada, DatosAvisos.TiposAvisoPorEvento.LiquidacionNoImportada
                            ' Formatted text is sent as HTML: line breaks become `<br/>` and tabs
                            ' become a 20px-wide span.
                            sTextoDefinitivo = uxtxtTextoConFormato.ValorHtml.Replace(vbCrLf, "<br/>")
                            sTextoDefinitivo = sTextoDefinitivo.Replace(vbTab, "<span style=""width:20px;""></span>")
                            sExpresionRegularDestino = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                        Case DatosAvisos.TiposAvisoPorEvento.NotificacionImportada
                            sTextoDefinitivo = uxtxtTextoConFormato.ValorHtml.Replace(vbCrLf, "<br/>")
                            sTextoDefinitivo = sTextoDefinitivo.Replace(vbTab, "<span style=""width:20px;""></span>")
                            sExpresionRegularDestino = "^(?<Telefono>\d{8,9})(\s*;\s*(?<Telefono>\d{8,9}))*$"
                        Case DatosAvisos.TiposAvisoPorEvento.EnvioSmsCartera
                            sTextoDefinitivo = uxtxtTextoSinFormato.Valor
                            sExpresionRegularDestino = "^(?<Telefono>[6-7]\d{8})(\s*;\s*(?<Telefono>[6-7]\d{8}))*$"
                        Case Else
                            sTextoDefinitivo = uxtxtTextoSinFormato.Valor
                            ' For types with no pattern of their own, any recipient of at least
                            ' one character on one line is accepted.
                            sExpresionRegularDestino = "^.{1,}$" 'Cualquier texto que no sea un cambio de línea
                    End Select

                    ' When the recipients box is enabled there is one typed recipient, so every
                    ' record passes. Otherwise the record needs a CampoDestinatarios value
                    ' matching the pattern. Example: two records, one with phone "612345678" and
                    ' one empty, give a single output row for an SMS send.
                    If uxtxtDestinatarios.Enabled OrElse (Not String.IsNullOrEmpty(CampoDestinatarios) AndAlso ValidarExpresion(CogeTextoSinNulos(dRow.Item(CampoDestinatarios)), sExpresionRegularDestino)) Then
                        For Each dColumns As DataColumn In myDataTableRegistrosSeleccionadosGrid.Columns
                            ' Every column of the selected rows is tried. A subject "Aviso
                            ' <#Nombre#>" for a record whose Nombre is "Ana" becomes "Aviso Ana".
                            ' A placeholder with no matching column stays as typed.
                            sTextoDefinitivo = sTextoDefinitivo.Replace("<#" + dColumns.ColumnName + "#>", CogeTextoSinNulos(dRow.Item(dColumns.ColumnName)))
                            sAsuntoDefinitivo = sAsuntoDefinitivo.Replace("<#" + dColumns.ColumnName + "#>", CogeTextoSinNulos(dRow.Item(dColumns.ColumnName)))
                        Next
                        'Añadimos las asignaciones a la tabla no persistente.
                        dData.Rows.Add(dData.NewRow)
                        dData.Rows.Item(dData.Rows.Count - 1).Item("IdPropietario") = dRow.Item(CampoIdPropietario)
                        If Not String.IsNullOrEmpty(CampoDestinatarios) Then dData.Rows.Item(dData.Rows.Count - 1).Item("Destinatario") = dRow.Item(CampoDestinatarios)
                        dData.Rows.Item(dData.Rows.Count - 1).Item("Asunto") = sAsuntoDefinitivo
                        dData.Rows.Item(dData.Rows.Count - 1).Item("Texto") = sTextoDefinitivo
                        ' Both strings are reset so the next record starts again from the typed
                        ' subject and text.
                        sTextoDefinitivo = String.Empty
                        sAsuntoDefinitivo = String.Empty
                    End If
                End If
            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try
        Return dData
    End Function

    ''' <summary>
    ''' Previews only the first prepared record. Recipients and copies are blanked first, so the
    ''' preview does not carry over earlier values. The chosen background and sender are copied onto
    ''' the request.
    ''' </summary>
    Private Sub uxbtnPrevisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnPrevisualizar.Click
        Try
            'Desechamos los destinatarios previamente introducidos para recoger después solamente los correspondientes a los registros seleccionados.
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Destinatario").Value = String.Empty
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCC").Value = String.Empty
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCCO").Value = String.Empty
            EnvioAvisosPorEvento.IdFondoPersonalizado = uxfndIdFondoPersonalizado.Valor
            EnvioAvisosPorEvento.IdRemitentePersonalizado = uxfndIdRemitentePersonalizado.Valor

            'Eliminamos los destinatarios que no correspondan. Guardamos en el dataTable el texto y asunto definitivo,
            'con los correspondientes IDs de propietarios para ir seleccionando los eventos.
            Dim dDataTable As DataTable = ParchearTextos()

            If dDataTable.Rows.Count = 0 Then
                MsgBox("No se puede previsualizar el aviso porque ninguno de los destinatarios seleccionados es correcto.", MsgBoxStyle.Exclamation, "Atención")
                uxErrorProvider.SetError(uxbtnDestinatarios, "El destinatario introducido no es correcto.")
                Exit Sub
            End If

            ' Clears any earlier error mark on the test recipient box once a preview can go ahead.
            uxErrorProvider.SetError(uxtxtDestinatarioPruebaEnvio, String.Empty)

            ' The first record's owner is stored here for the preview, and the previous value is
            ' restored afterwards for later calls to ParchearTextos.
            Dim oIdPropietarioAnterior As Object = EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Asunto").Value = dDataTable.Rows(0).Item("Asunto")
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Texto").Value = dDataTable.Rows(0).Item("Texto")
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value = dDataTable.Rows(0).Item("IdPropietario")

            Try
                EnvioAvisosPorEvento.Previsualizar()
            Finally
                EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value = oIdPropietarioAnterior
            End Try

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the prepared messages to the test recipient. The user must confirm first. Recipients
    ''' and copies are blanked, and attachments are rebuilt from the grid. In multi-record mode, the
    ''' rows are also filtered on their Destinatario column, and a progress window is opened before
    ''' the worker thread starts.
    ''' </summary>
    Private Sub uxbtnEnviarPrueba_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles uxbtnEnviarPrueba.Click
        Dim sExpresionRegularDestino As String
        Try
            If String.IsNullOrEmpty(uxtxtDestinatarioPruebaEnvio.Valor) Then
                MsgBox("No hay ningún destinatario de prueba. Por favor, introduzca uno.", MsgBoxStyle.Exclamation, "Atención")
                uxErrorProvider.SetError(uxbtnEnviarPrueba, "No hay ningún destinatario de prueba. Por favor, introduzca uno.")
                Exit Sub
            Else
                uxErrorProvider.SetError(uxbtnEnviarPrueba, String.Empty)
            End If

            If MsgBox("Se va a enviar el aviso al destinatario de prueba indicado." & vbCrLf & "¿Desea continuar?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Atención") = MsgBoxResult.No Then Exit Sub

            'Desechamos los destinatarios previamente introducidos para recoger después solamente los correspondientes a los registros seleccionados.
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Destinatario").Value = String.Empty
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCC").Value = String.Empty
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCCO").Value = String.Empty
            ' The attachment list is emptied and refilled from the table. This keeps removals in
            ' the grid and avoids duplicates across repeated sends.
            EnvioAvisosPorEvento.ArchivosAdjuntos.Clear()

            Dim dataRowArchivoAdjunto As DataRow
            For Each dataRowArchivoAdjunto In myDataTableArchivosAdjuntos.Rows
                ' A row with bytes (one passed in by the caller) is sent from memory; a row added
                ' through the dialog has only a path.
                If dataRowArchivoAdjunto.Item(uxColumnBinarioArchivoAdjunto.DataPropertyName) IsNot DBNull.Value Then
                    EnvioAvisosPorEvento.ArchivosAdjuntos.Add(Avisos.ComunAvisos.ArchivoAdjunto.CrearArchivoAdjunto(DirectCast(dataRowArchivoAdjunto.Item(uxColumnBinarioArchivoAdjunto.DataPropertyName), Byte()), CStr(dataRowArchivoAdjunto.Item(uxColumnNombreArchivoAdjunto.DataPropertyName))))
                Else
                    EnvioAvisosPorEvento.ArchivosAdjuntos.Add(Avisos.ComunAvisos.ArchivoAdjunto.CrearArchivoAdjunto(CStr(dataRowArchivoAdjunto.Item(uxColumnRutaArchivoAdjunto.DataPropertyName)), CStr(dataRowArchivoAdjunto.Item(uxColumnNombreArchivoAdjunto.DataPropertyName))))
                End If
            Next

            EnvioAvisosPorEvento.IdFondoPersonalizado = uxfndIdFondoPersonalizado.Valor
            EnvioAvisosPorEvento.IdRemitentePersonalizado = uxfndIdRemitentePersonalizado.Valor

            EnvioAvisosPorEvento.DestinatarioPruebaEnvio = uxtxtDestinatarioPruebaEnvio.Valor

            'Eliminamos los destinatarios que no correspondan. Guardamos en el dataTable el texto y asunto definitivo,
            'con los correspondientes IDs de propietarios para ir seleccionando los eventos.
            Dim dDataTable As DataTable = ParchearTextos()

            ' The pattern is chosen again here by event type. EliminaRegistrosDataTable with the
            ' Erroneo result type is then applied to the Destinatario column of the prepared rows.
            If Not uxtxtDestinatarios.Enabled Then
                Select Case iIdTipoAvisoPorEvento
                    Case DatosAvisos.TiposAvisoPorEvento.LiquidacionImportada, DatosAvisos.TiposAvisoPorEvento.LiquidacionNoImportada
                        sExpresionRegularDestino = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                    Case DatosAvisos.TiposAvisoPorEvento.NotificacionImportada
                        sExpresionRegularDestino = "^(?<Telefono>\d{8,9})(\s*;\s*(?<Telefono>\d{8,9}))*$"
                    Case DatosAvisos.TiposAvisoPorEvento.EnvioSmsCartera
                        sExpresionRegularDestino = "^(?<Telefono>[6-7]\d{8})(\s*;\s*(?<Telefono>[6-7]\d{8}))*$"
                    Case Else
                        sExpresionRegularDestino = "^.{1,}$"
                End Select
                EliminaRegistrosDataTable(dDataTable, "Destinatario", sExpresionRegularDestino, Recursos.Comun.Datos.RegExp.TipoResultadoEsperado.Erroneo)
            End If

            ' The "none valid" stop only applies in multi-record mode. In single-record mode an
            ' empty table still starts the thread, which then has no rows to send.
            If Not uxtxtDestinatarios.Enabled AndAlso dDataTable.Rows.Count = 0 Then
                MsgBox("No se puede realizar la prueba de envío porque ninguno de los destinatarios seleccionados es correcto.", MsgBoxStyle.Exclamation, "Atención")
                uxErrorProvider.SetError(uxbtnDestinatarios, "Los destinatarios son incorrectos.")
                Exit Sub
            Else
                uxErrorProvider.SetError(uxbtnDestinatarios, String.Empty)
            End If

            If Not uxtxtDestinatarios.Enabled Then
                myAvisosProgresoEnvioForm = New AvisosProgresoEnvioForm
                myAvisosProgresoEnvioForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                myAvisosProgresoEnvioForm.IdTipoEnvio = IsNull(myDataTable.Rows(0).Item("IdTipoEnvio"), 0)
                myAvisosProgresoEnvioForm.CampoIdPropietario = CampoIdPropietario
                myAvisosProgresoEnvioForm.CampoDestinatarios = CampoDestinatarios
                ' The progress window gets a copy of the selected rows with an extra status
                ' column. EnviarRegistros then marks each owner as in progress and then done
                ' through it.
                myAvisosProgresoEnvioForm.DataTableDestinatarios = myDataTableRegistrosSeleccionadosGrid.Copy
                myAvisosProgresoEnvioForm.DataTableDestinatarios.Columns.Add("EstadoEnvioAvisoPorEvento")
                myAvisosProgresoEnvioForm.DestinatarioPrueba = uxtxtDestinatarioPruebaEnvio.Valor
                myAvisosProgresoEnvioForm.Show()
            End If

            ' The prepared table is handed to HiloPruebaEnvio through ThreadBasico, which is
            ' started on the next line.
            Dim myThread As New Recursos.Comun.Threads.ThreadBasico(Me, AddressOf HiloPruebaEnvio, dDataTable)
            myThread.Inicia()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only sends when validation passes. Any warnings show a "send anyway?" question; otherwise a
    ''' plain confirmation is asked.
    ''' </summary>
    Private Sub uxbtnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEnviar.Click
        Try
            If Not ValidarDatos() Then Exit Sub

            If CInt(IsNullOrNothing(uxErrorProviderSugerencias.Tag, 0)) = 1 Then
                If MsgBox("Hay datos que podrían ser incorrectos." & vbCrLf & "¿Desea guardar de todas formas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Sugerencia") = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                If MsgBox("¿Confirma que desea realizar el envío?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            Enviar()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the form's copies, attachments, background, sender and schedule onto the request. It
    ''' then prepares one row per record and starts HiloEnvio on a ThreadBasico worker. The result
    ''' is True once the thread has been started, not when the records have been sent. It is False
    ''' when no record qualifies or an exception is logged.
    ''' </summary>
    Public Function Enviar() As Boolean
        Dim dDataTable As DataTable
        Try
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCC").Value = uxtxtListaCC.Valor
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@DestinatariosCCO").Value = uxtxtListaCCO.Valor
            ' Attachments are rebuilt from the grid table on every send, the same way as in the
            ' test send.
            EnvioAvisosPorEvento.ArchivosAdjuntos.Clear()

            Dim dataRowArchivoAdjunto As DataRow
            For Each dataRowArchivoAdjunto In myDataTableArchivosAdjuntos.Rows
                If dataRowArchivoAdjunto.Item(uxColumnBinarioArchivoAdjunto.DataPropertyName) IsNot DBNull.Value Then
                    EnvioAvisosPorEvento.ArchivosAdjuntos.Add(ComunAvisos.ArchivoAdjunto.CrearArchivoAdjunto(DirectCast(dataRowArchivoAdjunto.Item(uxColumnBinarioArchivoAdjunto.DataPropertyName), Byte()), CStr(dataRowArchivoAdjunto.Item(uxColumnNombreArchivoAdjunto.DataPropertyName))))
                Else
                    EnvioAvisosPorEvento.ArchivosAdjuntos.Add(ComunAvisos.ArchivoAdjunto.CrearArchivoAdjunto(CStr(dataRowArchivoAdjunto.Item(uxColumnRutaArchivoAdjunto.DataPropertyName)), CStr(dataRowArchivoAdjunto.Item(uxColumnNombreArchivoAdjunto.DataPropertyName))))
                End If
            Next

            EnvioAvisosPorEvento.IdFondoPersonalizado = uxfndIdFondoPersonalizado.Valor
            EnvioAvisosPorEvento.IdRemitentePersonalizado = uxfndIdRemitentePersonalizado.Valor
            ' Empty pickers give Nothing, which leaves the send unscheduled.
            EnvioAvisosPorEvento.EnviarAPartirDeFecha = uxpckEnviarAPartirDeFecha.ValorNullableOfDate
            EnvioAvisosPorEvento.EnviarAPartirDeHora = uxpckEnviarAPartirDeHora.ValorNullableOfDate

            'Eliminamos los destinatarios que no correspondan. Guardamos en el dataTable el texto y asunto definitivo,
            'con los correspondientes IDs de propietarios para ir seleccionando los eventos.
            dDataTable = ParchearTextos()

            'Vemos si quedan notificaciones a las que enviar el aviso una vez filtrados los correspondientes eventos...
            If dDataTable.Rows.Count = 0 Then
                MsgBox("No se puede enviar el aviso porque ninguno de los destinatarios seleccionados es correcto.", MsgBoxStyle.Exclamation, "Atención")
                uxErrorProvider.SetError(uxbtnDestinatarios, "Los destinatarios son incorrectos.")
                Enviar = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxbtnDestinatarios, String.Empty)
            End If

            'Hay alguna notificación a la que enviar el aviso...
            'Si hay destinatarios
            If Not uxtxtDestinatarios.Enabled Then
                myAvisosProgresoEnvioForm = New AvisosProgresoEnvioForm
                myAvisosProgresoEnvioForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                myAvisosProgresoEnvioForm.IdTipoEnvio = IsNull(myDataTable.Rows(0).Item("IdTipoEnvio"), 0)
                myAvisosProgresoEnvioForm.CampoIdPropietario = CampoIdPropietario
                myAvisosProgresoEnvioForm.CampoDestinatarios = CampoDestinatarios
                myAvisosProgresoEnvioForm.DataTableDestinatarios = myDataTableRegistrosSeleccionadosGrid.Copy
                myAvisosProgresoEnvioForm.DataTableDestinatarios.Columns.Add("EstadoEnvioAvisoPorEvento")
                myAvisosProgresoEnvioForm.Show()
            End If

            Dim myThread As New Recursos.Comun.Threads.ThreadBasico(Me, AddressOf HiloEnvio, dDataTable)
            myThread.Inicia()

            Enviar = True

        Catch ex As Exception
            Log(ex, Me)
            Enviar = False
        End Try
    End Function

    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds the picked files to the attachment table with their full path and their name without
    ''' extension. The binary column stays DBNull, so the send methods later build these attachments
    ''' from the path.
    ''' </summary>
    Private Sub uxbtnAdjuntarArchivos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAdjuntarArchivos.Click
        Try
            Dim myOpenFileDialog As New OpenFileDialog
            myOpenFileDialog.CheckPathExists = True
            myOpenFileDialog.CheckFileExists = True
            myOpenFileDialog.ValidateNames = True
            myOpenFileDialog.Multiselect = True

            Dim dDataRow As DataRow
            Dim dDataRowArchivoAdjunto As DataRow
            If myOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                dDataRow = CogeRegistroActual(uxgrdArchivosAdjuntos)

                Dim sNombreArchivo As String
                Dim sRutaArchivo As String
                For Each sRutaArchivo In myOpenFileDialog.FileNames
                    dDataRowArchivoAdjunto = myDataTableArchivosAdjuntos.NewRow

                    sNombreArchivo = New IO.FileInfo(sRutaArchivo).Name
                    dDataRowArchivoAdjunto.Item(uxColumnRutaArchivoAdjunto.DataPropertyName) = sRutaArchivo
                    dDataRowArchivoAdjunto.Item(uxColumnNombreArchivoAdjunto.DataPropertyName) = IO.Path.GetFileNameWithoutExtension(sNombreArchivo)
                    myDataTableArchivosAdjuntos.Rows.Add(dDataRowArchivoAdjunto)
                Next
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdArchivosAdjuntos_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrdArchivosAdjuntos.CellClick
        Try
            ' Only clicks on the delete-icon column of a data row count; RowIndex -1 is the
            ' header.
            If e.ColumnIndex = uxColumnEliminarArchivoAdjunto.Index AndAlso e.RowIndex >= 0 Then
                CogeRegistroActual(uxgrdArchivosAdjuntos).Delete()
                ' AcceptChanges removes the deleted row from the table for good. A row left in the
                ' Deleted state would throw when the send loops read its values.
                myDataTableArchivosAdjuntos.AcceptChanges()

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

    Private Sub uxtxtTextoSinFormato_TextChangedTextBox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxtxtTextoSinFormato.TextChangedTextBox
        Try
            ' Keeps the counter next to the SMS text in step with its length: 1 shows "1
            ' caracter", and 0 or more than 1 shows "N caracteres".
            PonerValor(uxtxtTextoSinFormato.Valor.Length & CStr(IIf(uxtxtTextoSinFormato.Valor.Length = 1, " caracter", " caracteres")), uxlblNumeroCaracteres)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdFondoPersonalizado_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdFondoPersonalizado.ClickBoton
        Dim FormFondo As New AvisosFondosForm
        Try
            ' A new background list form is linked to the finder each time its button is clicked.
            uxfndIdFondoPersonalizado.ControlEnlazado = FormFondo

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdRemitentePersonalizado_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndIdRemitentePersonalizado.ClickBoton
        Dim FormFondo As New AvisosRemitentesForm
        Try
            ' The sender list form gets the notice's channel id before it is linked to the finder.
            FormFondo.IdTipoEnvio = IsNull(myDataTable.Rows(0).Item("IdTipoEnvio"), 0)
            uxfndIdRemitentePersonalizado.ControlEnlazado = FormFondo

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a modal list of the selected records' recipients from a copy of the rows, so changes
    ''' made there do not reach this form's table. The form is always disposed.
    ''' </summary>
    Private Sub uxbtnDestinatarios_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles uxbtnDestinatarios.Click
        Dim FormDestinatarios As New AvisosDestinatariosForm
        Try
            FormDestinatarios.IdTipoEnvio = IsNull(myDataTable.Rows(0).Item("IdTipoEnvio"), 0)
            FormDestinatarios.CampoIdPropietario = CampoIdPropietario
            FormDestinatarios.CampoDestinatarios = CampoDestinatarios
            FormDestinatarios.DataTableDestinatarios = myDataTableRegistrosSeleccionadosGrid.Copy
            FormDestinatarios.ShowDialog()

        Catch ex As Exception
            Log(ex, Me)
        Finally
            FormDestinatarios.Dispose()
        End Try
    End Sub

    Private Sub AvisosEnviarAvisoGenericoPorEventoModiForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is refused while a send is still running on the worker thread.
            If bEnviando Then e.Cancel = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxListViewCampos_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles uxListViewCampos.ItemDrag
        Try
            Dim sCampo As String

            ' The dragged data is the placeholder of the selected column, e.g. "<#Nombre#>". It is
            ' dragged as Move, matching the effect set in DragEnter.
            sCampo = "<#" + DirectCast(uxListViewCampos.SelectedItems(0).Tag, DataGridViewColumn).DataPropertyName + "#>"
            uxListViewCampos.DoDragDrop(sCampo, DragDropEffects.Move)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub Controls_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles uxtxtAsunto.DragEnter, uxtxtTextoSinFormato.DragEnter, uxtxtTextoConFormato.DragEnter
        Try
            ' Only plain-text data is accepted by the subject and the two text editors.
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub myRichTextBox_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles myRichTextBox.DragDrop
        Try
            If uxListViewCampos.SelectedItems.Count = 0 Then Exit Sub
            ' Dropping on the formatted editor only marks the field's item in salmon as used.
            uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Drops into the plain text box always append the placeholder at the end of the text, whatever
    ''' the drop position.
    ''' </summary>
    Private Sub uxtxtTextoSinFormato_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles uxtxtTextoSinFormato.DragDrop
        Dim sText As String
        Try
            If uxListViewCampos.SelectedItems.Count = 0 Then Exit Sub
            sText = uxtxtTextoSinFormato.Valor
            uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon
            ' The placeholder is appended at the end of the current text.
            sText = sText + CStr(e.Data.GetData(DataFormats.Text))
            uxtxtTextoSinFormato.Valor = sText

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtAsunto_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles uxtxtAsunto.DragDrop
        Dim sText As String
        Try
            If uxListViewCampos.SelectedItems.Count = 0 Then Exit Sub
            ' The subject is edited through its inner TextBox, and the placeholder is added after
            ' the current text.
            sText = uxtxtAsunto.TextBox.Text
            uxListViewCampos.SelectedItems(0).ForeColor = Color.Salmon

            sText += CStr(e.Data.GetData(DataFormats.Text))
            uxtxtAsunto.TextBox.Text = sText

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' On leaving any text field, every placeholder is searched for in the joined subject,
    ''' formatted text and plain text. Items found in use turn salmon, and the others get back the
    ''' list's own colour, so deleting a placeholder clears its mark.
    ''' </summary>
    Private Sub Controls_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtAsunto.Leave, uxtxtTextoSinFormato.Leave, uxtxtTextoConFormato.Leave
        Dim stextoGlobal As String
        Dim sCampo As String
        Try
            stextoGlobal = uxtxtAsunto.Valor + uxtxtTextoConFormato.RichTextBox.Text + uxtxtTextoSinFormato.Valor
            For Each itemList As ListViewItem In uxListViewCampos.Items
                sCampo = "<#" + DirectCast(itemList.Tag, DataGridViewColumn).DataPropertyName + "#>"
                If stextoGlobal.Contains(sCampo) Then
                    itemList.ForeColor = Color.Salmon
                Else
                    itemList.ForeColor = uxListViewCampos.ForeColor
                End If
            Next

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Hilo del envío: una llamada al envío del aviso por cada registro preparado, marcando su progreso.
    ''' </summary>
    Private Sub HiloEnvio(ByVal parametro As Object)
        EnviarRegistros(CType(parametro, DataTable), False)
    End Sub

    ''' <summary>
    ''' Worker entry point for test sends. The prepared table arrives as Object from ThreadBasico.
    ''' </summary>
    Private Sub HiloPruebaEnvio(ByVal parametro As Object)
        EnviarRegistros(CType(parametro, DataTable), True)
    End Sub

    ''' <summary>
    ''' Sends each prepared row in order. For each one it sets recipient, subject, text and owner in
    ''' the shared parameters, then calls PruebaEnvio or Procesar. The progress window shows the
    ''' owner as in progress before the call and as done after it. In single-record mode, the
    ''' recipient comes from the typed box; otherwise it comes from the row. An exception ends the
    ''' loop at that row and is logged, and later rows are not sent.
    ''' </summary>
    Private Sub EnviarRegistros(ByVal registros As DataTable, ByVal prueba As Boolean)
        ' Each record's send sets its owner; the value before is restored at the end, so a later
        ' send does not keep only the last record.
        Dim oIdPropietarioAnterior As Object = EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value
        Try
            ' Set before the first row, and cleared in Finally, so the form stays open for the
            ' whole loop even if it fails.
            bEnviando = True
            ' El usuario ya ha confirmado el envío en este formulario.
            EnvioAvisosPorEvento.PedirConfirmacion = False
            For Each dRow As DataRow In registros.Rows
                Dim idPropietario As Object = dRow.Item("IdPropietario")
                Progreso(Sub() myAvisosProgresoEnvioForm.EstadoEnvioEnProceso(idPropietario))
                EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Destinatario").Value = If(uxtxtDestinatarios.Enabled, uxtxtDestinatarios.Valor, dRow.Item("Destinatario"))
                EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Asunto").Value = dRow.Item("Asunto")
                EnvioAvisosPorEvento.ParametrosProcedimientoSql("@Texto").Value = dRow.Item("Texto")
                EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value = idPropietario
                If prueba Then EnvioAvisosPorEvento.PruebaEnvio() Else EnvioAvisosPorEvento.Procesar()
                Progreso(Sub() myAvisosProgresoEnvioForm.EstadoEnvioRealizado(idPropietario))
            Next
        Catch ex As Exception
            Log(ex, Me)
        Finally
            EnvioAvisosPorEvento.ParametrosProcedimientoSql("@IdPropietario_1").Value = oIdPropietarioAnterior
            bEnviando = False
            ' The progress window's exit button is enabled once the loop ends, whether it finished
            ' or failed.
            Progreso(Sub() myAvisosProgresoEnvioForm.HabilitarBotonSalir())
        End Try
    End Sub

    ''' <summary>
    ''' Runs the action on the progress window's thread through Control.Invoke, which waits until it
    ''' is done. It does nothing when no window was created or the window has been closed.
    ''' </summary>
    Private Sub Progreso(ByVal accion As Action)
        If myAvisosProgresoEnvioForm IsNot Nothing AndAlso Not myAvisosProgresoEnvioForm.IsDisposed Then myAvisosProgresoEnvioForm.Invoke(accion)
    End Sub

End Class
